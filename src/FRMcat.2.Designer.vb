Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCAT))
        LblShift = New Label()
        LblWidthSub = New Label()
        LblShiftSub = New Label()
        LblAnt = New Label()
        LblAntSub = New Label()
        LblRF = New Label()
        LblRFSub = New Label()
        LblIpo = New Label()
        LblIpoSub = New Label()
        LblAgc = New Label()
        LblAgcSub = New Label()
        FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Timer4 = New Timer(components)
        FileSystemWatcher2 = New System.IO.FileSystemWatcher()
        Timer5 = New Timer(components)
        Timer6 = New Timer(components)
        Label219 = New Label()
        Button170 = New Button()
        Button171 = New Button()
        LblClarRxMain = New Label()
        LblClarRxSub = New Label()
        Label246 = New Label()
        Label247 = New Label()
        Button174 = New Button()
        Label248 = New Label()
        ChkSplit = New CheckBox()
        Label250 = New Label()
        RadioButton10 = New RadioButton()
        Label271 = New Label()
        Timer7 = New Timer(components)
        Label282 = New Label()
        Label283 = New Label()
        Label222 = New Label()
        Timer8 = New Timer(components)
        Label286 = New Label()
        SerialPort4 = New IO.Ports.SerialPort(components)
        ToolTip2 = New ToolTip(components)
        MenuStrip1.SuspendLayout()
        TabControl1.SuspendLayout()
        TabPage5.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        TabPage6.SuspendLayout()
        CType(PictureBox6, ComponentModel.ISupportInitialize).BeginInit()
        TabPage2.SuspendLayout()
        TabPage4.SuspendLayout()
        GbAPF.SuspendLayout()
        TabPage8.SuspendLayout()
        GbAntBCL.SuspendLayout()
        GbMainSubTX.SuspendLayout()
        GbAnt4.SuspendLayout()
        GbAnt6.SuspendLayout()
        GbAnt10.SuspendLayout()
        GbAnt12.SuspendLayout()
        GbAnt15.SuspendLayout()
        GbAnt17.SuspendLayout()
        GbAnt20.SuspendLayout()
        GbAnt30.SuspendLayout()
        GbAnt40.SuspendLayout()
        GbAnt60.SuspendLayout()
        GbAnt160.SuspendLayout()
        GbAnt80.SuspendLayout()
        Panel1.SuspendLayout()
        TabPage13.SuspendLayout()
        CType(NudRepeatF12, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF11, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF10, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF9, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF8, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF7, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF6, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF5, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF4, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF3, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF2, ComponentModel.ISupportInitialize).BeginInit()
        CType(NudRepeatF1, ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtBeepMs, ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtBeepHz, ComponentModel.ISupportInitialize).BeginInit()
        TabPage12.SuspendLayout()
        TabPage10.SuspendLayout()
        GroupBox3.SuspendLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox5, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox3, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox4, ComponentModel.ISupportInitialize).BeginInit()
        TabPage11.SuspendLayout()
        TabPage9.SuspendLayout()
        GroupBox2.SuspendLayout()
        GroupBox1.SuspendLayout()
        TabPage7.SuspendLayout()
        TabPage3.SuspendLayout()
        TabPage1.SuspendLayout()
        CType(FileSystemWatcher1, ComponentModel.ISupportInitialize).BeginInit()
        CType(FileSystemWatcher2, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' SerialPort1
        ' 
        SerialPort1.BaudRate = 38400
        SerialPort1.PortName = "COM5"
        ' 
        ' CmbPort
        ' 
        CmbPort.BackColor = SystemColors.InactiveCaption
        CmbPort.DropDownStyle = ComboBoxStyle.DropDownList
        CmbPort.FormattingEnabled = True
        CmbPort.Location = New Point(13, 41)
        CmbPort.Name = "CmbPort"
        CmbPort.Size = New Size(61, 21)
        CmbPort.TabIndex = 8
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.Items.AddRange(New ToolStripItem() {InfoToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(839, 24)
        MenuStrip1.TabIndex = 18
        MenuStrip1.Text = "MenuStrip1"
        ' 
        ' InfoToolStripMenuItem
        ' 
        InfoToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Wlog2000newsToolStripMenuItem, ToolStripMenuItem2, ToolStripSeparator4, FTdx101NewsToolStripMenuItem, HistoryToolStripMenuItem, ToolStripMenuItem1, AppForumToolStripMenuItem, ToolStripSeparator6, ToolStripMenuItem4, ToolStripMenuItem3, ToolStripSeparator3, RESETVIEWX1ToolStripMenuItem, ToolStripMenuItemZoomMode, ToolStripSeparator5, UpdateToolStripMenuItem, ToolStripSeparator1, RegisterToolStripMenuItem, ToolStripSeparator2, AboutToolStripMenuItem})
        InfoToolStripMenuItem.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        InfoToolStripMenuItem.Size = New Size(54, 20)
        InfoToolStripMenuItem.Text = "MENU"
        ' 
        ' Wlog2000newsToolStripMenuItem
        ' 
        Wlog2000newsToolStripMenuItem.Name = "Wlog2000newsToolStripMenuItem"
        Wlog2000newsToolStripMenuItem.Size = New Size(219, 22)
        Wlog2000newsToolStripMenuItem.Text = "Wlog2000 NEWS"
        ' 
        ' ToolStripMenuItem2
        ' 
        ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        ToolStripMenuItem2.Size = New Size(219, 22)
        ToolStripMenuItem2.Text = "NEW DxClusterClick"
        ' 
        ' ToolStripSeparator4
        ' 
        ToolStripSeparator4.Name = "ToolStripSeparator4"
        ToolStripSeparator4.Size = New Size(216, 6)
        ' 
        ' FTdx101NewsToolStripMenuItem
        ' 
        FTdx101NewsToolStripMenuItem.Name = "FTdx101NewsToolStripMenuItem"
        FTdx101NewsToolStripMenuItem.Size = New Size(219, 22)
        FTdx101NewsToolStripMenuItem.Text = "FTdx CAT HOME"
        ' 
        ' HistoryToolStripMenuItem
        ' 
        HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        HistoryToolStripMenuItem.Size = New Size(219, 22)
        HistoryToolStripMenuItem.Text = "History && news"
        ' 
        ' ToolStripMenuItem1
        ' 
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New Size(219, 22)
        ToolStripMenuItem1.Text = "F.A.Q"
        ' 
        ' AppForumToolStripMenuItem
        ' 
        AppForumToolStripMenuItem.Name = "AppForumToolStripMenuItem"
        AppForumToolStripMenuItem.Size = New Size(219, 22)
        AppForumToolStripMenuItem.Text = "App FORUM"
        ' 
        ' ToolStripSeparator6
        ' 
        ToolStripSeparator6.Name = "ToolStripSeparator6"
        ToolStripSeparator6.Size = New Size(216, 6)
        ' 
        ' ToolStripMenuItem4
        ' 
        ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        ToolStripMenuItem4.Size = New Size(219, 22)
        ToolStripMenuItem4.Text = "Online MANUAL (EN-PDF)"
        ' 
        ' ToolStripMenuItem3
        ' 
        ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        ToolStripMenuItem3.Size = New Size(219, 22)
        ToolStripMenuItem3.Text = "Online MANUALE (IT-PDF)"
        ' 
        ' ToolStripSeparator3
        ' 
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New Size(216, 6)
        ' 
        ' RESETVIEWX1ToolStripMenuItem
        ' 
        RESETVIEWX1ToolStripMenuItem.Name = "RESETVIEWX1ToolStripMenuItem"
        RESETVIEWX1ToolStripMenuItem.Size = New Size(219, 22)
        RESETVIEWX1ToolStripMenuItem.Text = "RESET VIEW x1"
        ' 
        ' ToolStripMenuItemZoomMode
        ' 
        ToolStripMenuItemZoomMode.Checked = True
        ToolStripMenuItemZoomMode.CheckState = CheckState.Checked
        ToolStripMenuItemZoomMode.Name = "ToolStripMenuItemZoomMode"
        ToolStripMenuItemZoomMode.Size = New Size(219, 22)
        ToolStripMenuItemZoomMode.Text = "ZOOM Proportional"
        ' 
        ' ToolStripSeparator5
        ' 
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        ToolStripSeparator5.Size = New Size(216, 6)
        ' 
        ' UpdateToolStripMenuItem
        ' 
        UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        UpdateToolStripMenuItem.Size = New Size(219, 22)
        UpdateToolStripMenuItem.Text = "Check for UPDATE"
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New Size(216, 6)
        ' 
        ' RegisterToolStripMenuItem
        ' 
        RegisterToolStripMenuItem.ForeColor = Color.Red
        RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        RegisterToolStripMenuItem.Size = New Size(219, 22)
        RegisterToolStripMenuItem.Text = "REGISTER"
        ' 
        ' ToolStripSeparator2
        ' 
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New Size(216, 6)
        ' 
        ' AboutToolStripMenuItem
        ' 
        AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        AboutToolStripMenuItem.Size = New Size(219, 22)
        AboutToolStripMenuItem.Text = "About"
        ' 
        ' ChkOnTop
        ' 
        ChkOnTop.AutoSize = True
        ChkOnTop.ForeColor = Color.DarkGray
        ChkOnTop.Location = New Point(5, 313)
        ChkOnTop.Name = "ChkOnTop"
        ChkOnTop.Size = New Size(92, 17)
        ChkOnTop.TabIndex = 34
        ChkOnTop.Text = "AlwaysOnTop"
        ChkOnTop.UseVisualStyleBackColor = True
        ' 
        ' RichTextBox1
        ' 
        RichTextBox1.Location = New Point(294, 3)
        RichTextBox1.Name = "RichTextBox1"
        RichTextBox1.ScrollBars = RichTextBoxScrollBars.ForcedVertical
        RichTextBox1.Size = New Size(202, 210)
        RichTextBox1.TabIndex = 38
        RichTextBox1.Text = ""
        ' 
        ' LblQrgA
        ' 
        LblQrgA.BackColor = Color.Black
        LblQrgA.BorderStyle = BorderStyle.Fixed3D
        LblQrgA.Font = New Font("Microsoft Sans Serif", 23.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblQrgA.ForeColor = Color.Aqua
        LblQrgA.ImageAlign = ContentAlignment.TopRight
        LblQrgA.Location = New Point(19, 66)
        LblQrgA.Name = "LblQrgA"
        LblQrgA.Size = New Size(241, 58)
        LblQrgA.TabIndex = 45
        LblQrgA.Text = "A:  ---------------"
        LblQrgA.TextAlign = ContentAlignment.TopRight
        ' 
        ' Timer1
        ' 
        Timer1.Interval = 400
        ' 
        ' PB1
        ' 
        PB1.BackColor = Color.Black
        PB1.ForeColor = Color.Blue
        PB1.Location = New Point(19, 148)
        PB1.Name = "PB1"
        PB1.Size = New Size(80, 10)
        PB1.Style = ProgressBarStyle.Continuous
        PB1.TabIndex = 61
        ' 
        ' PB2
        ' 
        PB2.BackColor = Color.Black
        PB2.ForeColor = Color.Blue
        PB2.Location = New Point(152, 148)
        PB2.Name = "PB2"
        PB2.Size = New Size(80, 10)
        PB2.Style = ProgressBarStyle.Continuous
        PB2.TabIndex = 62
        ' 
        ' LblModeMain
        ' 
        LblModeMain.BackColor = Color.Black
        LblModeMain.BorderStyle = BorderStyle.Fixed3D
        LblModeMain.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblModeMain.ForeColor = Color.Aqua
        LblModeMain.Location = New Point(263, 66)
        LblModeMain.Name = "LblModeMain"
        LblModeMain.Size = New Size(65, 27)
        LblModeMain.TabIndex = 63
        LblModeMain.Text = "MAIN"
        LblModeMain.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LblQrgB
        ' 
        LblQrgB.BackColor = Color.Black
        LblQrgB.BorderStyle = BorderStyle.Fixed3D
        LblQrgB.Font = New Font("Microsoft Sans Serif", 23.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblQrgB.ForeColor = Color.DarkGray
        LblQrgB.ImageAlign = ContentAlignment.TopRight
        LblQrgB.Location = New Point(19, 193)
        LblQrgB.Name = "LblQrgB"
        LblQrgB.Size = New Size(241, 58)
        LblQrgB.TabIndex = 64
        LblQrgB.Text = "B:  ---------------"
        LblQrgB.TextAlign = ContentAlignment.TopRight
        ' 
        ' Button2
        ' 
        Button2.BackColor = Color.DarkGray
        Button2.Location = New Point(6, 48)
        Button2.Name = "Button2"
        Button2.Size = New Size(89, 21)
        Button2.TabIndex = 65
        Button2.Text = "CW MEM"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button3
        ' 
        Button3.BackColor = Color.DarkGray
        Button3.ForeColor = SystemColors.ActiveCaptionText
        Button3.Location = New Point(6, 27)
        Button3.Name = "Button3"
        Button3.Size = New Size(89, 21)
        Button3.TabIndex = 66
        Button3.Text = "MENU EX"
        Button3.UseVisualStyleBackColor = False
        ' 
        ' TabControl1
        ' 
        TabControl1.Controls.Add(TabPage5)
        TabControl1.Controls.Add(TabPage6)
        TabControl1.Controls.Add(TabPage2)
        TabControl1.Controls.Add(TabPage4)
        TabControl1.Controls.Add(TabPage8)
        TabControl1.Controls.Add(TabPage13)
        TabControl1.Controls.Add(TabPage12)
        TabControl1.Controls.Add(TabPage10)
        TabControl1.Controls.Add(TabPage11)
        TabControl1.Controls.Add(TabPage9)
        TabControl1.Controls.Add(TabPage7)
        TabControl1.Controls.Add(TabPage3)
        TabControl1.Controls.Add(TabPage1)
        TabControl1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TabControl1.Location = New Point(331, 3)
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.ShowToolTips = True
        TabControl1.Size = New Size(507, 331)
        TabControl1.TabIndex = 67
        ' 
        ' TabPage5
        ' 
        TabPage5.BackColor = Color.Black
        TabPage5.Controls.Add(Button208)
        TabPage5.Controls.Add(TxtTunePower)
        TabPage5.Controls.Add(BtTUNE)
        TabPage5.Controls.Add(ChkSpacePTT)
        TabPage5.Controls.Add(Label291)
        TabPage5.Controls.Add(Label290)
        TabPage5.Controls.Add(RadioButtonRtsPTT)
        TabPage5.Controls.Add(RadioButtonDtrPTT)
        TabPage5.Controls.Add(Label289)
        TabPage5.Controls.Add(CmbPortPTT)
        TabPage5.Controls.Add(Label288)
        TabPage5.Controls.Add(TextBox16)
        TabPage5.Controls.Add(Label244)
        TabPage5.Controls.Add(Label239)
        TabPage5.Controls.Add(Label221)
        TabPage5.Controls.Add(TxtPollingMS)
        TabPage5.Controls.Add(ChkPolling)
        TabPage5.Controls.Add(Label217)
        TabPage5.Controls.Add(Label216)
        TabPage5.Controls.Add(Label215)
        TabPage5.Controls.Add(Label214)
        TabPage5.Controls.Add(Label213)
        TabPage5.Controls.Add(ChkAutostart)
        TabPage5.Controls.Add(Label212)
        TabPage5.Controls.Add(ChkCatFreq)
        TabPage5.Controls.Add(CbSWRpwr)
        TabPage5.Controls.Add(ChkRTS)
        TabPage5.Controls.Add(CmbCatFormat2)
        TabPage5.Controls.Add(CmbCatFormat1)
        TabPage5.Controls.Add(CmbPort3)
        TabPage5.Controls.Add(CmbParity3)
        TabPage5.Controls.Add(CmbStopBit3)
        TabPage5.Controls.Add(CmbDataBits3)
        TabPage5.Controls.Add(CmbBaud3)
        TabPage5.Controls.Add(Button145)
        TabPage5.Controls.Add(Label10)
        TabPage5.Controls.Add(CmbParity2)
        TabPage5.Controls.Add(CmbStopBit2)
        TabPage5.Controls.Add(CmbDataBits2)
        TabPage5.Controls.Add(LblDMP)
        TabPage5.Controls.Add(Label4)
        TabPage5.Controls.Add(CmbBaud2)
        TabPage5.Controls.Add(CmbBaud1)
        TabPage5.Controls.Add(Button50)
        TabPage5.Controls.Add(Label7)
        TabPage5.Controls.Add(PictureBox1)
        TabPage5.Controls.Add(Button6)
        TabPage5.Controls.Add(CmbPort2)
        TabPage5.Controls.Add(CmbPort)
        TabPage5.Controls.Add(Label3)
        TabPage5.Controls.Add(Label1)
        TabPage5.Controls.Add(CbSWR)
        TabPage5.Controls.Add(Label6)
        TabPage5.Controls.Add(Label287)
        TabPage5.Controls.Add(Label293)
        TabPage5.ForeColor = SystemColors.ControlText
        TabPage5.Location = New Point(4, 22)
        TabPage5.Name = "TabPage5"
        TabPage5.Padding = New Padding(3)
        TabPage5.Size = New Size(499, 305)
        TabPage5.TabIndex = 4
        TabPage5.Tag = ""
        TabPage5.Text = "CFG"
        TabPage5.ToolTipText = "GENERAL START RADIO CONFIG"
        ' 
        ' Button208
        ' 
        Button208.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Button208.ForeColor = Color.Black
        Button208.Location = New Point(88, 130)
        Button208.Name = "Button208"
        Button208.Size = New Size(54, 23)
        Button208.TabIndex = 508
        Button208.Text = "View x1"
        Button208.UseVisualStyleBackColor = False
        ' 
        ' TxtTunePower
        ' 
        TxtTunePower.Location = New Point(99, 280)
        TxtTunePower.Name = "TxtTunePower"
        TxtTunePower.Size = New Size(29, 20)
        TxtTunePower.TabIndex = 506
        TxtTunePower.Text = "000"
        TxtTunePower.TextAlign = HorizontalAlignment.Center
        ' 
        ' BtTUNE
        ' 
        BtTUNE.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtTUNE.Font = New Font("Microsoft Sans Serif", 6F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtTUNE.Location = New Point(59, 278)
        BtTUNE.Name = "BtTUNE"
        BtTUNE.Size = New Size(39, 24)
        BtTUNE.TabIndex = 505
        BtTUNE.Text = "TUNE"
        BtTUNE.UseVisualStyleBackColor = False
        ' 
        ' ChkSpacePTT
        ' 
        ChkSpacePTT.AutoSize = True
        ChkSpacePTT.ForeColor = Color.Azure
        ChkSpacePTT.Location = New Point(245, 166)
        ChkSpacePTT.Name = "ChkSpacePTT"
        ChkSpacePTT.Size = New Size(134, 17)
        ChkSpacePTT.TabIndex = 504
        ChkSpacePTT.Text = "<SPACE> PTT RX/TX"
        ToolTip2.SetToolTip(ChkSpacePTT, "Force SPACE to be used exclusively in-app for PTT only. " & vbCrLf & "Uncheck to restore normal use.")
        ChkSpacePTT.UseVisualStyleBackColor = True
        ' 
        ' Label291
        ' 
        Label291.BackColor = Color.Red
        Label291.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label291.ForeColor = Color.White
        Label291.Location = New Point(148, 188)
        Label291.Name = "Label291"
        Label291.Size = New Size(351, 1)
        Label291.TabIndex = 502
        ' 
        ' Label290
        ' 
        Label290.BackColor = Color.Red
        Label290.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label290.ForeColor = Color.White
        Label290.Location = New Point(146, 125)
        Label290.Name = "Label290"
        Label290.Size = New Size(1, 180)
        Label290.TabIndex = 501
        ' 
        ' RadioButtonRtsPTT
        ' 
        RadioButtonRtsPTT.AutoSize = True
        RadioButtonRtsPTT.ForeColor = Color.Azure
        RadioButtonRtsPTT.Location = New Point(385, 166)
        RadioButtonRtsPTT.Name = "RadioButtonRtsPTT"
        RadioButtonRtsPTT.Size = New Size(47, 17)
        RadioButtonRtsPTT.TabIndex = 500
        RadioButtonRtsPTT.TabStop = True
        RadioButtonRtsPTT.Text = "RTS"
        RadioButtonRtsPTT.UseVisualStyleBackColor = True
        ' 
        ' RadioButtonDtrPTT
        ' 
        RadioButtonDtrPTT.AutoSize = True
        RadioButtonDtrPTT.ForeColor = Color.Azure
        RadioButtonDtrPTT.Location = New Point(438, 166)
        RadioButtonDtrPTT.Name = "RadioButtonDtrPTT"
        RadioButtonDtrPTT.Size = New Size(48, 17)
        RadioButtonDtrPTT.TabIndex = 499
        RadioButtonDtrPTT.TabStop = True
        RadioButtonDtrPTT.Text = "DTR"
        RadioButtonDtrPTT.UseVisualStyleBackColor = True
        ' 
        ' Label289
        ' 
        Label289.AutoSize = True
        Label289.BackColor = Color.Black
        Label289.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label289.ForeColor = Color.Azure
        Label289.Location = New Point(TxTailMs, 143)
        Label289.Name = "Label289"
        Label289.Size = New Size(302, 13)
        Label289.TabIndex = 498
        Label289.Text = "Switch MAIN RX/TX PTT KEY via <CAT> or <COM>"
        Label289.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' CmbPortPTT
        ' 
        CmbPortPTT.BackColor = SystemColors.InactiveCaption
        CmbPortPTT.DropDownStyle = ComboBoxStyle.DropDownList
        CmbPortPTT.FormattingEnabled = True
        CmbPortPTT.Location = New Point(TxTailMs, 164)
        CmbPortPTT.Name = "CmbPortPTT"
        CmbPortPTT.Size = New Size(80, 21)
        CmbPortPTT.TabIndex = 497
        ' 
        ' Label288
        ' 
        Label288.AutoSize = True
        Label288.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label288.ForeColor = Color.LimeGreen
        Label288.Location = New Point(98, 5)
        Label288.Name = "Label288"
        Label288.Size = New Size(386, 13)
        Label288.TabIndex = 496
        Label288.Text = "AUTO-CHECKING FOR UPDATES ON SERVER... PLEASE WAIT..."
        Label288.Visible = False
        ' 
        ' TextBox16
        ' 
        TextBox16.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextBox16.Location = New Point(4, 257)
        TextBox16.Name = "TextBox16"
        TextBox16.Size = New Size(35, 18)
        TextBox16.TabIndex = 494
        TextBox16.Text = "38"
        TextBox16.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label244
        ' 
        Label244.BackColor = Color.Black
        Label244.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label244.ForeColor = Color.Lime
        Label244.Location = New Point(14, 87)
        Label244.Name = "Label244"
        Label244.Size = New Size(60, 36)
        Label244.TabIndex = 493
        Label244.Text = "START CAT " & vbCrLf & "WITH KEY ON/OFF"
        Label244.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label239
        ' 
        Label239.AutoSize = True
        Label239.BackColor = Color.Black
        Label239.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label239.ForeColor = Color.Azure
        Label239.Location = New Point(374, 25)
        Label239.Name = "Label239"
        Label239.Size = New Size(88, 13)
        Label239.TabIndex = 478
        Label239.Text = "EXT2 or EXT3"
        Label239.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label221
        ' 
        Label221.AutoSize = True
        Label221.BackColor = Color.Black
        Label221.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label221.ForeColor = SystemColors.ActiveCaption
        Label221.Location = New Point(42, 238)
        Label221.Name = "Label221"
        Label221.Size = New Size(78, 13)
        Label221.TabIndex = 477
        Label221.Text = "CAT Polling ms"
        Label221.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TxtPollingMS
        ' 
        TxtPollingMS.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtPollingMS.Location = New Point(4, 235)
        TxtPollingMS.Name = "TxtPollingMS"
        TxtPollingMS.Size = New Size(35, 18)
        TxtPollingMS.TabIndex = 476
        TxtPollingMS.Text = "400"
        TxtPollingMS.TextAlign = HorizontalAlignment.Center
        ' 
        ' ChkPolling
        ' 
        ChkPolling.AutoSize = True
        ChkPolling.ForeColor = SystemColors.ActiveCaption
        ChkPolling.Location = New Point(4, 216)
        ChkPolling.Name = "ChkPolling"
        ChkPolling.Size = New Size(124, 17)
        ChkPolling.TabIndex = 475
        ChkPolling.Text = "CAT polling ON/OFF"
        ChkPolling.UseVisualStyleBackColor = True
        ' 
        ' Label217
        ' 
        Label217.BackColor = Color.Red
        Label217.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label217.ForeColor = Color.White
        Label217.Location = New Point(330, 24)
        Label217.Name = "Label217"
        Label217.Size = New Size(1, 102)
        Label217.TabIndex = 474
        ' 
        ' Label216
        ' 
        Label216.BackColor = Color.Red
        Label216.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label216.ForeColor = Color.White
        Label216.Location = New Point(206, 24)
        Label216.Name = "Label216"
        Label216.Size = New Size(1, 102)
        Label216.TabIndex = 473
        ' 
        ' Label215
        ' 
        Label215.BackColor = Color.Red
        Label215.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label215.ForeColor = Color.White
        Label215.Location = New Point(6, 125)
        Label215.Name = "Label215"
        Label215.Size = New Size(325, 1)
        Label215.TabIndex = 472
        ' 
        ' Label214
        ' 
        Label214.BackColor = Color.Red
        Label214.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label214.ForeColor = Color.White
        Label214.Location = New Point(6, 24)
        Label214.Name = "Label214"
        Label214.Size = New Size(325, 1)
        Label214.TabIndex = 471
        ' 
        ' Label213
        ' 
        Label213.BackColor = Color.Red
        Label213.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label213.ForeColor = Color.White
        Label213.Location = New Point(6, 24)
        Label213.Name = "Label213"
        Label213.Size = New Size(1, 102)
        Label213.TabIndex = 470
        ' 
        ' ChkAutostart
        ' 
        ChkAutostart.AutoSize = True
        ChkAutostart.Checked = True
        ChkAutostart.CheckState = CheckState.Checked
        ChkAutostart.ForeColor = SystemColors.ActiveCaption
        ChkAutostart.Location = New Point(4, 199)
        ChkAutostart.Name = "ChkAutostart"
        ChkAutostart.Size = New Size(146, 17)
        ChkAutostart.TabIndex = 469
        ChkAutostart.Text = "Check Power OFF TEMP"
        ChkAutostart.UseVisualStyleBackColor = True
        ' 
        ' Label212
        ' 
        Label212.BackColor = Color.Red
        Label212.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label212.ForeColor = Color.White
        Label212.Location = New Point(81, 24)
        Label212.Name = "Label212"
        Label212.Size = New Size(1, 102)
        Label212.TabIndex = 468
        ' 
        ' ChkCatFreq
        ' 
        ChkCatFreq.AutoSize = True
        ChkCatFreq.Checked = True
        ChkCatFreq.CheckState = CheckState.Checked
        ChkCatFreq.ForeColor = SystemColors.ActiveCaption
        ChkCatFreq.Location = New Point(4, 182)
        ChkCatFreq.Name = "ChkCatFreq"
        ChkCatFreq.Size = New Size(100, 17)
        ChkCatFreq.TabIndex = 257
        ChkCatFreq.Text = "TX freq. to CAT"
        ChkCatFreq.UseVisualStyleBackColor = True
        ' 
        ' CbSWRpwr
        ' 
        CbSWRpwr.AutoSize = True
        CbSWRpwr.Checked = True
        CbSWRpwr.CheckState = CheckState.Checked
        CbSWRpwr.ForeColor = SystemColors.ActiveCaption
        CbSWRpwr.Location = New Point(4, 165)
        CbSWRpwr.Name = "CbSWRpwr"
        CbSWRpwr.Size = New Size(147, 17)
        CbSWRpwr.TabIndex = 256
        CbSWRpwr.Text = "SWR > OFF power/audio"
        CbSWRpwr.UseVisualStyleBackColor = True
        ' 
        ' ChkRTS
        ' 
        ChkRTS.AutoSize = True
        ChkRTS.ForeColor = SystemColors.ActiveCaption
        ChkRTS.Location = New Point(4, 131)
        ChkRTS.Name = "ChkRTS"
        ChkRTS.Size = New Size(72, 17)
        ChkRTS.TabIndex = 255
        ChkRTS.Text = "CAT RTS"
        ChkRTS.UseVisualStyleBackColor = True
        ' 
        ' CmbCatFormat2
        ' 
        CmbCatFormat2.BackColor = SystemColors.InactiveCaption
        CmbCatFormat2.DropDownStyle = ComboBoxStyle.DropDownList
        CmbCatFormat2.Enabled = False
        CmbCatFormat2.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbCatFormat2.FormattingEnabled = True
        CmbCatFormat2.Items.AddRange(New Object() {"YAESU"})
        CmbCatFormat2.Location = New Point(274, 101)
        CmbCatFormat2.Name = "CmbCatFormat2"
        CmbCatFormat2.Size = New Size(52, 20)
        CmbCatFormat2.TabIndex = 254
        CmbCatFormat2.Visible = False
        ' 
        ' CmbCatFormat1
        ' 
        CmbCatFormat1.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbCatFormat1.DropDownStyle = ComboBoxStyle.DropDownList
        CmbCatFormat1.Enabled = False
        CmbCatFormat1.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbCatFormat1.FormattingEnabled = True
        CmbCatFormat1.Items.AddRange(New Object() {"YAESU"})
        CmbCatFormat1.Location = New Point(TxTailMs, 101)
        CmbCatFormat1.Name = "CmbCatFormat1"
        CmbCatFormat1.Size = New Size(52, 20)
        CmbCatFormat1.TabIndex = 253
        CmbCatFormat1.Visible = False
        ' 
        ' CmbPort3
        ' 
        CmbPort3.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbPort3.DropDownStyle = ComboBoxStyle.DropDownList
        CmbPort3.FormattingEnabled = True
        CmbPort3.Location = New Point(211, 41)
        CmbPort3.Name = "CmbPort3"
        CmbPort3.Size = New Size(61, 21)
        CmbPort3.TabIndex = 251
        ' 
        ' CmbParity3
        ' 
        CmbParity3.BackColor = SystemColors.InactiveCaption
        CmbParity3.DropDownStyle = ComboBoxStyle.DropDownList
        CmbParity3.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbParity3.FormattingEnabled = True
        CmbParity3.Items.AddRange(New Object() {"0 NONE", "1 ODD", "2 EVEN", "3 MARK", "4 SPACE"})
        CmbParity3.Location = New Point(274, 81)
        CmbParity3.Name = "CmbParity3"
        CmbParity3.Size = New Size(52, 20)
        CmbParity3.TabIndex = 250
        ' 
        ' CmbStopBit3
        ' 
        CmbStopBit3.BackColor = SystemColors.InactiveCaption
        CmbStopBit3.DropDownStyle = ComboBoxStyle.DropDownList
        CmbStopBit3.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbStopBit3.FormattingEnabled = True
        CmbStopBit3.ItemHeight = 12
        CmbStopBit3.Items.AddRange(New Object() {"1", "1.5", "2"})
        CmbStopBit3.Location = New Point(274, 61)
        CmbStopBit3.Name = "CmbStopBit3"
        CmbStopBit3.Size = New Size(52, 20)
        CmbStopBit3.TabIndex = 249
        ' 
        ' CmbDataBits3
        ' 
        CmbDataBits3.BackColor = SystemColors.InactiveCaption
        CmbDataBits3.DropDownStyle = ComboBoxStyle.DropDownList
        CmbDataBits3.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbDataBits3.FormattingEnabled = True
        CmbDataBits3.ItemHeight = 12
        CmbDataBits3.Items.AddRange(New Object() {"8", "7"})
        CmbDataBits3.Location = New Point(274, 41)
        CmbDataBits3.Name = "CmbDataBits3"
        CmbDataBits3.Size = New Size(52, 20)
        CmbDataBits3.TabIndex = 248
        ' 
        ' CmbBaud3
        ' 
        CmbBaud3.BackColor = SystemColors.InactiveCaption
        CmbBaud3.DropDownStyle = ComboBoxStyle.DropDownList
        CmbBaud3.FormattingEnabled = True
        CmbBaud3.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
        CmbBaud3.Location = New Point(211, 64)
        CmbBaud3.Name = "CmbBaud3"
        CmbBaud3.Size = New Size(61, 21)
        CmbBaud3.TabIndex = 247
        ' 
        ' Button145
        ' 
        Button145.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Button145.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button145.ForeColor = Color.Black
        Button145.Location = New Point(211, 86)
        Button145.Name = "Button145"
        Button145.Size = New Size(61, 36)
        Button145.TabIndex = 245
        Button145.Text = "OPEN " & vbCrLf & "COM"
        Button145.UseVisualStyleBackColor = False
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.BackColor = Color.Black
        Label10.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label10.ForeColor = Color.Azure
        Label10.Location = New Point(207, 27)
        Label10.Name = "Label10"
        Label10.Size = New Size(122, 13)
        Label10.TabIndex = 246
        Label10.Text = "PC -> to EXT/CAT 3"
        Label10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' CmbParity2
        ' 
        CmbParity2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbParity2.DropDownStyle = ComboBoxStyle.DropDownList
        CmbParity2.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbParity2.FormattingEnabled = True
        CmbParity2.Items.AddRange(New Object() {"0 NONE", "1 ODD", "2 EVEN", "3 MARK", "4 SPACE"})
        CmbParity2.Location = New Point(TxTailMs, 81)
        CmbParity2.Name = "CmbParity2"
        CmbParity2.Size = New Size(52, 20)
        CmbParity2.TabIndex = 242
        ' 
        ' CmbStopBit2
        ' 
        CmbStopBit2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbStopBit2.DropDownStyle = ComboBoxStyle.DropDownList
        CmbStopBit2.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbStopBit2.FormattingEnabled = True
        CmbStopBit2.Items.AddRange(New Object() {"1", "1.5", "2"})
        CmbStopBit2.Location = New Point(TxTailMs, 61)
        CmbStopBit2.Name = "CmbStopBit2"
        CmbStopBit2.Size = New Size(52, 20)
        CmbStopBit2.TabIndex = 241
        ' 
        ' CmbDataBits2
        ' 
        CmbDataBits2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbDataBits2.DropDownStyle = ComboBoxStyle.DropDownList
        CmbDataBits2.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbDataBits2.FormattingEnabled = True
        CmbDataBits2.Items.AddRange(New Object() {"8", "7"})
        CmbDataBits2.Location = New Point(TxTailMs, 41)
        CmbDataBits2.Name = "CmbDataBits2"
        CmbDataBits2.Size = New Size(52, 20)
        CmbDataBits2.TabIndex = 240
        ' 
        ' LblDMP
        ' 
        LblDMP.AutoSize = True
        LblDMP.BackColor = Color.Black
        LblDMP.BorderStyle = BorderStyle.Fixed3D
        LblDMP.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblDMP.ForeColor = Color.Red
        LblDMP.Location = New Point(5, 4)
        LblDMP.Name = "LblDMP"
        LblDMP.Size = New Size(87, 15)
        LblDMP.TabIndex = 237
        LblDMP.Text = "DETECT RTX"
        LblDMP.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label4
        ' 
        Label4.BackColor = Color.FromArgb(CByte(217), CByte(248), CByte(216))
        Label4.Font = New Font("Microsoft Sans Serif", 6F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label4.ForeColor = Color.Black
        Label4.Location = New Point(359, 40)
        Label4.Name = "Label4"
        Label4.Size = New Size(105, 21)
        Label4.TabIndex = 153
        Label4.Text = "FOR COM EXT MODE" & vbCrLf & "EXT<to>PC COM"
        Label4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' CmbBaud2
        ' 
        CmbBaud2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbBaud2.DropDownStyle = ComboBoxStyle.DropDownList
        CmbBaud2.FormattingEnabled = True
        CmbBaud2.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
        CmbBaud2.Location = New Point(87, 64)
        CmbBaud2.Name = "CmbBaud2"
        CmbBaud2.Size = New Size(61, 21)
        CmbBaud2.TabIndex = 152
        ' 
        ' CmbBaud1
        ' 
        CmbBaud1.BackColor = SystemColors.InactiveCaption
        CmbBaud1.DropDownStyle = ComboBoxStyle.DropDownList
        CmbBaud1.FormattingEnabled = True
        CmbBaud1.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
        CmbBaud1.Location = New Point(13, 64)
        CmbBaud1.Name = "CmbBaud1"
        CmbBaud1.Size = New Size(61, 21)
        CmbBaud1.TabIndex = 151
        ' 
        ' Button50
        ' 
        Button50.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Button50.Font = New Font("Microsoft Sans Serif", 6F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button50.Location = New Point(3, 278)
        Button50.Name = "Button50"
        Button50.Size = New Size(47, 24)
        Button50.TabIndex = 3
        Button50.Text = "SAVE"
        ToolTip2.SetToolTip(Button50, "SAVE SETTING")
        Button50.UseVisualStyleBackColor = False
        ' 
        ' Label7
        ' 
        Label7.BackColor = Color.FromArgb(CByte(217), CByte(248), CByte(216))
        Label7.Font = New Font("Microsoft Sans Serif", 6F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label7.ForeColor = Color.Black
        Label7.Location = New Point(368, 91)
        Label7.Name = "Label7"
        Label7.Size = New Size(97, 29)
        Label7.TabIndex = TxTailMs
        Label7.Text = "USE DB9 M to DB9 F NULL MODEM"
        Label7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Image)
        PictureBox1.Location = New Point(336, 23)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(158, 112)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 149
        PictureBox1.TabStop = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Button6.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button6.ForeColor = Color.Black
        Button6.Location = New Point(87, 86)
        Button6.Name = "Button6"
        Button6.Size = New Size(61, 36)
        Button6.TabIndex = 147
        Button6.Text = "OPEN COM"
        Button6.UseVisualStyleBackColor = False
        ' 
        ' CmbPort2
        ' 
        CmbPort2.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        CmbPort2.DropDownStyle = ComboBoxStyle.DropDownList
        CmbPort2.FormattingEnabled = True
        CmbPort2.Location = New Point(87, 41)
        CmbPort2.Name = "CmbPort2"
        CmbPort2.Size = New Size(61, 21)
        CmbPort2.TabIndex = 37
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.BackColor = Color.Black
        Label3.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label3.ForeColor = Color.Azure
        Label3.Location = New Point(9, 27)
        Label3.Name = "Label3"
        Label3.Size = New Size(71, 13)
        Label3.TabIndex = 145
        Label3.Text = "RTX CAT 1"
        Label3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Black
        Label1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.Azure
        Label1.Location = New Point(84, 27)
        Label1.Name = "Label1"
        Label1.Size = New Size(122, 13)
        Label1.TabIndex = 144
        Label1.Text = "PC -> to EXT/CAT 2"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' CbSWR
        ' 
        CbSWR.AutoSize = True
        CbSWR.Checked = True
        CbSWR.CheckState = CheckState.Checked
        CbSWR.ForeColor = SystemColors.ActiveCaption
        CbSWR.Location = New Point(4, 148)
        CbSWR.Name = "CbSWR"
        CbSWR.Size = New Size(92, 17)
        CbSWR.TabIndex = 158
        CbSWR.Text = "SWR ALARM"
        CbSWR.UseVisualStyleBackColor = True
        ' 
        ' Label6
        ' 
        Label6.BackColor = Color.Black
        Label6.Font = New Font("Arial Narrow", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label6.ForeColor = Color.IndianRed
        Label6.ImageAlign = ContentAlignment.TopLeft
        Label6.Location = New Point(TxTailMs, 193)
        Label6.Name = "Label6"
        Label6.Size = New Size(346, 108)
        Label6.TabIndex = 148
        Label6.Text = resources.GetString("Label6.Text")
        ' 
        ' Label287
        ' 
        Label287.AutoSize = True
        Label287.BackColor = Color.Black
        Label287.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label287.ForeColor = SystemColors.ActiveCaption
        Label287.Location = New Point(38, 259)
        Label287.Name = "Label287"
        Label287.Size = New Size(97, 13)
        Label287.TabIndex = 495
        Label287.Text = "°C MIN TEMP OFF"
        Label287.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Label293
        ' 
        Label293.AutoSize = True
        Label293.BackColor = Color.Black
        Label293.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label293.ForeColor = SystemColors.ActiveCaption
        Label293.Location = New Point(128, 284)
        Label293.Name = "Label293"
        Label293.Size = New Size(18, 13)
        Label293.TabIndex = 507
        Label293.Text = "W"
        Label293.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' TabPage6
        ' 
        TabPage6.BackColor = Color.Black
        TabPage6.Controls.Add(Label157)
        TabPage6.Controls.Add(BtnNarrSub)
        TabPage6.Controls.Add(BtnNarrMain)
        TabPage6.Controls.Add(PictureBox6)
        TabPage6.Controls.Add(Label13)
        TabPage6.Controls.Add(Button195)
        TabPage6.Controls.Add(Button194)
        TabPage6.Controls.Add(Button193)
        TabPage6.Controls.Add(Button192)
        TabPage6.Controls.Add(Button191)
        TabPage6.Controls.Add(Button190)
        TabPage6.Controls.Add(Label245)
        TabPage6.Controls.Add(Label224)
        TabPage6.Controls.Add(Label223)
        TabPage6.Controls.Add(HScrollBar47)
        TabPage6.Controls.Add(Label218)
        TabPage6.Controls.Add(Label220)
        TabPage6.Controls.Add(TxtRPTsec)
        TabPage6.Controls.Add(CmbKeyer)
        TabPage6.Controls.Add(ChkRPT)
        TabPage6.Controls.Add(HScrollBar42)
        TabPage6.Controls.Add(Label54)
        TabPage6.Controls.Add(Button158)
        TabPage6.Controls.Add(Button157)
        TabPage6.Controls.Add(Label85)
        TabPage6.Controls.Add(Label147)
        TabPage6.Controls.Add(Label162)
        TabPage6.Controls.Add(Label156)
        TabPage6.Controls.Add(Label155)
        TabPage6.Controls.Add(BtMemPhone2)
        TabPage6.Controls.Add(BtMemData2)
        TabPage6.Controls.Add(Label154)
        TabPage6.Controls.Add(Label152)
        TabPage6.Controls.Add(Label151)
        TabPage6.Controls.Add(Label150)
        TabPage6.Controls.Add(Label149)
        TabPage6.Controls.Add(Label148)
        TabPage6.Controls.Add(Label146)
        TabPage6.Controls.Add(BtMemData)
        TabPage6.Controls.Add(BtMemPhone)
        TabPage6.Controls.Add(Label143)
        TabPage6.Controls.Add(Label142)
        TabPage6.Controls.Add(Label74)
        TabPage6.Controls.Add(Label141)
        TabPage6.Controls.Add(Label138)
        TabPage6.Controls.Add(HScrollBar22)
        TabPage6.Controls.Add(Label137)
        TabPage6.Controls.Add(HScrollBar21)
        TabPage6.Controls.Add(Label105)
        TabPage6.Controls.Add(Label136)
        TabPage6.Controls.Add(Label135)
        TabPage6.Controls.Add(Label117)
        TabPage6.Controls.Add(Label116)
        TabPage6.Controls.Add(Label114)
        TabPage6.Controls.Add(Label113)
        TabPage6.Controls.Add(Label112)
        TabPage6.Controls.Add(Label111)
        TabPage6.Controls.Add(Label108)
        TabPage6.Controls.Add(Label95)
        TabPage6.Controls.Add(Label89)
        TabPage6.Controls.Add(Label87)
        TabPage6.Controls.Add(Label84)
        TabPage6.Controls.Add(Label76)
        TabPage6.Controls.Add(Label110)
        TabPage6.Controls.Add(Label109)
        TabPage6.Controls.Add(Label107)
        TabPage6.Controls.Add(Label106)
        TabPage6.Controls.Add(Label104)
        TabPage6.Controls.Add(Label103)
        TabPage6.Controls.Add(Label102)
        TabPage6.Controls.Add(Label101)
        TabPage6.Controls.Add(Label100)
        TabPage6.Controls.Add(Label99)
        TabPage6.Controls.Add(Label98)
        TabPage6.Controls.Add(Label97)
        TabPage6.Controls.Add(Label96)
        TabPage6.Controls.Add(Label94)
        TabPage6.Controls.Add(Label93)
        TabPage6.Controls.Add(Label92)
        TabPage6.Controls.Add(Label91)
        TabPage6.Controls.Add(Label90)
        TabPage6.Controls.Add(Label86)
        TabPage6.Controls.Add(Label83)
        TabPage6.Controls.Add(Label82)
        TabPage6.Controls.Add(Label81)
        TabPage6.Controls.Add(Label80)
        TabPage6.Controls.Add(Label79)
        TabPage6.Controls.Add(Label78)
        TabPage6.Controls.Add(Label77)
        TabPage6.Controls.Add(Label75)
        TabPage6.Controls.Add(Label73)
        TabPage6.Controls.Add(Label72)
        TabPage6.Controls.Add(Label71)
        TabPage6.Controls.Add(Label70)
        TabPage6.Controls.Add(Label69)
        TabPage6.Controls.Add(Label68)
        TabPage6.Controls.Add(Label67)
        TabPage6.Controls.Add(Label66)
        TabPage6.Controls.Add(Label65)
        TabPage6.Controls.Add(Label64)
        TabPage6.Controls.Add(Label63)
        TabPage6.Controls.Add(Label62)
        TabPage6.Controls.Add(Label61)
        TabPage6.Controls.Add(Label60)
        TabPage6.Controls.Add(Label59)
        TabPage6.Controls.Add(Label58)
        TabPage6.Controls.Add(Label57)
        TabPage6.Controls.Add(Label56)
        TabPage6.Controls.Add(Label55)
        TabPage6.Controls.Add(Label134)
        TabPage6.Controls.Add(Label133)
        TabPage6.Controls.Add(Label132)
        TabPage6.Controls.Add(Label131)
        TabPage6.Controls.Add(Label130)
        TabPage6.Controls.Add(Label129)
        TabPage6.Controls.Add(Label128)
        TabPage6.Controls.Add(Label127)
        TabPage6.Controls.Add(Label126)
        TabPage6.Controls.Add(Label125)
        TabPage6.Controls.Add(Label124)
        TabPage6.Controls.Add(Label123)
        TabPage6.Controls.Add(Label122)
        TabPage6.Controls.Add(Label121)
        TabPage6.Controls.Add(Label120)
        TabPage6.Controls.Add(Label119)
        TabPage6.Controls.Add(Label118)
        TabPage6.Controls.Add(Label115)
        TabPage6.Controls.Add(Label88)
        TabPage6.Controls.Add(PBswr)
        TabPage6.Controls.Add(PBalc)
        TabPage6.Controls.Add(PBs2)
        TabPage6.Controls.Add(Button150)
        TabPage6.Controls.Add(Button151)
        TabPage6.Controls.Add(Button152)
        TabPage6.Controls.Add(Button153)
        TabPage6.Controls.Add(Button154)
        TabPage6.Controls.Add(Button155)
        TabPage6.Controls.Add(Label47)
    End Sub

End Class
