Option Compare Text
Public Class Form2
    ''' <summary>
    ''' Holds the seventeen radio buttons so they can be reached by number; slot 0 stays empty and
    ''' slots 1 to 17 match Lapnév and Lap.
    ''' </summary>
    Dim Rb(17) As System.Windows.Forms.RadioButton

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rb(1) = RB1
        Rb(2) = RB2
        Rb(3) = RB3
        Rb(4) = RB4
        Rb(5) = RB5
        Rb(6) = RB6
        Rb(7) = RB7
        Rb(8) = RB8
        Rb(9) = RB9
        Rb(10) = RB10
        Rb(11) = RB11
        Rb(12) = RB12
        Rb(13) = RB13
        Rb(14) = RB14
        Rb(15) = RB15
        Rb(16) = RB16
        Rb(17) = RB17
        Dim i As Integer
        ' Re-enables every button before the current one is disabled, so only the entry numbered
        ' Lap is locked.
        For i = 1 To 17
            Rb(i).Text = Lapnév(i)
            Rb(i).Enabled = True
        Next
        ' Lap must lie in 1 to 17; checking this button raises CheckedChanged, which returns early
        ' for Lap.
        Rb(Lap).Enabled = False
        Rb(Lap).Checked = True
    End Sub

    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB17.CheckedChanged, RB16.CheckedChanged, RB15.CheckedChanged, RB14.CheckedChanged, RB13.CheckedChanged, RB12.CheckedChanged, RB11.CheckedChanged, RB10.CheckedChanged, RB9.CheckedChanged, RB8.CheckedChanged, RB7.CheckedChanged, RB6.CheckedChanged, RB5.CheckedChanged, RB4.CheckedChanged, RB3.CheckedChanged, RB2.CheckedChanged, RB1.CheckedChanged
        Dim index As Integer
        ' The late-bound TabIndex is used as the array index, so each button's TabIndex must equal
        ' its number.
        index = sender.tabindex
        ' Skips the current entry, whose CheckedChanged fires both on load and when it becomes
        ' unchecked.
        If index = Lap Then
            Exit Sub
        End If
        Me.Text = Rb(index).Text
        ' Hands the chosen number to Pult.másolás before the form closes.
        Pult.másolás(index)
        Me.Close()
    End Sub
End Class
