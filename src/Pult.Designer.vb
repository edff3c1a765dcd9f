Partial Class Pult
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Pb12 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb11 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb10 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb9 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb8 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb7 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb6 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb5 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb4 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pb0 As System.Windows.Forms.ProgressBar
    Friend WithEvents Kép8 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép9 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép10 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép11 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép12 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép25 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép24 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép23 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép22 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép21 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép20 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép19 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép18 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép17 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép16 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép15 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép14 As System.Windows.Forms.PictureBox
End Class
