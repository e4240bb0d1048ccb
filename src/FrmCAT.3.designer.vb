Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.TabPage6.Controls.Add(Me.Label46)
        Me.TabPage6.Controls.Add(Me.Button140)
        Me.TabPage6.Controls.Add(Me.BtShiftB)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.Button139)
        Me.TabPage6.Controls.Add(Me.HScrollBar16)
        Me.TabPage6.Controls.Add(Me.BtWidthB)
        Me.TabPage6.Controls.Add(Me.HScrollBar19)
        Me.TabPage6.Controls.Add(Me.HScrollBar20)
        Me.TabPage6.Controls.Add(Me.BtShiftA)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Button138)
        Me.TabPage6.Controls.Add(Me.Button68)
        Me.TabPage6.Controls.Add(Me.BtWidthA)
        Me.TabPage6.Controls.Add(Me.Button69)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.HScrollBar18)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.HScrollBar1)
        Me.TabPage6.Controls.Add(Me.Button137)
        Me.TabPage6.Controls.Add(Me.HScrollBar6)
        Me.TabPage6.Controls.Add(Me.HScrollBar2)
        Me.TabPage6.Controls.Add(Me.HScrollBar17)
        Me.TabPage6.Controls.Add(Me.LblS2)
        Me.TabPage6.Controls.Add(Me.Button136)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.LblTEMP)
        Me.TabPage6.Controls.Add(Me.BtVDD)
        Me.TabPage6.Controls.Add(Me.PBtemp)
        Me.TabPage6.Controls.Add(Me.Button135)
        Me.TabPage6.Controls.Add(Me.BtID)
        Me.TabPage6.Controls.Add(Me.BtALC)
        Me.TabPage6.Controls.Add(Me.LblPower)
        Me.TabPage6.Controls.Add(Me.BtSWR)
        Me.TabPage6.Controls.Add(Me.LblVDD)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.PBs1)
        Me.TabPage6.Controls.Add(Me.BtTEMP)
        Me.TabPage6.Controls.Add(Me.BtCOMP)
        Me.TabPage6.Controls.Add(Me.BtPO)
        Me.TabPage6.Controls.Add(Me.LblID)
        Me.TabPage6.Controls.Add(Me.PBvdd)
        Me.TabPage6.Controls.Add(Me.LblCOMP)
        Me.TabPage6.Controls.Add(Me.LblS1)
        Me.TabPage6.Controls.Add(Me.LblALC)
        Me.TabPage6.Controls.Add(Me.PBid)
        Me.TabPage6.Controls.Add(Me.PBpo)
        Me.TabPage6.Controls.Add(Me.LblSWR)
        Me.TabPage6.Controls.Add(Me.LblPO)
        Me.TabPage6.Controls.Add(Me.PBcomp)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.Label50)
        Me.TabPage6.Controls.Add(Me.Label49)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.LblPwr)
        Me.TabPage6.Controls.Add(Me.LblPROC)
        Me.TabPage6.Controls.Add(Me.LblMG)
        Me.TabPage6.Controls.Add(Me.LblAMC)
        Me.TabPage6.Controls.Add(Me.Label140)
        Me.TabPage6.Controls.Add(Me.Label139)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.Label21)
        Me.TabPage6.Controls.Add(Me.Label22)
        Me.TabPage6.Controls.Add(Me.Label23)
        Me.TabPage6.Controls.Add(Me.Label24)
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.Label182)
        Me.TabPage6.Controls.Add(Me.Preset4)
        Me.TabPage6.Controls.Add(Me.Preset3)
        Me.TabPage6.Controls.Add(Me.Preset2)
        Me.TabPage6.Controls.Add(Me.Preset1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(499, 305)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "MTR"
        Me.TabPage6.ToolTipText = "REALTIME MAIN SUB METERs and TXRX MEMORY and AUDIO/KEY setting"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label157.Location = New System.Drawing.Point(360, 286)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(20, 13)
        Me.Label157.TabIndex = 469
        Me.Label157.Text = "dB"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnNarrSub
        '
        Me.BtnNarrSub.BackColor = System.Drawing.Color.LightGray
        Me.BtnNarrSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNarrSub.ForeColor = System.Drawing.Color.Black
        Me.BtnNarrSub.Location = New System.Drawing.Point(368, 153)
        Me.BtnNarrSub.Name = "BtnNarrSub"
        Me.BtnNarrSub.Size = New System.Drawing.Size(94, 17)
        Me.BtnNarrSub.TabIndex = 509
        Me.BtnNarrSub.Text = "SUB NARROW"
        Me.BtnNarrSub.UseVisualStyleBackColor = False
        '
        'BtnNarrMain
        '
        Me.BtnNarrMain.BackColor = System.Drawing.Color.LightGray
        Me.BtnNarrMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNarrMain.ForeColor = System.Drawing.Color.Black
        Me.BtnNarrMain.Location = New System.Drawing.Point(368, 101)
        Me.BtnNarrMain.Name = "BtnNarrMain"
        Me.BtnNarrMain.Size = New System.Drawing.Size(94, 17)
        Me.BtnNarrMain.TabIndex = 508
        Me.BtnNarrMain.Text = "MAIN NARROW"
        Me.BtnNarrMain.UseVisualStyleBackColor = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.sound
        Me.PictureBox6.Location = New System.Drawing.Point(123, 242)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 507
        Me.PictureBox6.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label13.Location = New System.Drawing.Point(316, 207)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 249
        Me.Label13.Text = "RF Power:"
        '
        'Button195
        '
        Me.Button195.AutoSize = True
        Me.Button195.BackColor = System.Drawing.Color.Red
        Me.Button195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button195.ForeColor = System.Drawing.Color.Black
        Me.Button195.Location = New System.Drawing.Point(447, 207)
        Me.Button195.Name = "Button195"
        Me.Button195.Size = New System.Drawing.Size(13, 12)
        Me.Button195.TabIndex = 505
        Me.Button195.UseVisualStyleBackColor = False
        '
        'Button194
        '
        Me.Button194.AutoSize = True
        Me.Button194.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button194.ForeColor = System.Drawing.Color.Black
        Me.Button194.Location = New System.Drawing.Point(434, 207)
        Me.Button194.Name = "Button194"
        Me.Button194.Size = New System.Drawing.Size(13, 12)
        Me.Button194.TabIndex = 504
        Me.Button194.UseVisualStyleBackColor = False
        '
        'Button193
        '
        Me.Button193.AutoSize = True
        Me.Button193.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button193.ForeColor = System.Drawing.Color.Black
        Me.Button193.Location = New System.Drawing.Point(421, 207)
        Me.Button193.Name = "Button193"
        Me.Button193.Size = New System.Drawing.Size(13, 12)
        Me.Button193.TabIndex = 503
        Me.Button193.UseVisualStyleBackColor = False
        '
        'Button192
        '
        Me.Button192.AutoSize = True
        Me.Button192.BackColor = System.Drawing.Color.Lime
        Me.Button192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button192.ForeColor = System.Drawing.Color.Black
        Me.Button192.Location = New System.Drawing.Point(408, 207)
        Me.Button192.Name = "Button192"
        Me.Button192.Size = New System.Drawing.Size(13, 12)
        Me.Button192.TabIndex = 502
        Me.Button192.UseVisualStyleBackColor = False
        '
        'Button191
        '
        Me.Button191.AutoSize = True
        Me.Button191.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button191.ForeColor = System.Drawing.Color.Black
        Me.Button191.Location = New System.Drawing.Point(395, 207)
        Me.Button191.Name = "Button191"
        Me.Button191.Size = New System.Drawing.Size(13, 12)
        Me.Button191.TabIndex = 501
        Me.Button191.UseVisualStyleBackColor = False
        '
        'Button190
        '
        Me.Button190.AutoSize = True
        Me.Button190.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button190.ForeColor = System.Drawing.Color.Black
        Me.Button190.Location = New System.Drawing.Point(382, 207)
        Me.Button190.Name = "Button190"
        Me.Button190.Size = New System.Drawing.Size(13, 12)
        Me.Button190.TabIndex = 500
        Me.Button190.UseVisualStyleBackColor = False
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.BackColor = System.Drawing.Color.Black
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.ForeColor = System.Drawing.Color.DarkGray
        Me.Label245.Location = New System.Drawing.Point(5, 115)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(47, 12)
        Me.Label245.TabIndex = 493
        Me.Label245.Text = "PRESET"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label224.Location = New System.Drawing.Point(334, 260)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(44, 13)
        Me.Label224.TabIndex = 490
        Me.Label224.Text = "1050Hz"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label223.Location = New System.Drawing.Point(199, 259)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(51, 12)
        Me.Label223.TabIndex = 489
        Me.Label223.Text = "CW pitch"
        '
        'HScrollBar47
        '
        Me.HScrollBar47.LargeChange = 1
        Me.HScrollBar47.Location = New System.Drawing.Point(254, 258)
        Me.HScrollBar47.Maximum = 75
        Me.HScrollBar47.Name = "HScrollBar47"
        Me.HScrollBar47.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar47.TabIndex = 488
        Me.HScrollBar47.Value = 27
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.BackColor = System.Drawing.Color.Red
        Me.Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.White
        Me.Label218.Location = New System.Drawing.Point(323, 223)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(58, 13)
        Me.Label218.TabIndex = 487
        Me.Label218.Text = "HI-TEMP"
        Me.Label218.Visible = False
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label220.Location = New System.Drawing.Point(386, 24)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(113, 12)
        Me.Label220.TabIndex = 486
        Me.Label220.Text = "ON  MSG && TIMER/LOOP"
        '
        'TxtRPTsec
        '
        Me.TxtRPTsec.Location = New System.Drawing.Point(444, 37)
        Me.TxtRPTsec.Name = "TxtRPTsec"
        Me.TxtRPTsec.Size = New System.Drawing.Size(52, 20)
        Me.TxtRPTsec.TabIndex = 482
        Me.TxtRPTsec.Text = "10"
        Me.TxtRPTsec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmbKeyer
        '
        Me.CmbKeyer.FormattingEnabled = True
        Me.CmbKeyer.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.CmbKeyer.Location = New System.Drawing.Point(404, 37)
        Me.CmbKeyer.Name = "CmbKeyer"
        Me.CmbKeyer.Size = New System.Drawing.Size(38, 21)
        Me.CmbKeyer.TabIndex = 481
        Me.CmbKeyer.Text = "5"
        '
        'ChkRPT
        '
        Me.ChkRPT.AutoSize = True
        Me.ChkRPT.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkRPT.Location = New System.Drawing.Point(389, 37)
        Me.ChkRPT.Name = "ChkRPT"
        Me.ChkRPT.Size = New System.Drawing.Size(15, 14)
        Me.ChkRPT.TabIndex = 480
        Me.ChkRPT.UseVisualStyleBackColor = True
        '
        'HScrollBar42
        '
        Me.HScrollBar42.LargeChange = 1
        Me.HScrollBar42.Location = New System.Drawing.Point(254, 241)
        Me.HScrollBar42.Maximum = 60
        Me.HScrollBar42.Minimum = 4
        Me.HScrollBar42.Name = "HScrollBar42"
        Me.HScrollBar42.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar42.TabIndex = 473
        Me.HScrollBar42.Value = 27
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label54.Location = New System.Drawing.Point(163, 242)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(87, 12)
        Me.Label54.TabIndex = 475
        Me.Label54.Text = "CW keyer speed"
        '
        'Button158
        '
        Me.Button158.BackColor = System.Drawing.Color.LightGray
        Me.Button158.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button158.ForeColor = System.Drawing.Color.Black
        Me.Button158.Location = New System.Drawing.Point(371, 59)
        Me.Button158.Name = "Button158"
        Me.Button158.Size = New System.Drawing.Size(40, 21)
        Me.Button158.TabIndex = 472
        Me.Button158.Text = "BK-IN"
        Me.Button158.UseVisualStyleBackColor = False
        '
        'Button157
        '
        Me.Button157.BackColor = System.Drawing.Color.LightGray
        Me.Button157.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button157.ForeColor = System.Drawing.Color.Black
        Me.Button157.Location = New System.Drawing.Point(371, 79)
        Me.Button157.Name = "Button157"
        Me.Button157.Size = New System.Drawing.Size(40, 21)
        Me.Button157.TabIndex = 471
        Me.Button157.Text = "BK"
        Me.Button157.UseVisualStyleBackColor = False
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Red
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(223, 122)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(57, 2)
        Me.Label85.TabIndex = 416
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Location = New System.Drawing.Point(163, 117)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(2, 6)
        Me.Label147.TabIndex = 459
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label162.Location = New System.Drawing.Point(480, 223)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(18, 13)
        Me.Label162.TabIndex = 470
        Me.Label162.Text = "W"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Location = New System.Drawing.Point(157, 120)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(13, 3)
        Me.Label156.TabIndex = 468
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Red
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Location = New System.Drawing.Point(328, 50)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(1, 35)
        Me.Label155.TabIndex = 467
        '
        'BtMemPhone2
        '
        Me.BtMemPhone2.BackColor = System.Drawing.Color.LightGray
        Me.BtMemPhone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMemPhone2.ForeColor = System.Drawing.Color.Black
        Me.BtMemPhone2.Location = New System.Drawing.Point(4, 186)
        Me.BtMemPhone2.Name = "BtMemPhone2"
        Me.BtMemPhone2.Size = New System.Drawing.Size(90, 19)
        Me.BtMemPhone2.TabIndex = 466
        Me.BtMemPhone2.Text = "M4 PRESET"
        Me.BtMemPhone2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtMemPhone2.UseVisualStyleBackColor = False
        '
        'BtMemData2
        '
        Me.BtMemData2.BackColor = System.Drawing.Color.LightGray
        Me.BtMemData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMemData2.ForeColor = System.Drawing.Color.Black
        Me.BtMemData2.Location = New System.Drawing.Point(4, 148)
        Me.BtMemData2.Name = "BtMemData2"
        Me.BtMemData2.Size = New System.Drawing.Size(90, 19)
        Me.BtMemData2.TabIndex = 465
        Me.BtMemData2.Text = "M2 PRESET"
        Me.BtMemData2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtMemData2.UseVisualStyleBackColor = False
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Location = New System.Drawing.Point(157, 148)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(70, 2)
        Me.Label154.TabIndex = 464
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Location = New System.Drawing.Point(212, 120)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(20, 3)
        Me.Label152.TabIndex = 463
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Location = New System.Drawing.Point(210, 112)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(2, 12)
        Me.Label151.TabIndex = 396
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Location = New System.Drawing.Point(198, 117)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(2, 6)
        Me.Label150.TabIndex = 462
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Location = New System.Drawing.Point(186, 117)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(2, 6)
        Me.Label149.TabIndex = 461
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Location = New System.Drawing.Point(175, 117)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(2, 6)
        Me.Label148.TabIndex = 460
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Location = New System.Drawing.Point(157, 122)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(66, 2)
        Me.Label146.TabIndex = 454
        '
        'BtMemData
        '
        Me.BtMemData.BackColor = System.Drawing.Color.LightGray
        Me.BtMemData.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMemData.ForeColor = System.Drawing.Color.Black
        Me.BtMemData.Location = New System.Drawing.Point(4, 129)
        Me.BtMemData.Name = "BtMemData"
        Me.BtMemData.Size = New System.Drawing.Size(90, 19)
        Me.BtMemData.TabIndex = 458
        Me.BtMemData.Text = "M1 PRESET "
        Me.BtMemData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtMemData.UseVisualStyleBackColor = False
        '
        'BtMemPhone
        '
        Me.BtMemPhone.BackColor = System.Drawing.Color.LightGray
        Me.BtMemPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMemPhone.ForeColor = System.Drawing.Color.Black
        Me.BtMemPhone.Location = New System.Drawing.Point(4, 167)
        Me.BtMemPhone.Name = "BtMemPhone"
        Me.BtMemPhone.Size = New System.Drawing.Size(90, 19)
        Me.BtMemPhone.TabIndex = 457
        Me.BtMemPhone.Text = "M3 PRESET"
        Me.BtMemPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtMemPhone.UseVisualStyleBackColor = False
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label143.Location = New System.Drawing.Point(329, 72)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(16, 13)
        Me.Label143.TabIndex = 456
        Me.Label143.Text = "nr"
        Me.Label143.Visible = False
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Red
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Location = New System.Drawing.Point(260, 148)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(4, 2)
        Me.Label142.TabIndex = 455
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(220, 44)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 2)
        Me.Label74.TabIndex = 454
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Location = New System.Drawing.Point(220, 17)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(60, 2)
        Me.Label141.TabIndex = 453
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label138.Location = New System.Drawing.Point(3, 243)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(103, 12)
        Me.Label138.TabIndex = 450
        Me.Label138.Text = "[M] Rport data gain"
        '
        'HScrollBar22
        '
        Me.HScrollBar22.LargeChange = 1
        Me.HScrollBar22.Location = New System.Drawing.Point(4, 227)
        Me.HScrollBar22.Name = "HScrollBar22"
        Me.HScrollBar22.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar22.TabIndex = 449
        Me.HScrollBar22.Value = 60
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label137.Location = New System.Drawing.Point(3, 214)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(97, 12)
        Me.Label137.TabIndex = 448
        Me.Label137.Text = "[M] Data out level"
        '
        'HScrollBar21
        '
        Me.HScrollBar21.LargeChange = 1
        Me.HScrollBar21.Location = New System.Drawing.Point(4, 256)
        Me.HScrollBar21.Name = "HScrollBar21"
        Me.HScrollBar21.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar21.TabIndex = 447
        Me.HScrollBar21.Value = 60
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Red
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Location = New System.Drawing.Point(254, 148)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(4, 2)
        Me.Label105.TabIndex = 446
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Red
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Location = New System.Drawing.Point(234, 224)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(45, 2)
        Me.Label136.TabIndex = 445
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Red
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Location = New System.Drawing.Point(265, 148)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(14, 2)
        Me.Label135.TabIndex = 444
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Gray
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Location = New System.Drawing.Point(271, 169)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(2, 6)
        Me.Label117.TabIndex = 429
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Gray
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Location = New System.Drawing.Point(262, 169)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(2, 6)
        Me.Label116.TabIndex = 429
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Gray
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Location = New System.Drawing.Point(254, 169)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(2, 6)
        Me.Label114.TabIndex = 443
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Gray
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Location = New System.Drawing.Point(246, 169)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(2, 6)
        Me.Label113.TabIndex = 429
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Gray
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Location = New System.Drawing.Point(229, 169)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(2, 6)
        Me.Label112.TabIndex = 442
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Gray
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Location = New System.Drawing.Point(220, 169)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(2, 6)
        Me.Label111.TabIndex = 429
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Gray
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Location = New System.Drawing.Point(212, 169)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(2, 6)
        Me.Label108.TabIndex = 441
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Gray
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(204, 169)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(2, 6)
        Me.Label95.TabIndex = 429
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Gray
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(188, 169)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(2, 6)
        Me.Label89.TabIndex = 429
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Gray
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(180, 169)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(2, 6)
        Me.Label87.TabIndex = 440
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Gray
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(172, 169)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(2, 6)
        Me.Label84.TabIndex = 429
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Gray
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(164, 169)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(2, 6)
        Me.Label76.TabIndex = 439
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Red
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Location = New System.Drawing.Point(277, 214)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(3, 12)
        Me.Label110.TabIndex = 435
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Red
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Location = New System.Drawing.Point(249, 214)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(3, 12)
        Me.Label109.TabIndex = 437
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.OrangeRed
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Location = New System.Drawing.Point(224, 214)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(3, 12)
        Me.Label107.TabIndex = 435
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Location = New System.Drawing.Point(198, 214)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(3, 12)
        Me.Label106.TabIndex = 436
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Location = New System.Drawing.Point(175, 214)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(3, 12)
        Me.Label104.TabIndex = 435
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Location = New System.Drawing.Point(242, 198)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(14, 2)
        Me.Label103.TabIndex = 432
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Gray
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Location = New System.Drawing.Point(173, 144)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(2, 6)
        Me.Label102.TabIndex = 431
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Gray
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Location = New System.Drawing.Point(168, 144)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(2, 6)
        Me.Label101.TabIndex = 430
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Gray
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Location = New System.Drawing.Point(163, 144)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(2, 6)
        Me.Label100.TabIndex = 429
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Gray
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Location = New System.Drawing.Point(158, 144)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(2, 6)
        Me.Label99.TabIndex = 428
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(277, 163)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(3, 12)
        Me.Label98.TabIndex = 427
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Location = New System.Drawing.Point(238, 163)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(3, 12)
        Me.Label97.TabIndex = 426
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(195, 163)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(3, 12)
        Me.Label96.TabIndex = 426
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Red
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(277, 138)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(3, 12)
        Me.Label94.TabIndex = 423
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Location = New System.Drawing.Point(249, 138)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(3, 12)
        Me.Label93.TabIndex = 422
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(225, 138)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(3, 12)
        Me.Label92.TabIndex = 421
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(200, 138)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(3, 12)
        Me.Label91.TabIndex = 421
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(177, 138)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(3, 12)
        Me.Label90.TabIndex = 420
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Gray
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(159, 93)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(2, 6)
        Me.Label86.TabIndex = 417
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Red
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(219, 97)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(61, 2)
        Me.Label83.TabIndex = 414
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Gray
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(205, 93)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(2, 6)
        Me.Label82.TabIndex = 396
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Gray
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(175, 93)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(2, 6)
        Me.Label81.TabIndex = 413
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Gray
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(171, 93)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(2, 6)
        Me.Label80.TabIndex = 412
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Gray
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(165, 93)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(2, 6)
        Me.Label79.TabIndex = 411
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(192, 87)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(3, 12)
        Me.Label78.TabIndex = 410
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(178, 87)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(3, 12)
        Me.Label77.TabIndex = 409
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Red
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(278, 61)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(2, 12)
        Me.Label75.TabIndex = 393
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(248, 65)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(2, 8)
        Me.Label73.TabIndex = 406
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(186, 65)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(2, 8)
        Me.Label72.TabIndex = 395
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(269, 40)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(2, 6)
        Me.Label71.TabIndex = 395
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(247, 40)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(2, 6)
        Me.Label70.TabIndex = 395
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(228, 40)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(2, 6)
        Me.Label69.TabIndex = 405
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Gray
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(209, 40)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(2, 6)
        Me.Label68.TabIndex = 402
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Gray
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(193, 40)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(2, 6)
        Me.Label67.TabIndex = 402
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Gray
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(179, 40)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(2, 6)
        Me.Label66.TabIndex = 402
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Gray
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(165, 40)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(2, 6)
        Me.Label65.TabIndex = 404
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(269, 13)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(2, 6)
        Me.Label64.TabIndex = 394
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(247, 13)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(2, 6)
        Me.Label63.TabIndex = 394
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(228, 13)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(2, 6)
        Me.Label62.TabIndex = 394
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Gray
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(209, 13)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(2, 6)
        Me.Label61.TabIndex = 403
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Gray
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(193, 13)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(2, 6)
        Me.Label60.TabIndex = 402
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Gray
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(179, 13)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(2, 6)
        Me.Label59.TabIndex = 394
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Gray
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(165, 13)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(2, 6)
        Me.Label58.TabIndex = 401
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Red
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(238, 90)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(2, 8)
        Me.Label57.TabIndex = 400
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(278, 38)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(2, 8)
        Me.Label56.TabIndex = 399
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(278, 11)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(2, 8)
        Me.Label55.TabIndex = 398
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Location = New System.Drawing.Point(258, 38)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(2, 8)
        Me.Label134.TabIndex = 396
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Location = New System.Drawing.Point(238, 38)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(2, 8)
        Me.Label133.TabIndex = 397
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Gray
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Location = New System.Drawing.Point(201, 38)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(2, 8)
        Me.Label132.TabIndex = 395
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Gray
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Location = New System.Drawing.Point(186, 38)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(2, 8)
        Me.Label131.TabIndex = 395
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.Gray
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Location = New System.Drawing.Point(172, 38)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(2, 8)
        Me.Label130.TabIndex = 395
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Gray
    End Sub

End Class
