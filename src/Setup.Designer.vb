<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkBubor = New System.Windows.Forms.CheckBox()
        Me.chkWinStart = New System.Windows.Forms.CheckBox()
        Me.chkGr = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pbCol1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pbCol2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudAngle = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnMégse = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 20)
        Me.Label1.Text = "Háttérszín:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(190, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 22)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'chkBubor
        '
        Me.chkBubor.Location = New System.Drawing.Point(12, 42)
        Me.chkBubor.Name = "chkBubor"
        Me.chkBubor.Size = New System.Drawing.Size(250, 20)
        Me.chkBubor.TabIndex = 1
        Me.chkBubor.Text = "Buborék-súgók (tooltip) bekapcsolva"
        Me.chkBubor.UseVisualStyleBackColor = True
        '
        'chkWinStart
        '
        Me.chkWinStart.Location = New System.Drawing.Point(12, 66)
        Me.chkWinStart.Name = "chkWinStart"
        Me.chkWinStart.Size = New System.Drawing.Size(250, 20)
        Me.chkWinStart.TabIndex = 2
        Me.chkWinStart.Text = "Indítás a Windows-zal"
        Me.chkWinStart.UseVisualStyleBackColor = True
        '
        'chkGr
        '
        Me.chkGr.Location = New System.Drawing.Point(12, 90)
        Me.chkGr.Name = "chkGr"
        Me.chkGr.Size = New System.Drawing.Size(250, 20)
        Me.chkGr.TabIndex = 3
        Me.chkGr.Text = "Színátmenetes háttér"
        Me.chkGr.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 20)
        Me.Label2.Text = "Színátmenet kezdőszíne:"
        '
        'pbCol1
        '
        Me.pbCol1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCol1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCol1.Location = New System.Drawing.Point(190, 116)
        Me.pbCol1.Name = "pbCol1"
        Me.pbCol1.Size = New System.Drawing.Size(60, 22)
        Me.pbCol1.TabIndex = 4
        Me.pbCol1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 20)
        Me.Label3.Text = "Színátmenet végszíne:"
        '
        'pbCol2
        '
        Me.pbCol2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCol2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCol2.Location = New System.Drawing.Point(190, 142)
        Me.pbCol2.Name = "pbCol2"
        Me.pbCol2.Size = New System.Drawing.Size(60, 22)
        Me.pbCol2.TabIndex = 5
        Me.pbCol2.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 20)
        Me.Label4.Text = "Színátmenet szöge (fok):"
        '
        'nudAngle
        '
        Me.nudAngle.Location = New System.Drawing.Point(190, 168)
        Me.nudAngle.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudAngle.Name = "nudAngle"
        Me.nudAngle.Size = New System.Drawing.Size(60, 20)
        Me.nudAngle.TabIndex = 6
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(94, 204)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnMégse
        '
        Me.btnMégse.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMégse.Location = New System.Drawing.Point(175, 204)
        Me.btnMégse.Name = "btnMégse"
        Me.btnMégse.Size = New System.Drawing.Size(75, 25)
        Me.btnMégse.TabIndex = 8
        Me.btnMégse.Text = "Mégse"
        Me.btnMégse.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.FullOpen = True
        '
        'ColorDialog2
        '
        Me.ColorDialog2.FullOpen = True
        '
        'Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnMégse
        Me.ClientSize = New System.Drawing.Size(270, 241)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beállítások"
        Me.Controls.Add(Me.btnMégse)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.nudAngle)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pbCol2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pbCol1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkGr)
        Me.Controls.Add(Me.chkWinStart)
        Me.Controls.Add(Me.chkBubor)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkBubor As System.Windows.Forms.CheckBox
    Friend WithEvents chkWinStart As System.Windows.Forms.CheckBox
    Friend WithEvents chkGr As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbCol1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbCol2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnMégse As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
End Class
