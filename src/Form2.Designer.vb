<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.RB1 = New System.Windows.Forms.RadioButton()
        Me.RB2 = New System.Windows.Forms.RadioButton()
        Me.RB3 = New System.Windows.Forms.RadioButton()
        Me.RB4 = New System.Windows.Forms.RadioButton()
        Me.RB5 = New System.Windows.Forms.RadioButton()
        Me.RB6 = New System.Windows.Forms.RadioButton()
        Me.RB7 = New System.Windows.Forms.RadioButton()
        Me.RB8 = New System.Windows.Forms.RadioButton()
        Me.RB9 = New System.Windows.Forms.RadioButton()
        Me.RB10 = New System.Windows.Forms.RadioButton()
        Me.RB11 = New System.Windows.Forms.RadioButton()
        Me.RB12 = New System.Windows.Forms.RadioButton()
        Me.RB13 = New System.Windows.Forms.RadioButton()
        Me.RB14 = New System.Windows.Forms.RadioButton()
        Me.RB15 = New System.Windows.Forms.RadioButton()
        Me.RB16 = New System.Windows.Forms.RadioButton()
        Me.RB17 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'RB1
        '
        Me.RB1.Location = New System.Drawing.Point(21, 12)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(176, 19)
        Me.RB1.TabIndex = 1
        Me.RB1.TabStop = True
        Me.RB1.Text = "RadioButton1"
        Me.RB1.UseVisualStyleBackColor = True
        '
        'RB2
        '
        Me.RB2.Location = New System.Drawing.Point(21, 37)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(176, 19)
        Me.RB2.TabIndex = 2
        Me.RB2.TabStop = True
        Me.RB2.Text = "RadioButton2"
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB3
        '
        Me.RB3.Location = New System.Drawing.Point(21, 62)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(176, 19)
        Me.RB3.TabIndex = 3
        Me.RB3.TabStop = True
        Me.RB3.Text = "RadioButton3"
        Me.RB3.UseVisualStyleBackColor = True
        '
        'RB4
        '
        Me.RB4.Location = New System.Drawing.Point(21, 87)
        Me.RB4.Name = "RB4"
        Me.RB4.Size = New System.Drawing.Size(176, 19)
        Me.RB4.TabIndex = 4
        Me.RB4.TabStop = True
        Me.RB4.Text = "RadioButton4"
        Me.RB4.UseVisualStyleBackColor = True
        '
        'RB5
        '
        Me.RB5.Location = New System.Drawing.Point(21, 112)
        Me.RB5.Name = "RB5"
        Me.RB5.Size = New System.Drawing.Size(176, 19)
        Me.RB5.TabIndex = 5
        Me.RB5.TabStop = True
        Me.RB5.Text = "RadioButton5"
        Me.RB5.UseVisualStyleBackColor = True
        '
        'RB6
        '
        Me.RB6.Location = New System.Drawing.Point(21, 137)
        Me.RB6.Name = "RB6"
        Me.RB6.Size = New System.Drawing.Size(176, 19)
        Me.RB6.TabIndex = 6
        Me.RB6.TabStop = True
        Me.RB6.Text = "RadioButton6"
        Me.RB6.UseVisualStyleBackColor = True
        '
        'RB7
        '
        Me.RB7.Location = New System.Drawing.Point(21, 162)
        Me.RB7.Name = "RB7"
        Me.RB7.Size = New System.Drawing.Size(176, 19)
        Me.RB7.TabIndex = 7
        Me.RB7.TabStop = True
        Me.RB7.Text = "RadioButton7"
        Me.RB7.UseVisualStyleBackColor = True
        '
        'RB8
        '
        Me.RB8.Location = New System.Drawing.Point(21, 187)
        Me.RB8.Name = "RB8"
        Me.RB8.Size = New System.Drawing.Size(176, 19)
        Me.RB8.TabIndex = 8
        Me.RB8.TabStop = True
        Me.RB8.Text = "RadioButton8"
        Me.RB8.UseVisualStyleBackColor = True
        '
        'RB9
        '
        Me.RB9.Location = New System.Drawing.Point(21, 212)
        Me.RB9.Name = "RB9"
        Me.RB9.Size = New System.Drawing.Size(176, 19)
        Me.RB9.TabIndex = 9
        Me.RB9.TabStop = True
        Me.RB9.Text = "RadioButton9"
        Me.RB9.UseVisualStyleBackColor = True
        '
        'RB10
        '
        Me.RB10.Location = New System.Drawing.Point(203, 9)
        Me.RB10.Name = "RB10"
        Me.RB10.Size = New System.Drawing.Size(176, 24)
        Me.RB10.TabIndex = 10
        Me.RB10.TabStop = True
        Me.RB10.Text = "RadioButton10"
        Me.RB10.UseVisualStyleBackColor = True
        '
        'RB11
        '
        Me.RB11.Location = New System.Drawing.Point(203, 37)
        Me.RB11.Name = "RB11"
        Me.RB11.Size = New System.Drawing.Size(176, 19)
        Me.RB11.TabIndex = 11
        Me.RB11.TabStop = True
        Me.RB11.Text = "RadioButton11"
        Me.RB11.UseVisualStyleBackColor = True
        '
        'RB12
        '
        Me.RB12.Location = New System.Drawing.Point(203, 62)
        Me.RB12.Name = "RB12"
        Me.RB12.Size = New System.Drawing.Size(176, 19)
        Me.RB12.TabIndex = 12
        Me.RB12.TabStop = True
        Me.RB12.Text = "RadioButton12"
        Me.RB12.UseVisualStyleBackColor = True
        '
        'RB13
        '
        Me.RB13.Location = New System.Drawing.Point(203, 87)
        Me.RB13.Name = "RB13"
        Me.RB13.Size = New System.Drawing.Size(176, 19)
        Me.RB13.TabIndex = 13
        Me.RB13.TabStop = True
        Me.RB13.Text = "RadioButton13"
        Me.RB13.UseVisualStyleBackColor = True
        '
        'RB14
        '
        Me.RB14.Location = New System.Drawing.Point(203, 112)
        Me.RB14.Name = "RB14"
        Me.RB14.Size = New System.Drawing.Size(176, 19)
        Me.RB14.TabIndex = 14
        Me.RB14.TabStop = True
        Me.RB14.Text = "RadioButton14"
        Me.RB14.UseVisualStyleBackColor = True
        '
        'RB15
        '
        Me.RB15.Location = New System.Drawing.Point(203, 137)
        Me.RB15.Name = "RB15"
        Me.RB15.Size = New System.Drawing.Size(176, 19)
        Me.RB15.TabIndex = 15
        Me.RB15.TabStop = True
        Me.RB15.Text = "RadioButton15"
        Me.RB15.UseVisualStyleBackColor = True
        '
        'RB16
        '
        Me.RB16.Location = New System.Drawing.Point(203, 162)
        Me.RB16.Name = "RB16"
        Me.RB16.Size = New System.Drawing.Size(176, 19)
        Me.RB16.TabIndex = 16
        Me.RB16.TabStop = True
        Me.RB16.Text = "RadioButton16"
        Me.RB16.UseVisualStyleBackColor = True
        '
        'RB17
        '
        Me.RB17.Location = New System.Drawing.Point(203, 187)
        Me.RB17.Name = "RB17"
        Me.RB17.Size = New System.Drawing.Size(176, 19)
        Me.RB17.TabIndex = 17
        Me.RB17.TabStop = True
        Me.RB17.Text = "RadioButton17"
        Me.RB17.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 246)
        Me.Controls.Add(Me.RB17)
        Me.Controls.Add(Me.RB16)
        Me.Controls.Add(Me.RB15)
        Me.Controls.Add(Me.RB14)
        Me.Controls.Add(Me.RB13)
        Me.Controls.Add(Me.RB12)
        Me.Controls.Add(Me.RB11)
        Me.Controls.Add(Me.RB10)
        Me.Controls.Add(Me.RB9)
        Me.Controls.Add(Me.RB8)
        Me.Controls.Add(Me.RB7)
        Me.Controls.Add(Me.RB6)
        Me.Controls.Add(Me.RB5)
        Me.Controls.Add(Me.RB4)
        Me.Controls.Add(Me.RB3)
        Me.Controls.Add(Me.RB2)
        Me.Controls.Add(Me.RB1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gomb másolása egy másik lapra."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB5 As System.Windows.Forms.RadioButton
    Friend WithEvents RB6 As System.Windows.Forms.RadioButton
    Friend WithEvents RB7 As System.Windows.Forms.RadioButton
    Friend WithEvents RB8 As System.Windows.Forms.RadioButton
    Friend WithEvents RB9 As System.Windows.Forms.RadioButton
    Friend WithEvents RB10 As System.Windows.Forms.RadioButton
    Friend WithEvents RB11 As System.Windows.Forms.RadioButton
    Friend WithEvents RB12 As System.Windows.Forms.RadioButton
    Friend WithEvents RB13 As System.Windows.Forms.RadioButton
    Friend WithEvents RB14 As System.Windows.Forms.RadioButton
    Friend WithEvents RB15 As System.Windows.Forms.RadioButton
    Friend WithEvents RB16 As System.Windows.Forms.RadioButton
    Friend WithEvents RB17 As System.Windows.Forms.RadioButton
End Class
