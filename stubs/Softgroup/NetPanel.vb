' Stand-in for the commercial Softgroup.NetPanel control, written from its callers in Kieg
' (Kieg.Designer.vb): a Panel with a gradient background and an optional border.
Namespace Global.Softgroup.NetPanel

    Public Class NetPanel
        Inherits Panel

        Public Property GradientColorStart As Color = Color.White
        Public Property GradientColorEnd As Color = Color.White
        Public Property GradientEnabled As Boolean
        Public Property BordersVisible As Boolean = True

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If GradientEnabled AndAlso Width > 0 AndAlso Height > 0 Then
                Using b As New System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, GradientColorStart, GradientColorEnd, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            Else
                MyBase.OnPaintBackground(e)
            End If
            If BordersVisible Then
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
        End Sub
    End Class

End Namespace
