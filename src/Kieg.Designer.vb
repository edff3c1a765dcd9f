<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kieg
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kieg))
        Me.ExplorerBar1 = New Softgroup.NetExplorerBar.ExplorerBar(Me.components)
        Me.Group1 = New Softgroup.NetExplorerBar.ExplorerBarGroup()
        Me.Item1 = New Softgroup.NetExplorerBar.ExplorerBarItem()
        Me.Item2 = New Softgroup.NetExplorerBar.ExplorerBarItem()
        Me.Group2 = New Softgroup.NetExplorerBar.ExplorerBarGroup()
        Me.J_1 = New Softgroup.NetExplorerBar.ExplorerBarItem()
        Me.ExplorerBarItem1 = New Softgroup.NetExplorerBar.ExplorerBarItem()
        Me.ExplorerBarItem2 = New Softgroup.NetExplorerBar.ExplorerBarItem()
        Me.ExplorerBarItem3 = New Softgroup.NetExplorerBar.ExplorerBarItem()
        Me.NetPanel1 = New Softgroup.NetPanel.NetPanel(Me.components)
        Me.NetCalculator1 = New Softgroup.NetCalculator.NetCalculator()
        Me.NetPanel2 = New Softgroup.NetPanel.NetPanel(Me.components)
        Me.NetButton8 = New Softgroup.NetButton.NetButton(Me.components)
        Me.NetButton7 = New Softgroup.NetButton.NetButton(Me.components)
        Me.NetButton6 = New Softgroup.NetButton.NetButton(Me.components)
        Me.NetButton5 = New Softgroup.NetButton.NetButton(Me.components)
        Me.NetButton4 = New Softgroup.NetButton.NetButton(Me.components)
        Me.NetButton3 = New Softgroup.NetButton.NetButton(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NetButton2 = New Softgroup.NetButton.NetButton(Me.components)
        Me.NetButton1 = New Softgroup.NetButton.NetButton(Me.components)
        Me.RTB1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuMásolás = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKivágás = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBeillesztés = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDo = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetNotify1 = New Softgroup.NetNotify.NetNotify(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FD1 = New System.Windows.Forms.FontDialog()
        Me.NetPanel1.SuspendLayout()
        Me.NetPanel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.BackColor = System.Drawing.Color.Khaki
        Me.ExplorerBar1.GradientColor = System.Drawing.Color.Orange
        Me.ExplorerBar1.GradientEnabled = True
        Me.ExplorerBar1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ExplorerBar1.Groups.AddRange(New Softgroup.NetExplorerBar.ExplorerBarGroup() {Me.Group1, Me.Group2})
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.ScrollBarWidth = CType(15, Short)
        Me.ExplorerBar1.Size = New System.Drawing.Size(180, 299)
        Me.ExplorerBar1.TabIndex = 1
        '
        'Group1
        '
        Me.Group1.AnimateGroup = False
        Me.Group1.GradientColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Group1.GradientEnabled = True
        Me.Group1.Items.AddRange(New Softgroup.NetExplorerBar.ExplorerBarItem() {Me.Item1, Me.Item2})
        Me.Group1.Key = "1"
        Me.Group1.Text = "Kiegészítők"
        Me.Group1.TitleImage = CType(resources.GetObject("Group1.TitleImage"), System.Drawing.Image)
        '
        'Item1
        '
        Me.Item1.Image = CType(resources.GetObject("Item1.Image"), System.Drawing.Image)
        Me.Item1.ItemType = Softgroup.NetExplorerBar.ExplorerBarItemTypeEnum.None
        Me.Item1.Key = "1"
        Me.Item1.Text = "Számológép"
        '
        'Item2
        '
        Me.Item2.ItemType = Softgroup.NetExplorerBar.ExplorerBarItemTypeEnum.None
        Me.Item2.Key = "1"
        Me.Item2.Text = "....."
        '
        'Group2
        '
        Me.Group2.GradientColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Group2.GradientEnabled = True
        Me.Group2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Group2.Items.AddRange(New Softgroup.NetExplorerBar.ExplorerBarItem() {Me.J_1, Me.ExplorerBarItem1, Me.ExplorerBarItem2, Me.ExplorerBarItem3})
        Me.Group2.Key = "2"
        Me.Group2.Text = "Jegyzetek..."
        Me.Group2.TitleImage = CType(resources.GetObject("Group2.TitleImage"), System.Drawing.Image)
        '
        'J_1
        '
        Me.J_1.Image = CType(resources.GetObject("J_1.Image"), System.Drawing.Image)
        Me.J_1.ItemType = Softgroup.NetExplorerBar.ExplorerBarItemTypeEnum.None
        Me.J_1.Key = "2"
        Me.J_1.Text = "Jegyzet-1"
        '
        'ExplorerBarItem1
        '
        Me.ExplorerBarItem1.ItemType = Softgroup.NetExplorerBar.ExplorerBarItemTypeEnum.None
        Me.ExplorerBarItem1.Key = "2"
        Me.ExplorerBarItem1.Text = "New Item 2"
        '
        'ExplorerBarItem2
        '
        Me.ExplorerBarItem2.ItemType = Softgroup.NetExplorerBar.ExplorerBarItemTypeEnum.None
        Me.ExplorerBarItem2.Key = "2"
        Me.ExplorerBarItem2.Text = "New Item 3"
        '
        'ExplorerBarItem3
        '
        Me.ExplorerBarItem3.ItemType = Softgroup.NetExplorerBar.ExplorerBarItemTypeEnum.None
        Me.ExplorerBarItem3.Key = "2"
        Me.ExplorerBarItem3.Text = "New Item 4"
        '
        'NetPanel1
        '
        Me.NetPanel1.BackColor = System.Drawing.Color.Transparent
        Me.NetPanel1.Controls.Add(Me.NetCalculator1)
        Me.NetPanel1.GradientColorEnd = System.Drawing.Color.Orange
        Me.NetPanel1.GradientColorStart = System.Drawing.Color.Khaki
        Me.NetPanel1.GradientEnabled = True
        Me.NetPanel1.Location = New System.Drawing.Point(176, 0)
        Me.NetPanel1.Name = "NetPanel1"
        Me.NetPanel1.Size = New System.Drawing.Size(476, 298)
        Me.NetPanel1.TabIndex = 2
        Me.NetPanel1.Text = "Számológép"
        '
        'NetCalculator1
        '
        Me.NetCalculator1.BackColor = System.Drawing.Color.Transparent
        Me.NetCalculator1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NetCalculator1.Location = New System.Drawing.Point(101, 1)
        Me.NetCalculator1.Name = "NetCalculator1"
        Me.NetCalculator1.ShowCloseButton = False
        Me.NetCalculator1.Size = New System.Drawing.Size(271, 284)
        Me.NetCalculator1.TabIndex = 1
        '
        'NetPanel2
        '
        Me.NetPanel2.BackColor = System.Drawing.Color.Transparent
        Me.NetPanel2.BordersVisible = False
        Me.NetPanel2.Controls.Add(Me.NetButton8)
        Me.NetPanel2.Controls.Add(Me.NetButton7)
        Me.NetPanel2.Controls.Add(Me.NetButton6)
        Me.NetPanel2.Controls.Add(Me.NetButton5)
        Me.NetPanel2.Controls.Add(Me.NetButton4)
        Me.NetPanel2.Controls.Add(Me.NetButton3)
        Me.NetPanel2.Controls.Add(Me.Label1)
        Me.NetPanel2.Controls.Add(Me.NetButton2)
        Me.NetPanel2.Controls.Add(Me.NetButton1)
        Me.NetPanel2.Controls.Add(Me.RTB1)
        Me.NetPanel2.GradientColorEnd = System.Drawing.Color.Orange
        Me.NetPanel2.GradientColorStart = System.Drawing.Color.Khaki
        Me.NetPanel2.GradientEnabled = True
        Me.NetPanel2.Location = New System.Drawing.Point(176, 0)
        Me.NetPanel2.Name = "NetPanel2"
        Me.NetPanel2.Size = New System.Drawing.Size(476, 299)
        Me.NetPanel2.TabIndex = 3
        '
        'NetButton8
        '
        Me.NetButton8.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton8.ColorText = System.Drawing.Color.Black
        Me.NetButton8.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton8.Image = CType(resources.GetObject("NetButton8.Image"), System.Drawing.Image)
        Me.NetButton8.Location = New System.Drawing.Point(378, 113)
        Me.NetButton8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton8.Name = "NetButton8"
        Me.NetButton8.Size = New System.Drawing.Size(90, 29)
        Me.NetButton8.TabIndex = 11
        Me.NetButton8.TextButton = "Másolás"
        Me.NetButton8.TextButtonAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NetButton8, "Másolás")
        '
        'NetButton7
        '
        Me.NetButton7.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton7.ColorText = System.Drawing.Color.Black
        Me.NetButton7.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton7.Image = CType(resources.GetObject("NetButton7.Image"), System.Drawing.Image)
        Me.NetButton7.Location = New System.Drawing.Point(378, 150)
        Me.NetButton7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton7.Name = "NetButton7"
        Me.NetButton7.Size = New System.Drawing.Size(90, 29)
        Me.NetButton7.TabIndex = 10
        Me.NetButton7.TextButton = "Kivágás"
        Me.NetButton7.TextButtonAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NetButton7, "Kivágás")
        '
        'NetButton6
        '
        Me.NetButton6.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton6.ColorText = System.Drawing.Color.Black
        Me.NetButton6.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton6.Image = CType(resources.GetObject("NetButton6.Image"), System.Drawing.Image)
        Me.NetButton6.Location = New System.Drawing.Point(378, 187)
        Me.NetButton6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton6.Name = "NetButton6"
        Me.NetButton6.Size = New System.Drawing.Size(90, 29)
        Me.NetButton6.TabIndex = 9
        Me.NetButton6.TextButton = "Beilleszt"
        Me.NetButton6.TextButtonAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NetButton6, "Beillesztés" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'NetButton5
        '
        Me.NetButton5.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton5.ColorText = System.Drawing.Color.Black
        Me.NetButton5.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton5.Image = CType(resources.GetObject("NetButton5.Image"), System.Drawing.Image)
        Me.NetButton5.Location = New System.Drawing.Point(378, 76)
        Me.NetButton5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton5.Name = "NetButton5"
        Me.NetButton5.Size = New System.Drawing.Size(90, 29)
        Me.NetButton5.TabIndex = 8
        Me.NetButton5.TextButton = "Újra"
        Me.NetButton5.TextButtonAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NetButton5, "Újra")
        '
        'NetButton4
        '
        Me.NetButton4.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton4.ColorText = System.Drawing.Color.Black
        Me.NetButton4.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton4.Image = CType(resources.GetObject("NetButton4.Image"), System.Drawing.Image)
        Me.NetButton4.Location = New System.Drawing.Point(378, 39)
        Me.NetButton4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton4.Name = "NetButton4"
        Me.NetButton4.Size = New System.Drawing.Size(90, 29)
        Me.NetButton4.TabIndex = 7
        Me.NetButton4.TextButton = "Vissza"
        Me.NetButton4.TextButtonAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NetButton4, "Visszavonás")
        '
        'NetButton3
        '
        Me.NetButton3.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton3.ColorText = System.Drawing.Color.Black
        Me.NetButton3.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton3.Image = CType(resources.GetObject("NetButton3.Image"), System.Drawing.Image)
        Me.NetButton3.Location = New System.Drawing.Point(378, 5)
        Me.NetButton3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton3.Name = "NetButton3"
        Me.NetButton3.Size = New System.Drawing.Size(90, 29)
        Me.NetButton3.TabIndex = 6
        Me.NetButton3.TextButton = "Font"
        Me.ToolTip1.SetToolTip(Me.NetButton3, "Betűtipus változtatása.")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(362, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "parofokdjfjg"
        '
        'NetButton2
        '
        Me.NetButton2.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton2.ColorText = System.Drawing.Color.Black
        Me.NetButton2.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton2.Image = CType(resources.GetObject("NetButton2.Image"), System.Drawing.Image)
        Me.NetButton2.Location = New System.Drawing.Point(378, 224)
        Me.NetButton2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton2.Name = "NetButton2"
        Me.NetButton2.Size = New System.Drawing.Size(90, 33)
        Me.NetButton2.TabIndex = 2
        Me.NetButton2.TextButton = "Törlés"
        Me.NetButton2.TextButtonAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.NetButton2, "Jegyzet törlése")
        '
        'NetButton1
        '
        Me.NetButton1.ColorBottom = System.Drawing.Color.Chocolate
        Me.NetButton1.ColorTop = System.Drawing.Color.Khaki
        Me.NetButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetButton1.Image = CType(resources.GetObject("NetButton1.Image"), System.Drawing.Image)
        Me.NetButton1.Location = New System.Drawing.Point(378, 265)
        Me.NetButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NetButton1.Name = "NetButton1"
        Me.NetButton1.Size = New System.Drawing.Size(90, 33)
        Me.NetButton1.TabIndex = 1
        Me.NetButton1.TextButton = "Új"
        Me.ToolTip1.SetToolTip(Me.NetButton1, "Új jegyzet készítése")
        '
        'RTB1
        '
        Me.RTB1.BackColor = System.Drawing.SystemColors.Info
        Me.RTB1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RTB1.EnableAutoDragDrop = True
        Me.RTB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RTB1.HideSelection = False
        Me.RTB1.Location = New System.Drawing.Point(10, 28)
        Me.RTB1.Name = "RTB1"
        Me.RTB1.Size = New System.Drawing.Size(362, 266)
        Me.RTB1.TabIndex = 0
        Me.RTB1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMásolás, Me.mnuKivágás, Me.mnuBeillesztés, Me.ToolStripSeparator1, Me.mnuUndo, Me.mnuDo})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 120)
        '
        'mnuMásolás
        '
        Me.mnuMásolás.Image = CType(resources.GetObject("mnuMásolás.Image"), System.Drawing.Image)
        Me.mnuMásolás.Name = "mnuMásolás"
        Me.mnuMásolás.Size = New System.Drawing.Size(134, 22)
        Me.mnuMásolás.Text = "Másolás"
        '
        'mnuKivágás
        '
        Me.mnuKivágás.Image = CType(resources.GetObject("mnuKivágás.Image"), System.Drawing.Image)
        Me.mnuKivágás.Name = "mnuKivágás"
        Me.mnuKivágás.Size = New System.Drawing.Size(134, 22)
        Me.mnuKivágás.Text = "Kivágás"
        '
        'mnuBeillesztés
        '
        Me.mnuBeillesztés.Image = CType(resources.GetObject("mnuBeillesztés.Image"), System.Drawing.Image)
        Me.mnuBeillesztés.Name = "mnuBeillesztés"
        Me.mnuBeillesztés.Size = New System.Drawing.Size(134, 22)
        Me.mnuBeillesztés.Text = "Beillesztés"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(131, 6)
        '
        'mnuUndo
        '
        Me.mnuUndo.Image = CType(resources.GetObject("mnuUndo.Image"), System.Drawing.Image)
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.Size = New System.Drawing.Size(134, 22)
        Me.mnuUndo.Text = "Undo"
        '
        'mnuDo
        '
        Me.mnuDo.Image = CType(resources.GetObject("mnuDo.Image"), System.Drawing.Image)
        Me.mnuDo.Name = "mnuDo"
        Me.mnuDo.Size = New System.Drawing.Size(134, 22)
        Me.mnuDo.Text = "Redo"
        '
        'NetNotify1
        '
        Me.NetNotify1.AnimationDelay = 5000
        Me.NetNotify1.BackColor = System.Drawing.Color.Khaki
        Me.NetNotify1.CloseButton = False
        Me.NetNotify1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetNotify1.ForeColor = System.Drawing.Color.Black
        Me.NetNotify1.GradientColor = System.Drawing.Color.Gold
        Me.NetNotify1.Text = "NetNotify1"
        Me.NetNotify1.TitleActiveColor = System.Drawing.Color.Black
        Me.NetNotify1.TitleBackColor = System.Drawing.Color.Khaki
        Me.NetNotify1.TitleFont = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NetNotify1.TitleForeColor = System.Drawing.Color.Red
        Me.NetNotify1.TitleGradientColor = System.Drawing.Color.Gold
        '
        'Kieg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 300)
        Me.Controls.Add(Me.ExplorerBar1)
        Me.Controls.Add(Me.NetPanel2)
        Me.Controls.Add(Me.NetPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Kieg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Kiegészítők."
        Me.NetPanel1.ResumeLayout(False)
        Me.NetPanel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExplorerBar1 As Softgroup.NetExplorerBar.ExplorerBar
    Friend WithEvents Group1 As Softgroup.NetExplorerBar.ExplorerBarGroup
    Friend WithEvents Item1 As Softgroup.NetExplorerBar.ExplorerBarItem
    Friend WithEvents Item2 As Softgroup.NetExplorerBar.ExplorerBarItem
    Friend WithEvents NetPanel1 As Softgroup.NetPanel.NetPanel
    Friend WithEvents NetCalculator1 As Softgroup.NetCalculator.NetCalculator
    Friend WithEvents NetPanel2 As Softgroup.NetPanel.NetPanel
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Group2 As Softgroup.NetExplorerBar.ExplorerBarGroup
    Friend WithEvents J_1 As Softgroup.NetExplorerBar.ExplorerBarItem
    Friend WithEvents ExplorerBarItem1 As Softgroup.NetExplorerBar.ExplorerBarItem
    Friend WithEvents ExplorerBarItem2 As Softgroup.NetExplorerBar.ExplorerBarItem
    Friend WithEvents ExplorerBarItem3 As Softgroup.NetExplorerBar.ExplorerBarItem
    Friend WithEvents NetNotify1 As Softgroup.NetNotify.NetNotify
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NetButton2 As Softgroup.NetButton.NetButton
    Friend WithEvents NetButton1 As Softgroup.NetButton.NetButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents NetButton3 As Softgroup.NetButton.NetButton
    Friend WithEvents FD1 As System.Windows.Forms.FontDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuMásolás As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKivágás As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeillesztés As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetButton8 As Softgroup.NetButton.NetButton
    Friend WithEvents NetButton7 As Softgroup.NetButton.NetButton
    Friend WithEvents NetButton6 As Softgroup.NetButton.NetButton
    Friend WithEvents NetButton5 As Softgroup.NetButton.NetButton
    Friend WithEvents NetButton4 As Softgroup.NetButton.NetButton
End Class
