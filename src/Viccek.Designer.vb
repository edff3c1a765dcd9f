<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Viccek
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
        Me.RTbox = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'RTbox
        '
        Me.RTbox.BackColor = System.Drawing.SystemColors.Info
        Me.RTbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RTbox.Location = New System.Drawing.Point(0, 0)
        Me.RTbox.Name = "RTbox"
        Me.RTbox.ReadOnly = True
        Me.RTbox.Size = New System.Drawing.Size(653, 303)
        Me.RTbox.TabIndex = 0
        Me.RTbox.Text = "Almafafjéfjddlfjdfdjfdlff"
        '
        'Viccek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ClientSize = New System.Drawing.Size(653, 300)
        Me.Controls.Add(Me.RTbox)
        Me.Name = "Viccek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vicc"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RTbox As System.Windows.Forms.RichTextBox
End Class
