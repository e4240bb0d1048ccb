Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCAT))
        Label318.TextAlign = ContentAlignment.MiddleLeft
        LblVolTx.AutoSize = True
        LblVolTx.ForeColor = Color.DarkGray
        LblVolTx.Location = New Point(460, 83)
        LblVolTx.Name = "LblVolTx"
        LblVolTx.Size = New Size(25, 13)
        LblVolTx.TabIndex = 55
        LblVolTx.Text = "100"
        LblVolMonitor.AutoSize = True
        LblVolMonitor.ForeColor = Color.DarkGray
        LblVolMonitor.Location = New Point(460, 56)
        LblVolMonitor.Name = "LblVolMonitor"
        LblVolMonitor.Size = New Size(25, 13)
        LblVolMonitor.TabIndex = 54
        LblVolMonitor.Text = "100"
        LblVolInput.AutoSize = True
        LblVolInput.ForeColor = Color.DarkGray
        LblVolInput.Location = New Point(460, 30)
        LblVolInput.Name = "LblVolInput"
        LblVolInput.Size = New Size(25, 13)
        LblVolInput.TabIndex = 53
        LblVolInput.Text = "100"
        HScrVolTx.LargeChange = 1
        HScrVolTx.Location = New Point(323, 82)
        HScrVolTx.Name = "HScrVolTx"
        HScrVolTx.Size = New Size(130, 17)
        HScrVolTx.TabIndex = 52
        ToolTip2.SetToolTip(HScrVolTx, "TX output Volume")
        HScrVolTx.Value = 100
        HScrVolMonitor.LargeChange = 1
        HScrVolMonitor.Location = New Point(323, 55)
        HScrVolMonitor.Name = "HScrVolMonitor"
        HScrVolMonitor.Size = New Size(130, 17)
        HScrVolMonitor.TabIndex = 51
        ToolTip2.SetToolTip(HScrVolMonitor, "Play Audio Monitor Volume")
        HScrVolMonitor.Value = 100
        HScrVolInput.LargeChange = 1
        HScrVolInput.Location = New Point(323, 28)
        HScrVolInput.Name = "HScrVolInput"
        HScrVolInput.Size = New Size(130, 17)
        HScrVolInput.TabIndex = 50
        ToolTip2.SetToolTip(HScrVolInput, "RX Input Volume")
        HScrVolInput.Value = 100
        ChkCATTx.AutoSize = True
        ChkCATTx.ForeColor = Color.DarkGray
        ChkCATTx.Location = New Point(200, 183)
        ChkCATTx.Name = "ChkCATTx"
        ChkCATTx.Size = New Size(195, 17)
        ChkCATTx.TabIndex = 49
        ChkCATTx.Text = "CMD CAT AT START/END TX/RX"
        ToolTip2.SetToolTip(ChkCATTx, "If checked, send CAT commands at the start and end of audio TX/RX.")
        ChkCATTx.UseVisualStyleBackColor = True
        ChkPlayTxMonitor.AutoSize = True
        ChkPlayTxMonitor.ForeColor = Color.DarkGray
        ChkPlayTxMonitor.Location = New Point(303, 164)
        ChkPlayTxMonitor.Name = "ChkPlayTxMonitor"
        ChkPlayTxMonitor.Size = New Size(117, 17)
        ChkPlayTxMonitor.TabIndex = 46
        ChkPlayTxMonitor.Text = "TX PLAY + Monitor"
        ChkPlayTxMonitor.UseVisualStyleBackColor = True
        ChkFH2.AutoSize = True
        ChkFH2.ForeColor = Color.DarkGray
        ChkFH2.Location = New Point(200, 164)
        ChkFH2.Name = "ChkFH2"
        ChkFH2.Size = New Size(96, 17)
        ChkFH2.TabIndex = 45
        ChkFH2.Text = "F1-F5 key FH2"
        ToolTip2.SetToolTip(ChkFH2, "Select Radio buttons or FH2 Keyer for F1–F5 button")
        ChkFH2.UseVisualStyleBackColor = True
        ChkPlayKeyer.AutoSize = True
        ChkPlayKeyer.ForeColor = Color.DarkGray
        ChkPlayKeyer.Location = New Point(117, 164)
        ChkPlayKeyer.Name = "ChkPlayKeyer"
        ChkPlayKeyer.Size = New Size(79, 17)
        ChkPlayKeyer.TabIndex = 44
        ChkPlayKeyer.Text = "F1-F12 key"
        ToolTip2.SetToolTip(ChkPlayKeyer, "Enable F1–F12 Audio Keyer (play WAV files from /Documents/ftdx101keyer)")
        ChkPlayKeyer.UseVisualStyleBackColor = True
        ChkRecPlaySave.AutoSize = True
        ChkRecPlaySave.ForeColor = Color.DarkGray
        ChkRecPlaySave.Location = New Point(8, 164)
        ChkRecPlaySave.Name = "ChkRecPlaySave"
        ChkRecPlaySave.Size = New Size(110, 17)
        ChkRecPlaySave.TabIndex = 43
        ChkRecPlaySave.Text = "F1-F5 REC/PLAY"
        ToolTip2.SetToolTip(ChkRecPlaySave, "Enable F1–F5 REC/PLAY to record, save, load, and replay received audio.")
        ChkRecPlaySave.UseVisualStyleBackColor = True
        BtnLoad.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtnLoad.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnLoad.ForeColor = Color.Purple
        BtnLoad.Location = New Point(347, 133)
        BtnLoad.Name = "BtnLoad"
        BtnLoad.Size = New Size(70, 25)
        BtnLoad.TabIndex = 40
        BtnLoad.Text = "F4 LOAD"
        BtnLoad.UseVisualStyleBackColor = False
        Label317.AutoSize = True
        Label317.ForeColor = Color.DarkGray
        Label317.Location = New Point(262, 112)
        Label317.Name = "Label317"
        Label317.Size = New Size(54, 13)
        Label317.TabIndex = 39
        Label317.Text = "CAT END"
        Label316.AutoSize = True
        Label316.ForeColor = Color.DarkGray
        Label316.Location = New Point(9, 112)
        Label316.Name = "Label316"
        Label316.Size = New Size(67, 13)
        Label316.TabIndex = 38
        Label316.Text = "CAT START"
        txtCatEnd.Location = New Point(323, 108)
        txtCatEnd.Name = "txtCatEnd"
        txtCatEnd.Size = New Size(130, 20)
        txtCatEnd.TabIndex = 37
        txtCatEnd.Text = "PR01;PR11;"
        ToolTip2.SetToolTip(txtCatEnd, resources.GetString("txtCatEnd.ToolTip"))
        txtCatStart.Location = New Point(90, 108)
        txtCatStart.Name = "txtCatStart"
        txtCatStart.Size = New Size(130, 20)
        txtCatStart.TabIndex = 36
        txtCatStart.Text = "PR00;PR10;"
        ToolTip2.SetToolTip(txtCatStart, resources.GetString("txtCatStart.ToolTip"))
        Label310.AutoSize = True
        Label310.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label310.ForeColor = SystemColors.ActiveCaption
        Label310.Location = New Point(5, 5)
        Label310.Name = "Label310"
        Label310.Size = New Size(159, 16)
        Label310.TabIndex = 26
        Label310.Text = "TX KEYER REC/PLAY"
        Label309.AutoSize = True
        Label309.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label309.ForeColor = SystemColors.ActiveCaption
        Label309.Location = New Point(8, 185)
        Label309.Name = "Label309"
        Label309.Size = New Size(158, 16)
        Label309.TabIndex = 25
        Label309.Text = "VOICE KEYER AUDIO"
        ToolTip2.SetToolTip(Label309, "Record your preferred VOICE KEYER messages as KeyF1.wav to KeyF12.wav using any audio recording software, and save them in /Documents/ftdxCATkeyer")
        BtKeyF12.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF12.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF12.ForeColor = Color.Green
        BtKeyF12.Location = New Point(373, 268)
        BtKeyF12.Name = "BtKeyF12"
        BtKeyF12.Size = New Size(65, 30)
        BtKeyF12.TabIndex = 24
        BtKeyF12.Text = " F12  ▶"
        BtKeyF12.UseVisualStyleBackColor = False
        BtKeyF11.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF11.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF11.ForeColor = Color.Green
        BtKeyF11.Location = New Point(250, 268)
        BtKeyF11.Name = "BtKeyF11"
        BtKeyF11.Size = New Size(65, 30)
        BtKeyF11.TabIndex = 23
        BtKeyF11.Text = "F11  ▶"
        BtKeyF11.UseVisualStyleBackColor = False
        BtKeyF10.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF10.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF10.ForeColor = Color.Green
        BtKeyF10.Location = New Point(127, 268)
        BtKeyF10.Name = "BtKeyF10"
        BtKeyF10.Size = New Size(65, 30)
        BtKeyF10.TabIndex = 22
        BtKeyF10.Text = "F10  ▶"
        BtKeyF10.UseVisualStyleBackColor = False
        BtKeyF9.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF9.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF9.ForeColor = Color.Green
        BtKeyF9.Location = New Point(5, 268)
        BtKeyF9.Name = "BtKeyF9"
        BtKeyF9.Size = New Size(65, 30)
        BtKeyF9.TabIndex = 21
        BtKeyF9.Text = "F9  ▶"
        BtKeyF9.UseVisualStyleBackColor = False
        BtKeyF8.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF8.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF8.ForeColor = Color.Green
        BtKeyF8.Location = New Point(373, 237)
        BtKeyF8.Name = "BtKeyF8"
        BtKeyF8.Size = New Size(65, 30)
        BtKeyF8.TabIndex = 19
        BtKeyF8.Text = "F8  ▶"
        BtKeyF8.UseVisualStyleBackColor = False
        BtKeyF7.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF7.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF7.ForeColor = Color.Green
        BtKeyF7.Location = New Point(250, 237)
        BtKeyF7.Name = "BtKeyF7"
        BtKeyF7.Size = New Size(65, 30)
        BtKeyF7.TabIndex = 18
        BtKeyF7.Text = "F7  ▶"
        BtKeyF7.UseVisualStyleBackColor = False
        BtKeyF6.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF6.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF6.ForeColor = Color.Green
        BtKeyF6.Location = New Point(127, 237)
        BtKeyF6.Name = "BtKeyF6"
        BtKeyF6.Size = New Size(65, 30)
        BtKeyF6.TabIndex = 17
        BtKeyF6.Text = "F6  ▶"
        BtKeyF6.UseVisualStyleBackColor = False
        BtKeyF5.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF5.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF5.ForeColor = Color.Green
        BtKeyF5.Location = New Point(5, 237)
        BtKeyF5.Name = "BtKeyF5"
        BtKeyF5.Size = New Size(65, 30)
        BtKeyF5.TabIndex = 16
        BtKeyF5.Text = "F5  ▶"
        BtKeyF5.UseVisualStyleBackColor = False
        BtKeyF4.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF4.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF4.ForeColor = Color.Green
        BtKeyF4.Location = New Point(373, 206)
        BtKeyF4.Name = "BtKeyF4"
        BtKeyF4.Size = New Size(65, 30)
        BtKeyF4.TabIndex = 14
        BtKeyF4.Text = "F4  ▶"
        BtKeyF4.UseVisualStyleBackColor = False
        BtKeyF3.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF3.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF3.ForeColor = Color.Green
        BtKeyF3.Location = New Point(250, 206)
        BtKeyF3.Name = "BtKeyF3"
        BtKeyF3.Size = New Size(65, 30)
        BtKeyF3.TabIndex = 13
        BtKeyF3.Text = "F3  ▶"
        BtKeyF3.UseVisualStyleBackColor = False
        BtKeyF2.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF2.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF2.ForeColor = Color.Green
        BtKeyF2.Location = New Point(127, 206)
        BtKeyF2.Name = "BtKeyF2"
        BtKeyF2.Size = New Size(65, 30)
        BtKeyF2.TabIndex = 12
        BtKeyF2.Text = "F2  ▶"
        BtKeyF2.UseVisualStyleBackColor = False
        BtKeyF1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        BtKeyF1.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtKeyF1.ForeColor = Color.Green
        BtKeyF1.Location = New Point(5, 206)
        BtKeyF1.Name = "BtKeyF1"
        BtKeyF1.Size = New Size(65, 30)
        BtKeyF1.TabIndex = 11
        BtKeyF1.Text = "F1  ▶"
        BtKeyF1.UseVisualStyleBackColor = False
        btnSave.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnSave.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnSave.ForeColor = Color.FromArgb(200, 100, 0)
        btnSave.Location = New Point(418, 133)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(70, 25)
        btnSave.TabIndex = 10
        btnSave.Text = "F5 SAVE"
        btnSave.UseVisualStyleBackColor = False
        btnPlayTx.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnPlayTx.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnPlayTx.ForeColor = Color.Blue
        btnPlayTx.Location = New Point(232, 133)
        btnPlayTx.Name = "btnPlayTx"
        btnPlayTx.Size = New Size(110, 25)
        btnPlayTx.TabIndex = 8
        btnPlayTx.Text = "F3 PLAY TX"
        btnPlayTx.UseVisualStyleBackColor = False
        btnPlay.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnPlay.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnPlay.ForeColor = Color.FromArgb(CInt(CByte(0)), CInt(CByte(192)), CInt(CByte(0)))
        btnPlay.Location = New Point(120, 133)
        btnPlay.Name = "btnPlay"
        btnPlay.Size = New Size(110, 25)
        btnPlay.TabIndex = 7
        btnPlay.Text = "F2 PLAY MON"
        btnPlay.UseVisualStyleBackColor = False
        btnRec.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        btnRec.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnRec.ForeColor = Color.Red
        btnRec.Location = New Point(8, 133)
        btnRec.Name = "btnRec"
        btnRec.Size = New Size(110, 25)
        btnRec.TabIndex = 6
        btnRec.Text = "F1 REC"
        btnRec.UseVisualStyleBackColor = False
        Label308.AutoSize = True
        Label308.ForeColor = Color.DarkGray
        Label308.Location = New Point(8, 84)
        Label308.Name = "Label308"
        Label308.Size = New Size(69, 13)
        Label308.TabIndex = 5
        Label308.Text = "TX OUTPUT"
        cmbTxOut.DropDownStyle = ComboBoxStyle.DropDownList
        cmbTxOut.FormattingEnabled = True
        cmbTxOut.Location = New Point(90, 80)
        cmbTxOut.Name = "cmbTxOut"
        cmbTxOut.Size = New Size(170, 21)
        cmbTxOut.TabIndex = 4
        Label307.AutoSize = True
        Label307.ForeColor = Color.DarkGray
        Label307.Location = New Point(8, 57)
        Label307.Name = "Label307"
        Label307.Size = New Size(58, 13)
        Label307.TabIndex = 3
        Label307.Text = "MONITOR"
        cmbMonitorOut.DropDownStyle = ComboBoxStyle.DropDownList
        cmbMonitorOut.FormattingEnabled = True
        cmbMonitorOut.Location = New Point(90, 53)
        cmbMonitorOut.Name = "cmbMonitorOut"
        cmbMonitorOut.Size = New Size(170, 21)
        cmbMonitorOut.TabIndex = 2
        Label306.AutoSize = True
        Label306.ForeColor = Color.DarkGray
        Label306.Location = New Point(8, 30)
        Label306.Name = "Label306"
        Label306.Size = New Size(58, 13)
        Label306.TabIndex = 1
        Label306.Text = "RX INPUT"
        Label306.TextAlign = ContentAlignment.MiddleLeft
        cmbInputRx.DropDownStyle = ComboBoxStyle.DropDownList
        cmbInputRx.FormattingEnabled = True
        cmbInputRx.Location = New Point(90, 26)
        cmbInputRx.Name = "cmbInputRx"
        cmbInputRx.Size = New Size(170, 21)
        cmbInputRx.TabIndex = 0
        TabPage12.BackColor = Color.Black
        TabPage12.Controls.Add(Label270)
        TabPage12.Controls.Add(Label251)
        TabPage12.Controls.Add(Button196)
        TabPage12.Controls.Add(Button189)
        TabPage12.Controls.Add(Label264)
        TabPage12.Controls.Add(Button188)
        TabPage12.Controls.Add(Button187)
        TabPage12.Controls.Add(Button186)
        TabPage12.Controls.Add(Button185)
        TabPage12.Controls.Add(Button184)
        TabPage12.Controls.Add(Button183)
        TabPage12.Controls.Add(Button182)
        TabPage12.Controls.Add(Button181)
        TabPage12.Controls.Add(Button180)
        TabPage12.Controls.Add(Button179)
        TabPage12.Controls.Add(Button178)
        TabPage12.Controls.Add(Button177)
        TabPage12.Controls.Add(Label258)
        TabPage12.Controls.Add(Label259)
        TabPage12.Controls.Add(Label260)
        TabPage12.Controls.Add(Label261)
        TabPage12.Controls.Add(Label262)
        TabPage12.Controls.Add(Label263)
        TabPage12.Controls.Add(Label257)
        TabPage12.Controls.Add(Label256)
        TabPage12.Controls.Add(Label255)
        TabPage12.Controls.Add(Label254)
        TabPage12.Controls.Add(Label253)
        TabPage12.Controls.Add(Label252)
        TabPage12.Controls.Add(TextBox8)
        TabPage12.Controls.Add(TextBox9)
        TabPage12.Controls.Add(TextBox10)
        TabPage12.Controls.Add(TextBox11)
        TabPage12.Controls.Add(TextBox12)
        TabPage12.Controls.Add(TextBox13)
        TabPage12.Controls.Add(TextBox7)
        TabPage12.Controls.Add(TextBox6)
        TabPage12.Controls.Add(TextBox5)
        TabPage12.Controls.Add(TextBox4)
        TabPage12.Controls.Add(TextBox3)
        TabPage12.Controls.Add(TextBox2)
        TabPage12.Location = New Point(4, 22)
        TabPage12.Name = "TabPage12"
        TabPage12.Size = New Size(499, 305)
        TabPage12.TabIndex = 13
        TabPage12.Text = "MCR"
        TabPage12.ToolTipText = "MACRO CAT INT/EXT I/O"
        Label270.AutoSize = True
        Label270.ForeColor = Color.Red
        Label270.Location = New Point(33, 40)
        Label270.Name = "Label270"
        Label270.Size = New Size(158, 13)
        Label270.TabIndex = 499
        Label270.Text = "Click on the TITLE to change it!"
        Label251.AutoSize = True
        Label251.BackColor = Color.Black
        Label251.Font = New Font("Microsoft Sans Serif", 18.0!, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point, CByte(0))
        Label251.ForeColor = Color.DodgerBlue
        Label251.Location = New Point(0, 3)
        Label251.Name = "Label251"
        Label251.Size = New Size(164, 29)
        Label251.TabIndex = 312
        Label251.Text = "CAT MACRO"
        Label251.TextAlign = ContentAlignment.MiddleCenter
        Button196.BackColor = Color.LightGray
        Button196.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button196.ForeColor = Color.Black
        Button196.Location = New Point(442, 35)
        Button196.Name = "Button196"
        Button196.Size = New Size(50, 23)
        Button196.TabIndex = 498
        Button196.Text = "SAVE"
        Button196.UseVisualStyleBackColor = False
        Button189.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Button189.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button189.ForeColor = Color.Black
        Button189.Location = New Point(442, 8)
        Button189.Name = "Button189"
        Button189.Size = New Size(50, 21)
        Button189.TabIndex = 497
        Button189.Text = "EXT"
        Button189.UseVisualStyleBackColor = False
        Label264.BackColor = Color.Black
        Label264.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label264.ForeColor = Color.Red
        Label264.Location = New Point(198, -6)
        Label264.Name = "Label264"
        Label264.Size = New Size(244, 57)
        Label264.TabIndex = 349
        Label264.Text = "Refer to CAT manual for the commands always followed by semicolon!"
        Label264.TextAlign = ContentAlignment.MiddleCenter
        Button188.BackColor = Color.LightGray
        Button188.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button188.ForeColor = Color.Red
        Button188.Location = New Point(264, 276)
        Button188.Name = "Button188"
        Button188.Size = New Size(31, 23)
        Button188.TabIndex = 348
        Button188.Text = "12"
        Button188.UseVisualStyleBackColor = False
        Button187.BackColor = Color.LightGray
        Button187.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button187.ForeColor = Color.Red
        Button187.Location = New Point(264, 236)
        Button187.Name = "Button187"
        Button187.Size = New Size(31, 23)
        Button187.TabIndex = 347
        Button187.Text = "11"
        Button187.UseVisualStyleBackColor = False
        Button186.BackColor = Color.LightGray
        Button186.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button186.ForeColor = Color.Red
        Button186.Location = New Point(264, 196)
        Button186.Name = "Button186"
        Button186.Size = New Size(31, 23)
        Button186.TabIndex = 346
        Button186.Text = "10"
        Button186.UseVisualStyleBackColor = False
        Button185.BackColor = Color.LightGray
        Button185.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button185.ForeColor = Color.Red
        Button185.Location = New Point(264, 156)
        Button185.Name = "Button185"
        Button185.Size = New Size(31, 23)
        Button185.TabIndex = 345
        Button185.Text = "9"
        Button185.UseVisualStyleBackColor = False
        Button184.BackColor = Color.LightGray
        Button184.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button184.ForeColor = Color.Red
        Button184.Location = New Point(264, 116)
        Button184.Name = "Button184"
        Button184.Size = New Size(31, 23)
        Button184.TabIndex = 344
        Button184.Text = "8"
        Button184.UseVisualStyleBackColor = False
        Button183.BackColor = Color.LightGray
        Button183.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button183.ForeColor = Color.Red
        Button183.Location = New Point(264, 76)
        Button183.Name = "Button183"
        Button183.Size = New Size(31, 23)
        Button183.TabIndex = 343
        Button183.Text = "7"
        Button183.UseVisualStyleBackColor = False
        Button182.BackColor = Color.LightGray
        Button182.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button182.ForeColor = Color.Red
        Button182.Location = New Point(3, 277)
        Button182.Name = "Button182"
        Button182.Size = New Size(31, 23)
        Button182.TabIndex = 342
        Button182.Text = "6"
        Button182.UseVisualStyleBackColor = False
        Button181.BackColor = Color.LightGray
        Button181.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button181.ForeColor = Color.Red
        Button181.Location = New Point(3, 237)
        Button181.Name = "Button181"
        Button181.Size = New Size(31, 23)
        Button181.TabIndex = 341
        Button181.Text = "5"
        Button181.UseVisualStyleBackColor = False
        Button180.BackColor = Color.LightGray
        Button180.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button180.ForeColor = Color.Red
        Button180.Location = New Point(3, 197)
        Button180.Name = "Button180"
        Button180.Size = New Size(31, 23)
        Button180.TabIndex = 340
        Button180.Text = "4"
        Button180.UseVisualStyleBackColor = False
        Button179.BackColor = Color.LightGray
        Button179.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button179.ForeColor = Color.Red
        Button179.Location = New Point(3, 157)
        Button179.Name = "Button179"
        Button179.Size = New Size(31, 23)
        Button179.TabIndex = 339
        Button179.Text = "3"
        Button179.UseVisualStyleBackColor = False
        Button178.BackColor = Color.LightGray
        Button178.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button178.ForeColor = Color.Red
        Button178.Location = New Point(3, 117)
        Button178.Name = "Button178"
        Button178.Size = New Size(31, 23)
        Button178.TabIndex = 338
        Button178.Text = "2"
        Button178.UseVisualStyleBackColor = False
        Button177.BackColor = Color.LightGray
        Button177.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button177.ForeColor = Color.Red
        Button177.Location = New Point(3, 77)
        Button177.Name = "Button177"
        Button177.Size = New Size(31, 23)
        Button177.TabIndex = 337
        Button177.Text = "1"
        Button177.UseVisualStyleBackColor = False
        Label258.AutoSize = True
        Label258.BackColor = Color.Black
        Label258.BorderStyle = BorderStyle.FixedSingle
        Label258.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label258.ForeColor = Color.Cyan
        Label258.Location = New Point(296, 60)
        Label258.Name = "Label258"
        Label258.Size = New Size(119, 15)
        Label258.TabIndex = 336
        Label258.Text = "7. MACRO CAT DEMO"
        Label258.TextAlign = ContentAlignment.MiddleCenter
        Label259.AutoSize = True
        Label259.BackColor = Color.Black
        Label259.BorderStyle = BorderStyle.FixedSingle
        Label259.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label259.ForeColor = Color.Cyan
        Label259.Location = New Point(296, 100)
        Label259.Name = "Label259"
        Label259.Size = New Size(119, 15)
        Label259.TabIndex = 335
        Label259.Text = "8. MACRO CAT DEMO"
        Label259.TextAlign = ContentAlignment.MiddleCenter
        Label260.AutoSize = True
        Label260.BackColor = Color.Black
        Label260.BorderStyle = BorderStyle.FixedSingle
        Label260.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label260.ForeColor = Color.Cyan
        Label260.Location = New Point(296, 140)
        Label260.Name = "Label260"
        Label260.Size = New Size(119, 15)
        Label260.TabIndex = 334
        Label260.Text = "9. MACRO CAT DEMO"
        Label260.TextAlign = ContentAlignment.MiddleCenter
        Label261.AutoSize = True
        Label261.BackColor = Color.Black
        Label261.BorderStyle = BorderStyle.FixedSingle
        Label261.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label261.ForeColor = Color.Cyan
        Label261.Location = New Point(296, 180)
        Label261.Name = "Label261"
        Label261.Size = New Size(125, 15)
        Label261.TabIndex = 333
        Label261.Text = "10. MACRO CAT DEMO"
        Label261.TextAlign = ContentAlignment.MiddleCenter
        Label262.AutoSize = True
        Label262.BackColor = Color.Black
        Label262.BorderStyle = BorderStyle.FixedSingle
        Label262.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label262.ForeColor = Color.Cyan
        Label262.Location = New Point(296, 221)
        Label262.Name = "Label262"
        Label262.Size = New Size(125, 15)
        Label262.TabIndex = 332
        Label262.Text = "11. MACRO CAT DEMO"
        Label262.TextAlign = ContentAlignment.MiddleCenter
        Label263.AutoSize = True
        Label263.BackColor = Color.Black
        Label263.BorderStyle = BorderStyle.FixedSingle
        Label263.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label263.ForeColor = Color.Cyan
        Label263.Location = New Point(296, 261)
        Label263.Name = "Label263"
        Label263.Size = New Size(125, 15)
        Label263.TabIndex = 331
        Label263.Text = "12. MACRO CAT DEMO"
        Label263.TextAlign = ContentAlignment.MiddleCenter
        Label257.AutoSize = True
        Label257.BackColor = Color.Black
        Label257.BorderStyle = BorderStyle.FixedSingle
        Label257.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label257.ForeColor = Color.Cyan
        Label257.Location = New Point(35, 262)
        Label257.Name = "Label257"
        Label257.Size = New Size(119, 15)
        Label257.TabIndex = 330
        Label257.Text = "6. MACRO CAT DEMO"
        Label257.TextAlign = ContentAlignment.MiddleCenter
        Label256.AutoSize = True
        Label256.BackColor = Color.Black
        Label256.BorderStyle = BorderStyle.FixedSingle
        Label256.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label256.ForeColor = Color.Cyan
        Label256.Location = New Point(35, 222)
        Label256.Name = "Label256"
        Label256.Size = New Size(119, 15)
        Label256.TabIndex = 329
        Label256.Text = "5. MACRO CAT DEMO"
        Label256.TextAlign = ContentAlignment.MiddleCenter
        Label255.AutoSize = True
        Label255.BackColor = Color.Black
        Label255.BorderStyle = BorderStyle.FixedSingle
        Label255.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label255.ForeColor = Color.Cyan
        Label255.Location = New Point(35, 182)
        Label255.Name = "Label255"
        Label255.Size = New Size(119, 15)
        Label255.TabIndex = 328
        Label255.Text = "4. MACRO CAT DEMO"
        Label255.TextAlign = ContentAlignment.MiddleCenter
        Label254.AutoSize = True
        Label254.BackColor = Color.Black
        Label254.BorderStyle = BorderStyle.FixedSingle
        Label254.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label254.ForeColor = Color.Cyan
        Label254.Location = New Point(35, 143)
        Label254.Name = "Label254"
        Label254.Size = New Size(119, 15)
        Label254.TabIndex = 327
        Label254.Text = "3. MACRO CAT DEMO"
        Label254.TextAlign = ContentAlignment.MiddleCenter
        Label253.AutoSize = True
        Label253.BackColor = Color.Black
        Label253.BorderStyle = BorderStyle.FixedSingle
        Label253.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label253.ForeColor = Color.Cyan
        Label253.Location = New Point(35, 103)
        Label253.Name = "Label253"
        Label253.Size = New Size(119, 15)
        Label253.TabIndex = 326
        Label253.Text = "2. MACRO CAT DEMO"
        Label253.TextAlign = ContentAlignment.MiddleCenter
        Label252.AutoSize = True
        Label252.BackColor = Color.Black
        Label252.BorderStyle = BorderStyle.FixedSingle
        Label252.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label252.ForeColor = Color.Cyan
        Label252.Location = New Point(35, 63)
        Label252.Name = "Label252"
        Label252.Size = New Size(119, 15)
        Label252.TabIndex = 325
        Label252.Text = "1. MACRO CAT DEMO"
        Label252.TextAlign = ContentAlignment.MiddleCenter
        TextBox8.CharacterCasing = CharacterCasing.Upper
        TextBox8.Location = New Point(296, 77)
        TextBox8.Name = "TextBox8"
        TextBox8.Size = New Size(190, 20)
        TextBox8.TabIndex = 324
        TextBox8.Text = "PC0060;"
        TextBox9.CharacterCasing = CharacterCasing.Upper
        TextBox9.Location = New Point(296, 117)
        TextBox9.Name = "TextBox9"
        TextBox9.Size = New Size(190, 20)
        TextBox9.TabIndex = 323
        TextBox9.Text = "PC0070;"
        TextBox10.CharacterCasing = CharacterCasing.Upper
        TextBox10.Location = New Point(296, 157)
        TextBox10.Name = "TextBox10"
        TextBox10.Size = New Size(190, 20)
        TextBox10.TabIndex = 322
        TextBox10.Text = "PC080;"
        TextBox11.CharacterCasing = CharacterCasing.Upper
        TextBox11.Location = New Point(296, 197)
        TextBox11.Name = "TextBox11"
        TextBox11.Size = New Size(190, 20)
        TextBox11.TabIndex = 321
        TextBox11.Text = "PC090;"
        TextBox12.CharacterCasing = CharacterCasing.Upper
        TextBox12.Location = New Point(296, 237)
        TextBox12.Name = "TextBox12"
        TextBox12.Size = New Size(190, 20)
        TextBox12.TabIndex = 320
        TextBox12.Text = "PC100;"
        TextBox13.CharacterCasing = CharacterCasing.Upper
        TextBox13.Location = New Point(296, 277)
        TextBox13.Name = "TextBox13"
        TextBox13.Size = New Size(190, 20)
        TextBox13.TabIndex = 319
        TextBox13.Text = "PC200;"
        TextBox7.CharacterCasing = CharacterCasing.Upper
        TextBox7.Location = New Point(35, 279)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New Size(190, 20)
        TextBox7.TabIndex = 318
        TextBox7.Text = "PC050;"
        TextBox6.CharacterCasing = CharacterCasing.Upper
        TextBox6.Location = New Point(35, 239)
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New Size(190, 20)
        TextBox6.TabIndex = 317
        TextBox6.Text = "PC040;"
        TextBox5.CharacterCasing = CharacterCasing.Upper
        TextBox5.Location = New Point(35, 199)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New Size(190, 20)
        TextBox5.TabIndex = 316
        TextBox5.Text = "PC030;"
        TextBox4.CharacterCasing = CharacterCasing.Upper
        TextBox4.Location = New Point(35, 159)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New Size(190, 20)
        TextBox4.TabIndex = 315
        TextBox4.Text = "PC020;"
        TextBox3.CharacterCasing = CharacterCasing.Upper
        TextBox3.Location = New Point(35, 119)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(190, 20)
        TextBox3.TabIndex = 314
        TextBox3.Text = "PC010;"
        TextBox2.CharacterCasing = CharacterCasing.Upper
        TextBox2.Location = New Point(35, 79)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(190, 20)
        TextBox2.TabIndex = 313
        TextBox2.Text = "PC005;"
        TabPage10.BackColor = Color.Black
        TabPage10.Controls.Add(GroupBox3)
        TabPage10.Controls.Add(HScrollBar48)
        TabPage10.Controls.Add(Label241)
        TabPage10.Controls.Add(TextBox1)
        TabPage10.Controls.Add(ComboBoxModes)
        TabPage10.Controls.Add(ComboBoxSources)
        TabPage10.Controls.Add(Button175)
        TabPage10.Controls.Add(ButtonStart)
        TabPage10.Controls.Add(CmbSPAN2)
        TabPage10.Controls.Add(CmbSPAN)
        TabPage10.Controls.Add(Label243)
        TabPage10.Controls.Add(Label242)
        TabPage10.Controls.Add(VideoSourcePlayer1)
        TabPage10.Controls.Add(PictureBox2)
        TabPage10.Controls.Add(PictureBox5)
        TabPage10.Controls.Add(PictureBox3)
        TabPage10.Controls.Add(PictureBox4)
        TabPage10.ForeColor = SystemColors.ControlText
        TabPage10.Location = New Point(4, 22)
        TabPage10.Name = "TabPage10"
        TabPage10.Size = New Size(499, 305)
        TabPage10.TabIndex = 12
        TabPage10.Text = "MON"
        TabPage10.ToolTipText = "INT/EXT SCREEN MONITOR"
        GroupBox3.BackColor = Color.Gainsboro
        GroupBox3.Controls.Add(Button176)
        GroupBox3.Controls.Add(RF300)
        GroupBox3.Controls.Add(RF600)
        GroupBox3.Controls.Add(RF12000)
        GroupBox3.Controls.Add(RF3000)
        GroupBox3.Controls.Add(RF1200)
        GroupBox3.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupBox3.ForeColor = Color.Red
        GroupBox3.Location = New Point(99, 164)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(300, 42)
        GroupBox3.TabIndex = 506
        GroupBox3.TabStop = False
        GroupBox3.Text = "MAIN R-FILT + BW OPTION"
        GroupBox3.Visible = False
        Button176.AutoSize = True
        Button176.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button176.Location = New Point(256, 16)
        Button176.Name = "Button176"
        Button176.Size = New Size(41, 23)
        Button176.TabIndex = 5
        Button176.Text = "EXIT"
        Button176.UseVisualStyleBackColor = True
        RF300.AutoSize = True
        RF300.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RF300.ForeColor = Color.FromArgb(CInt(CByte(192)), CInt(CByte(0)), CInt(CByte(192)))
        RF300.Location = New Point(7, 18)
        RF300.Name = "RF300"
        RF300.Size = New Size(43, 17)
        RF300.TabIndex = 4
        RF300.TabStop = True
        RF300.Text = "300"
        RF300.UseVisualStyleBackColor = True
        RF600.AutoSize = True
        RF600.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RF600.ForeColor = Color.FromArgb(CInt(CByte(192)), CInt(CByte(0)), CInt(CByte(192)))
        RF600.Location = New Point(57, 18)
        RF600.Name = "RF600"
        RF600.Size = New Size(43, 17)
        RF600.TabIndex = 3
        RF600.Text = "600"
        RF600.UseVisualStyleBackColor = True
        RF12000.AutoSize = True
        RF12000.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RF12000.ForeColor = Color.FromArgb(CInt(CByte(192)), CInt(CByte(0)), CInt(CByte(192)))
        RF12000.Location = New Point(207, 18)
        RF12000.Name = "RF12000"
        RF12000.Size = New Size(43, 17)
        RF12000.TabIndex = 2
        RF12000.TabStop = True
        RF12000.Text = "12k"
        RF12000.UseVisualStyleBackColor = True
        RF3000.AutoSize = True
        RF3000.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RF3000.ForeColor = Color.FromArgb(CInt(CByte(192)), CInt(CByte(0)), CInt(CByte(192)))
        RF3000.Location = New Point(157, 18)
        RF3000.Name = "RF3000"
        RF3000.Size = New Size(43, 17)
        RF3000.TabIndex = 1
        RF3000.TabStop = True
        RF3000.Text = "3k0"
        RF3000.UseVisualStyleBackColor = True
        RF1200.AutoSize = True
        RF1200.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RF1200.ForeColor = Color.FromArgb(CInt(CByte(192)), CInt(CByte(0)), CInt(CByte(192)))
        RF1200.Location = New Point(107, 18)
        RF1200.Name = "RF1200"
        RF1200.Size = New Size(43, 17)
        RF1200.TabIndex = 0
        RF1200.TabStop = True
        RF1200.Text = "1k2"
        RF1200.UseVisualStyleBackColor = True
        HScrollBar48.Location = New Point(304, 1)
        HScrollBar48.Maximum = 60
        HScrollBar48.Minimum = -60
        HScrollBar48.Name = "HScrollBar48"
        HScrollBar48.Size = New Size(89, 20)
        HScrollBar48.TabIndex = 507
        HScrollBar48.Value = 11
        Label241.BackColor = Color.Red
        Label241.Font = New Font("Microsoft Sans Serif", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label241.ForeColor = Color.Azure
        Label241.Location = New Point(18, 143)
        Label241.Name = "Label241"
        Label241.Size = New Size(464, 20)
        Label241.TabIndex = 493
        Label241.Text = "USE SIMPLE LOW COST DVI-D>HDMI CABLE + HDMI>USB CAPTURE"
        Label241.TextAlign = ContentAlignment.MiddleCenter
        TextBox1.Location = New Point(234, 1)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(68, 20)
        TextBox1.TabIndex = 504
        ComboBoxModes.FormattingEnabled = True
        ComboBoxModes.Location = New Point(151, 0)
        ComboBoxModes.Name = "ComboBoxModes"
        ComboBoxModes.Size = New Size(82, 21)
        ComboBoxModes.TabIndex = 502
        ComboBoxModes.Text = "SIZE"
        ComboBoxSources.FormattingEnabled = True
        ComboBoxSources.Location = New Point(0, 0)
        ComboBoxSources.Name = "ComboBoxSources"
        ComboBoxSources.Size = New Size(151, 21)
        ComboBoxSources.TabIndex = 501
        ComboBoxSources.Text = "USB Video HDMI capture"
        Button175.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Button175.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button175.ForeColor = Color.Black
        Button175.Location = New Point(456, 0)
        Button175.Name = "Button175"
        Button175.Size = New Size(43, 21)
        Button175.TabIndex = 496
        Button175.Text = "EXT"
        Button175.UseVisualStyleBackColor = False
        ButtonStart.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ButtonStart.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonStart.ForeColor = Color.Black
        ButtonStart.Location = New Point(394, 0)
        ButtonStart.Name = "ButtonStart"
        ButtonStart.Size = New Size(62, 21)
        ButtonStart.TabIndex = 503
        ButtonStart.Text = "START"
        ButtonStart.UseVisualStyleBackColor = False
        CmbSPAN2.FormattingEnabled = True
        CmbSPAN2.Items.AddRange(New Object() {"0> 1     kHz", "1> 2     kHz", "2> 5     kHz", "3> 10   kHz", "4> 20   kHz", "5> 50   kHz", "6> 100 kHz", "7> 200 kHz", "8> 500 kHz", "9> 1     MHz"})
        CmbSPAN2.Location = New Point(332, 233)
        CmbSPAN2.Name = "CmbSPAN2"
        CmbSPAN2.Size = New Size(83, 21)
        CmbSPAN2.TabIndex = 499
        CmbSPAN2.Text = "SPAN"
        CmbSPAN2.Visible = False
        CmbSPAN.FormattingEnabled = True
        CmbSPAN.Items.AddRange(New Object() {"0> 1     kHz", "1> 2     kHz", "2> 5     kHz", "3> 10   kHz", "4> 20   kHz", "5> 50   kHz", "6> 100 kHz", "7> 200 kHz", "8> 500 kHz", "9> 1     MHz"})
        CmbSPAN.Location = New Point(53, 247)
        CmbSPAN.Name = "CmbSPAN"
        CmbSPAN.Size = New Size(83, 21)
        CmbSPAN.TabIndex = 497
        CmbSPAN.Text = "SPAN"
        CmbSPAN.Visible = False
        Label243.AutoSize = True
        Label243.BackColor = Color.Black
        Label243.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label243.ForeColor = Color.Red
        Label243.Location = New Point(172, 238)
        Label243.Name = "Label243"
        Label243.Size = New Size(154, 16)
        Label243.TabIndex = 494
        Label243.Text = "...WAITING SIGNAL..."
        Label243.TextAlign = ContentAlignment.MiddleCenter
        Label242.BackColor = Color.Black
        Label242.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label242.ForeColor = Color.Azure
        Label242.Location = New Point(156, 48)
        Label242.Name = "Label242"
        Label242.Size = New Size(193, 20)
        Label242.TabIndex = 493
        Label242.Text = "RTX DVI-D <> HDMI <> PC USB"
        Label242.TextAlign = ContentAlignment.MiddleCenter
        VideoSourcePlayer1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        VideoSourcePlayer1.Location = New Point(0, 21)
        VideoSourcePlayer1.Name = "VideoSourcePlayer1"
        VideoSourcePlayer1.Size = New Size(499, 285)
        VideoSourcePlayer1.TabIndex = 500
        VideoSourcePlayer1.Text = "VideoSourcePlayer1"
        VideoSourcePlayer1.VideoSource = Nothing
        PictureBox2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PictureBox2.ErrorImage = Nothing
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), Image)
        PictureBox2.Location = New Point(0, 21)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New Size(499, 285)
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 2
        PictureBox2.TabStop = False
        PictureBox5.Image = My.Resources.Resources.ftdx10
        PictureBox5.Location = New Point(0, 21)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New Size(500, 284)
        PictureBox5.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox5.TabIndex = 505
        PictureBox5.TabStop = False
        PictureBox3.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), Image)
        PictureBox3.Location = New Point(0, 21)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New Size(499, 285)
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 495
        PictureBox3.TabStop = False
        PictureBox4.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PictureBox4.BorderStyle = BorderStyle.Fixed3D
        PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), Image)
        PictureBox4.Location = New Point(0, 21)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New Size(499, 285)
        PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox4.TabIndex = 498
        PictureBox4.TabStop = False
        TabPage11.BackColor = Color.Black
        TabPage11.Controls.Add(CWbt5)
        TabPage11.Controls.Add(CWbt4)
        TabPage11.Controls.Add(CWbt3)
        TabPage11.Controls.Add(CWbt2)
        TabPage11.Controls.Add(CWbt1)
        TabPage11.Controls.Add(Label269)
        TabPage11.Controls.Add(Label268)
        TabPage11.Controls.Add(Label267)
        TabPage11.Controls.Add(Label266)
        TabPage11.Controls.Add(Label265)
        TabPage11.Controls.Add(Button172)
        TabPage11.Controls.Add(Label240)
        TabPage11.Controls.Add(Label238)
        TabPage11.Controls.Add(Label237)
        TabPage11.Controls.Add(Label236)
        TabPage11.Controls.Add(Label235)
    End Sub

End Class
