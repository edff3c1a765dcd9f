Module P
    Sub Main()
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              Dim f As New System.Windows.Forms.Form
                                              f.Show()
                                              Console.WriteLine("OK")
                                          Catch ex As Exception
                                              Console.WriteLine("HIBA " & ex.ToString())
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start() : t.Join()
    End Sub
End Module
