Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    Friend WithEvents Kép6 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép5 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép4 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép3 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép2 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép1 As System.Windows.Forms.PictureBox
    Friend WithEvents Kép0 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_MH1 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH2 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH3 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH4 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH5 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH6 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH7 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH8 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH9 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH10 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH11 As System.Windows.Forms.Label
    Friend WithEvents lbl_MH12 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbllap0 As System.Windows.Forms.Label
    Friend WithEvents Home As System.Windows.Forms.PictureBox
    Friend WithEvents Gomb_ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents A_Gomb_Törlése As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents A_Gomb_sorrend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents A_Gomb_Átnevezése As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMásol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Az_összes_törlése As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTálcára As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKilépés As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblÓra As System.Windows.Forms.Label
    Friend WithEvents lblNévnapok As System.Windows.Forms.Label
    Friend WithEvents ConnectedStatusLabel As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblJelző As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMappa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOffice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgÚjra As System.Windows.Forms.PictureBox

End Class
