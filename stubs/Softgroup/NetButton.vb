' Stand-in for the commercial Softgroup.NetButton control, written from its callers in Kieg
' (Kieg.vb, Kieg.Designer.vb): a gradient button with an image and a text.
Namespace Global.Softgroup.NetButton

    Public Class License
        Public Shared Property LicenseName As String
        Public Shared Property LicenseUser As String
        Public Shared Property LicenseKey As String
    End Class

    Public Class NetButton
        Inherits Control

        Public Property TextButton As String = ""
        Public Property Image As Image
        Public Property ColorTop As Color = Color.White
        Public Property ColorBottom As Color = Color.Silver
        Public Property ColorText As Color = Color.Black
        Public Property TextButtonAlign As ContentAlignment = ContentAlignment.MiddleCenter

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Cursor = Cursors.Hand
        End Sub

        ' A disabled button raises no Click.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If Enabled Then MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim top As Color = If(Enabled, ColorTop, SystemColors.Control)
            Dim bottom As Color = If(Enabled, ColorBottom, SystemColors.ControlDark)
            Using b As New System.Drawing.Drawing2D.LinearGradientBrush(r, top, bottom, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, r)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, 0, 0, r.Width - 1, r.Height - 1)
            Dim textRect As Rectangle = Rectangle.Inflate(r, -4, 0)
            If Image IsNot Nothing Then
                Dim h As Integer = Math.Min(Image.Height, r.Height - 6)
                Dim w As Integer = CInt(Image.Width * h / Math.Max(Image.Height, 1))
                Dim imgRect As New Rectangle(4, (r.Height - h) \ 2, w, h)
                e.Graphics.DrawImage(Image, imgRect)
                textRect = Rectangle.FromLTRB(imgRect.Right + 4, 0, r.Width - 4, r.Height)
            End If
            TextRenderer.DrawText(e.Graphics, TextButton, Font, textRect,
                                  If(Enabled, ColorText, SystemColors.GrayText), Igazítás(TextButtonAlign))
        End Sub

        Private Shared Function Igazítás(ByVal a As ContentAlignment) As TextFormatFlags
            Dim f As TextFormatFlags = TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                    f = f Or TextFormatFlags.Top
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    f = f Or TextFormatFlags.Bottom
                Case Else
                    f = f Or TextFormatFlags.VerticalCenter
            End Select
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    f = f Or TextFormatFlags.Left
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    f = f Or TextFormatFlags.Right
                Case Else
                    f = f Or TextFormatFlags.HorizontalCenter
            End Select
            Return f
        End Function
    End Class

End Namespace
