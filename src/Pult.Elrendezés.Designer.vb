Partial Public Class Pult
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pult))
        Me.Label3 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.imgÚjra = New System.Windows.Forms.PictureBox
        Me.imgKilép = New System.Windows.Forms.PictureBox
        Me.Home = New System.Windows.Forms.PictureBox
        Me.ConnectedStatusLabel = New System.Windows.Forms.PictureBox
        Me.CntMenu2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuLapNev = New System.Windows.Forms.ToolStripMenuItem
        Me.Pb12 = New System.Windows.Forms.ProgressBar
        Me.Pb11 = New System.Windows.Forms.ProgressBar
        Me.Pb10 = New System.Windows.Forms.ProgressBar
        Me.Pb9 = New System.Windows.Forms.ProgressBar
        Me.Pb8 = New System.Windows.Forms.ProgressBar
        Me.Pb7 = New System.Windows.Forms.ProgressBar
        Me.Pb6 = New System.Windows.Forms.ProgressBar
        Me.Pb5 = New System.Windows.Forms.ProgressBar
        Me.Pb4 = New System.Windows.Forms.ProgressBar
        Me.Pb3 = New System.Windows.Forms.ProgressBar
        Me.Pb2 = New System.Windows.Forms.ProgressBar
        Me.Pb1 = New System.Windows.Forms.ProgressBar
        Me.Pb0 = New System.Windows.Forms.ProgressBar
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.lblLap1 = New System.Windows.Forms.Label
        Me.lblLap2 = New System.Windows.Forms.Label
        Me.lblLap3 = New System.Windows.Forms.Label
        Me.lblLap4 = New System.Windows.Forms.Label
        Me.lblLap5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_MH0 = New System.Windows.Forms.Label
        Me.lbl_MH1 = New System.Windows.Forms.Label
        Me.lbl_MH2 = New System.Windows.Forms.Label
        Me.lbl_MH3 = New System.Windows.Forms.Label
        Me.lbl_MH4 = New System.Windows.Forms.Label
        Me.lbl_MH5 = New System.Windows.Forms.Label
        Me.lbl_MH6 = New System.Windows.Forms.Label
        Me.lbl_MH7 = New System.Windows.Forms.Label
        Me.lbl_MH8 = New System.Windows.Forms.Label
        Me.lbl_MH9 = New System.Windows.Forms.Label
        Me.lbl_MH10 = New System.Windows.Forms.Label
        Me.lbl_MH11 = New System.Windows.Forms.Label
        Me.lbl_MH12 = New System.Windows.Forms.Label
        Me.lbllap0 = New System.Windows.Forms.Label
        Me.Gomb_ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.A_Gomb_Átnevezése = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.A_Gomb_sorrend = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMásol = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.A_Gomb_Törlése = New System.Windows.Forms.ToolStripMenuItem
        Me.Az_összes_törlése = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMappa = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCD_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCD_Close = New System.Windows.Forms.ToolStripMenuItem
        Me.FormMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuOffice = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTálcára = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuKilépés = New System.Windows.Forms.ToolStripMenuItem
        Me.lblÓra = New System.Windows.Forms.Label
        Me.lblNévnapok = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblJelző = New System.Windows.Forms.Label
        Me.lblNap = New System.Windows.Forms.Label
        Me.lblBrowser = New System.Windows.Forms.Label
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.pb_Vicc = New System.Windows.Forms.PictureBox
        Me.pbÜnnep = New System.Windows.Forms.PictureBox
        Me.Kép7 = New System.Windows.Forms.PictureBox
        Me.Kép6 = New System.Windows.Forms.PictureBox
        Me.Kép5 = New System.Windows.Forms.PictureBox
        Me.Kép4 = New System.Windows.Forms.PictureBox
        Me.Kép3 = New System.Windows.Forms.PictureBox
        Me.Kép2 = New System.Windows.Forms.PictureBox
        Me.Kép1 = New System.Windows.Forms.PictureBox
        Me.Kép0 = New System.Windows.Forms.PictureBox
        Me.Kép38 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Kép37 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Kép36 = New System.Windows.Forms.PictureBox
        Me.Kép35 = New System.Windows.Forms.PictureBox
        Me.Kép34 = New System.Windows.Forms.PictureBox
        Me.Kép33 = New System.Windows.Forms.PictureBox
        Me.Kép32 = New System.Windows.Forms.PictureBox
        Me.Kép31 = New System.Windows.Forms.PictureBox
        Me.Kép30 = New System.Windows.Forms.PictureBox
        Me.Kép29 = New System.Windows.Forms.PictureBox
        Me.Kép28 = New System.Windows.Forms.PictureBox
        Me.Kép27 = New System.Windows.Forms.PictureBox
        Me.Kép26 = New System.Windows.Forms.PictureBox
        Me.Kép25 = New System.Windows.Forms.PictureBox
        Me.Kép24 = New System.Windows.Forms.PictureBox
        Me.Kép23 = New System.Windows.Forms.PictureBox
        Me.Kép22 = New System.Windows.Forms.PictureBox
        Me.Kép21 = New System.Windows.Forms.PictureBox
        Me.Kép20 = New System.Windows.Forms.PictureBox
        Me.Kép19 = New System.Windows.Forms.PictureBox
        Me.Kép18 = New System.Windows.Forms.PictureBox
        Me.Kép17 = New System.Windows.Forms.PictureBox
        Me.Kép16 = New System.Windows.Forms.PictureBox
        Me.Kép15 = New System.Windows.Forms.PictureBox
        Me.Kép14 = New System.Windows.Forms.PictureBox
        Me.Kép13 = New System.Windows.Forms.PictureBox
        Me.Kép12 = New System.Windows.Forms.PictureBox
        Me.Kép11 = New System.Windows.Forms.PictureBox
        Me.Kép10 = New System.Windows.Forms.PictureBox
        Me.Kép9 = New System.Windows.Forms.PictureBox
        Me.Kép8 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgÚjra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgKilép, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Home, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectedStatusLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CntMenu2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Gomb_ContextMenu.SuspendLayout()
        Me.FormMenu.SuspendLayout()
        CType(Me.pb_Vicc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbÜnnep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kép8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label3
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Name = "Label3"
        'ProgressBar1
        Me.ProgressBar1.BackColor = System.Drawing.Color.Lime
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        'ToolTip1
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Üzenet 1"
        'PictureBox4
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, resources.GetString("PictureBox4.ToolTip"))
        'PictureBox3
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, resources.GetString("PictureBox3.ToolTip"))
        'imgÚjra
        Me.imgÚjra.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.imgÚjra, "imgÚjra")
        Me.imgÚjra.Name = "imgÚjra"
        Me.imgÚjra.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgÚjra, resources.GetString("imgÚjra.ToolTip"))
        'imgKilép
        Me.imgKilép.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.imgKilép, "imgKilép")
        Me.imgKilép.Name = "imgKilép"
        Me.imgKilép.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgKilép, resources.GetString("imgKilép.ToolTip"))
        'Home
        Me.Home.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Home, "Home")
        Me.Home.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Home.Name = "Home"
        Me.Home.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Home, resources.GetString("Home.ToolTip"))
        'ConnectedStatusLabel
        Me.ConnectedStatusLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.ConnectedStatusLabel, "ConnectedStatusLabel")
        Me.ConnectedStatusLabel.Name = "ConnectedStatusLabel"
        Me.ConnectedStatusLabel.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ConnectedStatusLabel, resources.GetString("ConnectedStatusLabel.ToolTip"))
        'CntMenu2
        resources.ApplyResources(Me.CntMenu2, "CntMenu2")
        Me.CntMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLapNev})
        Me.CntMenu2.Name = "CntMenu2"
        'mnuLapNev
        resources.ApplyResources(Me.mnuLapNev, "mnuLapNev")
        Me.mnuLapNev.Name = "mnuLapNev"
        'Pb12
        Me.Pb12.BackColor = System.Drawing.Color.Lime
        Me.Pb12.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb12, "Pb12")
        Me.Pb12.Name = "Pb12"
        Me.Pb12.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb12.Tag = "12"
        'Pb11
        Me.Pb11.BackColor = System.Drawing.Color.Lime
        Me.Pb11.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb11, "Pb11")
        Me.Pb11.Name = "Pb11"
        Me.Pb11.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb11.Tag = "11"
        'Pb10
        Me.Pb10.BackColor = System.Drawing.Color.Lime
        Me.Pb10.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb10, "Pb10")
        Me.Pb10.Name = "Pb10"
        Me.Pb10.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb10.Tag = "10"
        'Pb9
        Me.Pb9.BackColor = System.Drawing.Color.Lime
        Me.Pb9.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb9, "Pb9")
        Me.Pb9.Name = "Pb9"
        Me.Pb9.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb9.Tag = "9"
        'Pb8
        Me.Pb8.BackColor = System.Drawing.Color.Lime
        Me.Pb8.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb8, "Pb8")
        Me.Pb8.Name = "Pb8"
        Me.Pb8.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb8.Tag = "8"
        'Pb7
        Me.Pb7.BackColor = System.Drawing.Color.Lime
        Me.Pb7.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb7, "Pb7")
        Me.Pb7.Name = "Pb7"
        Me.Pb7.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb7.Tag = "7"
        'Pb6
        Me.Pb6.BackColor = System.Drawing.Color.Lime
        Me.Pb6.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb6, "Pb6")
        Me.Pb6.Name = "Pb6"
        Me.Pb6.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb6.Tag = "6"
        'Pb5
        Me.Pb5.BackColor = System.Drawing.Color.Lime
        Me.Pb5.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb5, "Pb5")
        Me.Pb5.Name = "Pb5"
        Me.Pb5.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb5.Tag = "5"
        'Pb4
        Me.Pb4.BackColor = System.Drawing.Color.Lime
        Me.Pb4.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb4, "Pb4")
        Me.Pb4.Name = "Pb4"
        Me.Pb4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb4.Tag = "4"
        'Pb3
        Me.Pb3.BackColor = System.Drawing.Color.Lime
        Me.Pb3.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb3, "Pb3")
        Me.Pb3.Name = "Pb3"
        Me.Pb3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb3.Tag = "3"
        'Pb2
        Me.Pb2.BackColor = System.Drawing.Color.Lime
        Me.Pb2.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb2, "Pb2")
        Me.Pb2.Name = "Pb2"
        Me.Pb2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb2.Tag = "2"
        'Pb1
        Me.Pb1.BackColor = System.Drawing.Color.Lime
        Me.Pb1.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb1, "Pb1")
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb1.Tag = "1"
        'Pb0
        Me.Pb0.BackColor = System.Drawing.Color.Lime
        Me.Pb0.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Pb0, "Pb0")
        Me.Pb0.Name = "Pb0"
        Me.Pb0.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Pb0.Tag = "0"
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        'ToolStripMenuItem1
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        'ToolStripMenuItem2
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        'lblLap1
        resources.ApplyResources(Me.lblLap1, "lblLap1")
        Me.lblLap1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLap1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLap1.ContextMenuStrip = Me.CntMenu2
        Me.lblLap1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLap1.Name = "lblLap1"
        Me.lblLap1.Tag = "1"
        Me.lblLap1.UseCompatibleTextRendering = True
        'lblLap2
        resources.ApplyResources(Me.lblLap2, "lblLap2")
        Me.lblLap2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLap2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLap2.ContextMenuStrip = Me.CntMenu2
        Me.lblLap2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLap2.Name = "lblLap2"
        Me.lblLap2.Tag = "2"
        Me.lblLap2.UseCompatibleTextRendering = True
        'lblLap3
        resources.ApplyResources(Me.lblLap3, "lblLap3")
        Me.lblLap3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLap3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLap3.ContextMenuStrip = Me.CntMenu2
        Me.lblLap3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLap3.Name = "lblLap3"
        Me.lblLap3.Tag = "3"
        Me.lblLap3.UseCompatibleTextRendering = True
        'lblLap4
        resources.ApplyResources(Me.lblLap4, "lblLap4")
        Me.lblLap4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLap4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLap4.ContextMenuStrip = Me.CntMenu2
        Me.lblLap4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLap4.Name = "lblLap4"
        Me.lblLap4.Tag = "4"
        Me.lblLap4.UseCompatibleTextRendering = True
        'lblLap5
        resources.ApplyResources(Me.lblLap5, "lblLap5")
        Me.lblLap5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLap5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLap5.ContextMenuStrip = Me.CntMenu2
        Me.lblLap5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLap5.Name = "lblLap5"
        Me.lblLap5.Tag = "5"
        Me.lblLap5.UseCompatibleTextRendering = True
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Orange
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        'lbl_MH0
        resources.ApplyResources(Me.lbl_MH0, "lbl_MH0")
        Me.lbl_MH0.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH0.Name = "lbl_MH0"
        Me.lbl_MH0.Tag = "0"
        'lbl_MH1
        resources.ApplyResources(Me.lbl_MH1, "lbl_MH1")
        Me.lbl_MH1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH1.Name = "lbl_MH1"
        Me.lbl_MH1.Tag = "1"
        'lbl_MH2
        resources.ApplyResources(Me.lbl_MH2, "lbl_MH2")
        Me.lbl_MH2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH2.Name = "lbl_MH2"
        Me.lbl_MH2.Tag = "2"
        'lbl_MH3
        resources.ApplyResources(Me.lbl_MH3, "lbl_MH3")
        Me.lbl_MH3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH3.Name = "lbl_MH3"
        Me.lbl_MH3.Tag = "3"
        'lbl_MH4
        resources.ApplyResources(Me.lbl_MH4, "lbl_MH4")
        Me.lbl_MH4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH4.Name = "lbl_MH4"
        Me.lbl_MH4.Tag = "4"
        'lbl_MH5
        resources.ApplyResources(Me.lbl_MH5, "lbl_MH5")
        Me.lbl_MH5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH5.Name = "lbl_MH5"
        Me.lbl_MH5.Tag = "5"
        'lbl_MH6
        resources.ApplyResources(Me.lbl_MH6, "lbl_MH6")
        Me.lbl_MH6.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH6.Name = "lbl_MH6"
        Me.lbl_MH6.Tag = "6"
        'lbl_MH7
        resources.ApplyResources(Me.lbl_MH7, "lbl_MH7")
        Me.lbl_MH7.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH7.Name = "lbl_MH7"
        Me.lbl_MH7.Tag = "7"
        'lbl_MH8
        resources.ApplyResources(Me.lbl_MH8, "lbl_MH8")
        Me.lbl_MH8.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH8.Name = "lbl_MH8"
        Me.lbl_MH8.Tag = "8"
        'lbl_MH9
        resources.ApplyResources(Me.lbl_MH9, "lbl_MH9")
        Me.lbl_MH9.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH9.Name = "lbl_MH9"
        Me.lbl_MH9.Tag = "9"
        'lbl_MH10
        resources.ApplyResources(Me.lbl_MH10, "lbl_MH10")
        Me.lbl_MH10.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH10.Name = "lbl_MH10"
        Me.lbl_MH10.Tag = "10"
        'lbl_MH11
        resources.ApplyResources(Me.lbl_MH11, "lbl_MH11")
        Me.lbl_MH11.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH11.Name = "lbl_MH11"
        Me.lbl_MH11.Tag = "11"
        'lbl_MH12
        resources.ApplyResources(Me.lbl_MH12, "lbl_MH12")
        Me.lbl_MH12.BackColor = System.Drawing.Color.Transparent
        Me.lbl_MH12.Name = "lbl_MH12"
        Me.lbl_MH12.Tag = "12"
        'lbllap0
        resources.ApplyResources(Me.lbllap0, "lbllap0")
        Me.lbllap0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbllap0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbllap0.ContextMenuStrip = Me.CntMenu2
        Me.lbllap0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbllap0.Name = "lbllap0"
        Me.lbllap0.Tag = "0"
        Me.lbllap0.UseCompatibleTextRendering = True
        'Gomb_ContextMenu
        Me.Gomb_ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.A_Gomb_Átnevezése, Me.ToolStripSeparator1, Me.A_Gomb_sorrend, Me.mnuMásol, Me.ToolStripSeparator2, Me.A_Gomb_Törlése, Me.Az_összes_törlése, Me.ToolStripSeparator5, Me.mnuMappa, Me.ToolStripSeparator7, Me.mnuCD_Open, Me.mnuCD_Close})
        Me.Gomb_ContextMenu.Name = "Gomb_ContextMenu"
        resources.ApplyResources(Me.Gomb_ContextMenu, "Gomb_ContextMenu")
        'A_Gomb_Átnevezése
        resources.ApplyResources(Me.A_Gomb_Átnevezése, "A_Gomb_Átnevezése")
        Me.A_Gomb_Átnevezése.Name = "A_Gomb_Átnevezése"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        'A_Gomb_sorrend
        resources.ApplyResources(Me.A_Gomb_sorrend, "A_Gomb_sorrend")
        Me.A_Gomb_sorrend.Name = "A_Gomb_sorrend"
        'mnuMásol
        resources.ApplyResources(Me.mnuMásol, "mnuMásol")
        Me.mnuMásol.Name = "mnuMásol"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        'A_Gomb_Törlése
        resources.ApplyResources(Me.A_Gomb_Törlése, "A_Gomb_Törlése")
        Me.A_Gomb_Törlése.Name = "A_Gomb_Törlése"
        'Az_összes_törlése
        resources.ApplyResources(Me.Az_összes_törlése, "Az_összes_törlése")
        Me.Az_összes_törlése.Name = "Az_összes_törlése"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        'mnuMappa
        resources.ApplyResources(Me.mnuMappa, "mnuMappa")
        Me.mnuMappa.Name = "mnuMappa"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        'mnuCD_Open
        resources.ApplyResources(Me.mnuCD_Open, "mnuCD_Open")
        Me.mnuCD_Open.Name = "mnuCD_Open"
        'mnuCD_Close
        resources.ApplyResources(Me.mnuCD_Close, "mnuCD_Close")
        Me.mnuCD_Close.Name = "mnuCD_Close"
        'FormMenu
        Me.FormMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOffice, Me.ToolStripSeparator4, Me.mnuSetup, Me.ToolStripSeparator8, Me.mnuHelp, Me.ToolStripSeparator6, Me.mnuTálcára, Me.ToolStripSeparator3, Me.mnuKilépés})
        Me.FormMenu.Name = "FormMenu"
        resources.ApplyResources(Me.FormMenu, "FormMenu")
        'mnuOffice
        resources.ApplyResources(Me.mnuOffice, "mnuOffice")
        Me.mnuOffice.Name = "mnuOffice"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        'mnuSetup
        resources.ApplyResources(Me.mnuSetup, "mnuSetup")
        Me.mnuSetup.Name = "mnuSetup"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        'mnuHelp
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        Me.mnuHelp.Name = "mnuHelp"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        'mnuTálcára
        resources.ApplyResources(Me.mnuTálcára, "mnuTálcára")
        Me.mnuTálcára.Name = "mnuTálcára"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        'mnuKilépés
        resources.ApplyResources(Me.mnuKilépés, "mnuKilépés")
        Me.mnuKilépés.Name = "mnuKilépés"
        'lblÓra
        resources.ApplyResources(Me.lblÓra, "lblÓra")
        Me.lblÓra.BackColor = System.Drawing.Color.Transparent
        Me.lblÓra.Name = "lblÓra"
        'lblNévnapok
        Me.lblNévnapok.BackColor = System.Drawing.Color.Transparent
        Me.lblNévnapok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.lblNévnapok, "lblNévnapok")
        Me.lblNévnapok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNévnapok.Name = "lblNévnapok"
        Me.lblNévnapok.UseCompatibleTextRendering = True
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        'lblJelző
        Me.lblJelző.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.lblJelző, "lblJelző")
        Me.lblJelző.Name = "lblJelző"
        'lblNap
        Me.lblNap.BackColor = System.Drawing.Color.Transparent
        Me.lblNap.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.lblNap, "lblNap")
        Me.lblNap.Name = "lblNap"
        'lblBrowser
        Me.lblBrowser.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblBrowser, "lblBrowser")
        Me.lblBrowser.Name = "lblBrowser"
        'NotifyIcon1
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        'ColorDialog1
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        Me.ColorDialog1.ShowHelp = True
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'Timer2
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 10000
        'Timer3
        Me.Timer3.Interval = 2000
        'pb_Vicc
        Me.pb_Vicc.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pb_Vicc, "pb_Vicc")
        Me.pb_Vicc.Name = "pb_Vicc"
        Me.pb_Vicc.TabStop = False
        'pbÜnnep
        Me.pbÜnnep.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbÜnnep, "pbÜnnep")
        Me.pbÜnnep.Name = "pbÜnnep"
        Me.pbÜnnep.TabStop = False
        'Kép7
        Me.Kép7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép7, "Kép7")
        Me.Kép7.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép7.Name = "Kép7"
        Me.Kép7.TabStop = False
        Me.Kép7.Tag = "7"
        'Kép6
        Me.Kép6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép6, "Kép6")
        Me.Kép6.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép6.Name = "Kép6"
        Me.Kép6.TabStop = False
        Me.Kép6.Tag = "6"
        'Kép5
        Me.Kép5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép5, "Kép5")
        Me.Kép5.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép5.Name = "Kép5"
        Me.Kép5.TabStop = False
        Me.Kép5.Tag = "5"
        'Kép4
        Me.Kép4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép4, "Kép4")
        Me.Kép4.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép4.Name = "Kép4"
        Me.Kép4.TabStop = False
        Me.Kép4.Tag = "4"
        'Kép3
        Me.Kép3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép3, "Kép3")
        Me.Kép3.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép3.Name = "Kép3"
        Me.Kép3.TabStop = False
        Me.Kép3.Tag = "3"
        'Kép2
        Me.Kép2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép2, "Kép2")
        Me.Kép2.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép2.Name = "Kép2"
        Me.Kép2.TabStop = False
        Me.Kép2.Tag = "2"
        'Kép1
        Me.Kép1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép1, "Kép1")
        Me.Kép1.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép1.Name = "Kép1"
        Me.Kép1.TabStop = False
        Me.Kép1.Tag = "1"
        'Kép0
        Me.Kép0.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép0, "Kép0")
        Me.Kép0.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép0.Name = "Kép0"
        Me.Kép0.TabStop = False
        Me.Kép0.Tag = "0"
        'Kép38
        Me.Kép38.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép38, "Kép38")
        Me.Kép38.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép38.Name = "Kép38"
        Me.Kép38.TabStop = False
        Me.Kép38.Tag = "38"
        'PictureBox2
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        'Kép37
        Me.Kép37.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép37, "Kép37")
        Me.Kép37.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép37.Name = "Kép37"
        Me.Kép37.TabStop = False
        Me.Kép37.Tag = "37"
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        'Kép36
        Me.Kép36.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép36, "Kép36")
        Me.Kép36.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép36.Name = "Kép36"
        Me.Kép36.TabStop = False
        Me.Kép36.Tag = "36"
        'Kép35
        Me.Kép35.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép35, "Kép35")
        Me.Kép35.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép35.Name = "Kép35"
        Me.Kép35.TabStop = False
        Me.Kép35.Tag = "35"
        'Kép34
        Me.Kép34.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép34, "Kép34")
        Me.Kép34.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép34.Name = "Kép34"
        Me.Kép34.TabStop = False
        Me.Kép34.Tag = "34"
        'Kép33
        Me.Kép33.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép33, "Kép33")
        Me.Kép33.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép33.Name = "Kép33"
        Me.Kép33.TabStop = False
        Me.Kép33.Tag = "33"
        'Kép32
        Me.Kép32.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép32, "Kép32")
        Me.Kép32.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép32.Name = "Kép32"
        Me.Kép32.TabStop = False
        Me.Kép32.Tag = "32"
        'Kép31
        Me.Kép31.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép31, "Kép31")
        Me.Kép31.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép31.Name = "Kép31"
        Me.Kép31.TabStop = False
        Me.Kép31.Tag = "31"
        'Kép30
        Me.Kép30.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép30, "Kép30")
        Me.Kép30.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép30.Name = "Kép30"
        Me.Kép30.TabStop = False
        Me.Kép30.Tag = "30"
        'Kép29
        Me.Kép29.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép29, "Kép29")
        Me.Kép29.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép29.Name = "Kép29"
        Me.Kép29.TabStop = False
        Me.Kép29.Tag = "29"
        'Kép28
        Me.Kép28.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép28, "Kép28")
        Me.Kép28.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép28.Name = "Kép28"
        Me.Kép28.TabStop = False
        Me.Kép28.Tag = "28"
        'Kép27
        Me.Kép27.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép27, "Kép27")
        Me.Kép27.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép27.Name = "Kép27"
        Me.Kép27.TabStop = False
        Me.Kép27.Tag = "27"
        'Kép26
        Me.Kép26.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép26, "Kép26")
        Me.Kép26.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép26.Name = "Kép26"
        Me.Kép26.TabStop = False
        Me.Kép26.Tag = "26"
        'Kép25
        Me.Kép25.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép25, "Kép25")
        Me.Kép25.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép25.Name = "Kép25"
        Me.Kép25.TabStop = False
        Me.Kép25.Tag = "25"
        'Kép24
        Me.Kép24.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép24, "Kép24")
        Me.Kép24.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép24.Name = "Kép24"
        Me.Kép24.TabStop = False
        Me.Kép24.Tag = "24"
        'Kép23
        Me.Kép23.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép23, "Kép23")
        Me.Kép23.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép23.Name = "Kép23"
        Me.Kép23.TabStop = False
        Me.Kép23.Tag = "23"
        'Kép22
        Me.Kép22.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép22, "Kép22")
        Me.Kép22.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép22.Name = "Kép22"
        Me.Kép22.TabStop = False
        Me.Kép22.Tag = "22"
        'Kép21
        Me.Kép21.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép21, "Kép21")
        Me.Kép21.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép21.Name = "Kép21"
        Me.Kép21.TabStop = False
        Me.Kép21.Tag = "21"
        'Kép20
        Me.Kép20.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép20, "Kép20")
        Me.Kép20.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép20.Name = "Kép20"
        Me.Kép20.TabStop = False
        Me.Kép20.Tag = "20"
        'Kép19
        Me.Kép19.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép19, "Kép19")
        Me.Kép19.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép19.Name = "Kép19"
        Me.Kép19.TabStop = False
        Me.Kép19.Tag = "19"
        'Kép18
        Me.Kép18.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép18, "Kép18")
        Me.Kép18.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép18.Name = "Kép18"
        Me.Kép18.TabStop = False
        Me.Kép18.Tag = "18"
        'Kép17
        Me.Kép17.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép17, "Kép17")
        Me.Kép17.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép17.Name = "Kép17"
        Me.Kép17.TabStop = False
        Me.Kép17.Tag = "17"
        'Kép16
        Me.Kép16.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép16, "Kép16")
        Me.Kép16.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép16.Name = "Kép16"
        Me.Kép16.TabStop = False
        Me.Kép16.Tag = "16"
        'Kép15
        Me.Kép15.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép15, "Kép15")
        Me.Kép15.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép15.Name = "Kép15"
        Me.Kép15.TabStop = False
        Me.Kép15.Tag = "15"
        'Kép14
        Me.Kép14.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép14, "Kép14")
        Me.Kép14.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép14.Name = "Kép14"
        Me.Kép14.TabStop = False
        Me.Kép14.Tag = "14"
        'Kép13
        Me.Kép13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép13, "Kép13")
        Me.Kép13.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép13.Name = "Kép13"
        Me.Kép13.TabStop = False
        Me.Kép13.Tag = "13"
        'Kép12
        Me.Kép12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép12, "Kép12")
        Me.Kép12.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép12.Name = "Kép12"
        Me.Kép12.TabStop = False
        Me.Kép12.Tag = "12"
        'Kép11
        Me.Kép11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép11, "Kép11")
        Me.Kép11.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép11.Name = "Kép11"
        Me.Kép11.TabStop = False
        Me.Kép11.Tag = "11"
        'Kép10
        Me.Kép10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép10, "Kép10")
        Me.Kép10.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép10.Name = "Kép10"
        Me.Kép10.TabStop = False
        Me.Kép10.Tag = "10"
        'Kép9
        Me.Kép9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép9, "Kép9")
        Me.Kép9.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép9.Name = "Kép9"
        Me.Kép9.TabStop = False
        Me.Kép9.Tag = "9"
        'Kép8
        Me.Kép8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Kép8, "Kép8")
        Me.Kép8.ContextMenuStrip = Me.Gomb_ContextMenu
        Me.Kép8.Name = "Kép8"
        Me.Kép8.TabStop = False
        Me.Kép8.Tag = "8"
        'Pult
        Me.AllowDrop = True
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.Controls.Add(Me.pb_Vicc)
        Me.Controls.Add(Me.pbÜnnep)
        Me.Controls.Add(Me.lblNévnapok)
        Me.Controls.Add(Me.lblNap)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lblJelző)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblÓra)
        Me.Controls.Add(Me.lblBrowser)
        Me.Controls.Add(Me.lbl_MH12)
        Me.Controls.Add(Me.imgÚjra)
        Me.Controls.Add(Me.lbl_MH11)
        Me.Controls.Add(Me.lbllap0)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lbl_MH10)
        Me.Controls.Add(Me.lbl_MH9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_MH8)
        Me.Controls.Add(Me.imgKilép)
        Me.Controls.Add(Me.lbl_MH7)
        Me.Controls.Add(Me.Home)
        Me.Controls.Add(Me.lbl_MH6)
        Me.Controls.Add(Me.lbl_MH5)
        Me.Controls.Add(Me.lbl_MH4)
        Me.Controls.Add(Me.lbl_MH3)
        Me.Controls.Add(Me.lbl_MH2)
        Me.Controls.Add(Me.lbl_MH1)
        Me.Controls.Add(Me.Kép7)
        Me.Controls.Add(Me.Kép6)
        Me.Controls.Add(Me.Kép5)
        Me.Controls.Add(Me.Kép4)
        Me.Controls.Add(Me.Kép3)
        Me.Controls.Add(Me.Kép2)
        Me.Controls.Add(Me.Kép1)
        Me.Controls.Add(Me.Kép0)
        Me.Controls.Add(Me.lbl_MH0)
        Me.Controls.Add(Me.Kép38)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Kép37)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblLap5)
        Me.Controls.Add(Me.Kép36)
        Me.Controls.Add(Me.Kép35)
        Me.Controls.Add(Me.lblLap2)
        Me.Controls.Add(Me.lblLap3)
        Me.Controls.Add(Me.Kép34)
        Me.Controls.Add(Me.Kép33)
        Me.Controls.Add(Me.Kép32)
        Me.Controls.Add(Me.ConnectedStatusLabel)
        Me.Controls.Add(Me.Kép31)
        Me.Controls.Add(Me.lblLap1)
        Me.Controls.Add(Me.Kép30)
        Me.Controls.Add(Me.Kép29)
        Me.Controls.Add(Me.Kép28)
        Me.Controls.Add(Me.Kép27)
        Me.Controls.Add(Me.lblLap4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Kép26)
        Me.Controls.Add(Me.Kép25)
        Me.Controls.Add(Me.Kép24)
        Me.Controls.Add(Me.Kép23)
        Me.Controls.Add(Me.Kép22)
        Me.Controls.Add(Me.Kép21)
        Me.Controls.Add(Me.Kép20)
        Me.Controls.Add(Me.Kép19)
        Me.Controls.Add(Me.Kép18)
        Me.Controls.Add(Me.Kép17)
        Me.Controls.Add(Me.Kép16)
        Me.Controls.Add(Me.Kép15)
        Me.Controls.Add(Me.Kép14)
        Me.Controls.Add(Me.Kép13)
        Me.Controls.Add(Me.Kép12)
        Me.Controls.Add(Me.Kép11)
        Me.Controls.Add(Me.Kép10)
        Me.Controls.Add(Me.Kép9)
        Me.Controls.Add(Me.Kép8)
        Me.Controls.Add(Me.Pb12)
        Me.Controls.Add(Me.Pb11)
        Me.Controls.Add(Me.Pb10)
        Me.Controls.Add(Me.Pb9)
        Me.Controls.Add(Me.Pb8)
        Me.Controls.Add(Me.Pb7)
        Me.Controls.Add(Me.Pb6)
        Me.Controls.Add(Me.Pb5)
        Me.Controls.Add(Me.Pb4)
        Me.Controls.Add(Me.Pb3)
        Me.Controls.Add(Me.Pb2)
        Me.Controls.Add(Me.Pb1)
        Me.Controls.Add(Me.Pb0)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Pult"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgÚjra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgKilép, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Home, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectedStatusLabel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CntMenu2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Gomb_ContextMenu.ResumeLayout(False)
        Me.FormMenu.ResumeLayout(False)
        CType(Me.pb_Vicc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbÜnnep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kép8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
