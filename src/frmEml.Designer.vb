<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEml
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
        Me.lblDátum = New System.Windows.Forms.Label()
        Me.txtÜzenet = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDátum
        '
        Me.lblDátum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDátum.Location = New System.Drawing.Point(12, 9)
        Me.lblDátum.Name = "lblDátum"
        Me.lblDátum.Size = New System.Drawing.Size(376, 24)
        Me.lblDátum.TabIndex = 0
        '
        'txtÜzenet
        '
        Me.txtÜzenet.BackColor = System.Drawing.SystemColors.Info
        Me.txtÜzenet.Location = New System.Drawing.Point(12, 39)
        Me.txtÜzenet.Multiline = True
        Me.txtÜzenet.Name = "txtÜzenet"
        Me.txtÜzenet.ReadOnly = True
        Me.txtÜzenet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtÜzenet.Size = New System.Drawing.Size(376, 150)
        Me.txtÜzenet.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(313, 198)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmEml
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(400, 235)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emlékeztető"
        Me.TopMost = True
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtÜzenet)
        Me.Controls.Add(Me.lblDátum)
        Me.Name = "frmEml"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDátum As System.Windows.Forms.Label
    Friend WithEvents txtÜzenet As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
