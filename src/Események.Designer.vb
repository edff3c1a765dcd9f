<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Események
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
        Me.RTB1 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'RTB1
        '
        Me.RTB1.BackColor = System.Drawing.SystemColors.Info
        Me.RTB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTB1.Name = "RTB1"
        Me.RTB1.ReadOnly = True
        Me.RTB1.TabIndex = 0
        Me.RTB1.Text = ""
        '
        'Események
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 350)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A mai nap eseményei"
        Me.Controls.Add(Me.RTB1)
        Me.Name = "Események"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
End Class
