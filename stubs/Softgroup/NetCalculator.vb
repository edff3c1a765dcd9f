' Stand-in for the commercial Softgroup.NetCalculator control, written from its callers in Kieg
' (Kieg.Designer.vb): a simple four-function calculator. "." is the decimal point in every culture.
Namespace Global.Softgroup.NetCalculator

    Public Class NetCalculator
        Inherits UserControl

        Public Property ShowCloseButton As Boolean = True

        Private ReadOnly Kijelző As New Label
        Private Tár As Double
        Private Művelet As String = ""
        Private ÚjSzám As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Kijelző.Name = "Kijelző"
            Kijelző.Text = ""
            Kijelző.TextAlign = ContentAlignment.MiddleRight
            Kijelző.BorderStyle = BorderStyle.Fixed3D
            Kijelző.BackColor = Color.White
            Kijelző.Font = New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold)
            Controls.Add(Kijelző)
            Dim billentyűk() As String = {"C", "7", "8", "9", "÷", "4", "5", "6", "×", "1", "2", "3", "−", "0", ".", "=", "+"}
            For Each t As String In billentyűk
                Dim b As New Button With {.Text = t, .Name = "Gomb" & t, .Font = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold)}
                AddHandler b.Click, AddressOf Gomb_Click
                Controls.Add(b)
            Next
        End Sub

        ' Display on top, C under it across the width, then a 4 x 4 grid of keys.
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = (ClientSize.Width - 10) \ 4
            Dim h As Integer = (ClientSize.Height - 10) \ 6
            Kijelző.SetBounds(5, 5, w * 4, h - 4)
            For i As Integer = 1 To Controls.Count - 1
                If i = 1 Then
                    Controls(i).SetBounds(5, 5 + h, w * 4, h)
                Else
                    Controls(i).SetBounds(5 + ((i - 2) Mod 4) * w, 5 + (2 + (i - 2) \ 4) * h, w, h)
                End If
            Next
        End Sub

        Private Sub Gomb_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim t As String = DirectCast(sender, Button).Text
            Select Case t
                Case "C"
                    Kijelző.Text = ""
                    Tár = 0
                    Művelet = ""
                    ÚjSzám = True
                Case "."
                    If ÚjSzám OrElse Kijelző.Text = "" Then Kijelző.Text = "0"
                    If Not Kijelző.Text.Contains(".") Then Kijelző.Text &= "."
                    ÚjSzám = False
                Case "+", "−", "×", "÷", "="
                    If Művelet <> "" AndAlso Not ÚjSzám Then
                        Tár = Számol(Tár, Művelet, Érték())
                        Kijelző.Text = Tár.ToString(Globalization.CultureInfo.InvariantCulture)
                    ElseIf Művelet = "" Then
                        Tár = Érték()
                    End If
                    Művelet = If(t = "=", "", t)
                    ÚjSzám = True
                Case Else
                    If ÚjSzám OrElse Kijelző.Text = "0" Then Kijelző.Text = ""
                    Kijelző.Text &= t
                    ÚjSzám = False
            End Select
        End Sub

        Private Function Érték() As Double
            If Kijelző.Text = "" Then Return 0
            Return Double.Parse(Kijelző.Text, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Számol(ByVal a As Double, ByVal művelet As String, ByVal b As Double) As Double
            Select Case művelet
                Case "+" : Return a + b
                Case "−" : Return a - b
                Case "×" : Return a * b
                Case Else : Return a / b
            End Select
        End Function
    End Class

End Namespace
