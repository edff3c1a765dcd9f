Partial Class Pult
    Inherits System.Windows.Forms.Form

    Friend WithEvents Kép13 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép38 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép37 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép36 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép35 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép34 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép33 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép32 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép31 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép30 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép29 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép28 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép27 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép26 As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLap1 As System.Windows.Forms.Label
    Friend WithEvents lblLap2 As System.Windows.Forms.Label
    Friend WithEvents lblLap3 As System.Windows.Forms.Label
    Friend WithEvents lblLap4 As System.Windows.Forms.Label
    Friend WithEvents lblLap5 As System.Windows.Forms.Label
    Friend WithEvents CntMenu2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuLapNev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH0 As System.Windows.Forms.Label
    Friend WithEvents Kép7 As System.Windows.Forms.PictureBox
End Class
