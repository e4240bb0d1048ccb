Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()


        TabPage11.Controls.Add(Label234)
        TabPage11.Controls.Add(Label233)
        TabPage11.Controls.Add(Label230)
        TabPage11.Controls.Add(Label229)
        TabPage11.Controls.Add(TxtKM5)
        TabPage11.Controls.Add(TxtKM4)
        TabPage11.Controls.Add(TxtKM3)
        TabPage11.Controls.Add(TxtKM2)
        TabPage11.Controls.Add(TxtKM1)
        TabPage11.Location = New System.Drawing.Point(4, 22)
        TabPage11.Name = "TabPage11"
        TabPage11.Size = New System.Drawing.Size(499, 305)
        TabPage11.TabIndex = 11
        TabPage11.Text = "CW"
        TabPage11.ToolTipText = "CW KEYER SETUP"
        '
        'CWbt5
        '
        CWbt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CWbt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CWbt5.Location = New System.Drawing.Point(428, 156)
        CWbt5.Name = "CWbt5"
        CWbt5.Size = New System.Drawing.Size(65, 23)
        CWbt5.TabIndex = 500
        CWbt5.Text = "ADD   }"
        CWbt5.UseVisualStyleBackColor = False
        '
        'CWbt4
        '
        CWbt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CWbt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CWbt4.Location = New System.Drawing.Point(428, 128)
        CWbt4.Name = "CWbt4"
        CWbt4.Size = New System.Drawing.Size(65, 23)
        CWbt4.TabIndex = 499
        CWbt4.Text = "ADD   }"
        CWbt4.UseVisualStyleBackColor = False
        '
        'CWbt3
        '
        CWbt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CWbt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CWbt3.Location = New System.Drawing.Point(428, 100)
        CWbt3.Name = "CWbt3"
        CWbt3.Size = New System.Drawing.Size(65, 23)
        CWbt3.TabIndex = 498
        CWbt3.Text = "ADD   }"
        CWbt3.UseVisualStyleBackColor = False
        '
        'CWbt2
        '
        CWbt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CWbt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CWbt2.Location = New System.Drawing.Point(428, 72)
        CWbt2.Name = "CWbt2"
        CWbt2.Size = New System.Drawing.Size(65, 23)
        CWbt2.TabIndex = 497
        CWbt2.Text = "ADD   }"
        CWbt2.UseVisualStyleBackColor = False
        '
        'CWbt1
        '
        CWbt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CWbt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CWbt1.Location = New System.Drawing.Point(428, 44)
        CWbt1.Name = "CWbt1"
        CWbt1.Size = New System.Drawing.Size(65, 23)
        CWbt1.TabIndex = 496
        CWbt1.Text = "ADD   }"
        CWbt1.UseVisualStyleBackColor = False
        '
        'Label269
        '
        Label269.AutoSize = True
        Label269.BackColor = System.Drawing.Color.Black
        Label269.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label269.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label269.ForeColor = System.Drawing.Color.Yellow
        Label269.Location = New System.Drawing.Point(3, 158)
        Label269.Name = "Label269"
        Label269.Size = New System.Drawing.Size(27, 18)
        Label269.TabIndex = 495
        Label269.Text = "F5"
        Label269.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label268
        '
        Label268.AutoSize = True
        Label268.BackColor = System.Drawing.Color.Black
        Label268.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label268.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label268.ForeColor = System.Drawing.Color.Yellow
        Label268.Location = New System.Drawing.Point(3, 130)
        Label268.Name = "Label268"
        Label268.Size = New System.Drawing.Size(27, 18)
        Label268.TabIndex = 494
        Label268.Text = "F4"
        Label268.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label267
        '
        Label267.AutoSize = True
        Label267.BackColor = System.Drawing.Color.Black
        Label267.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label267.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label267.ForeColor = System.Drawing.Color.Yellow
        Label267.Location = New System.Drawing.Point(3, 102)
        Label267.Name = "Label267"
        Label267.Size = New System.Drawing.Size(27, 18)
        Label267.TabIndex = 493
        Label267.Text = "F3"
        Label267.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label266
        '
        Label266.AutoSize = True
        Label266.BackColor = System.Drawing.Color.Black
        Label266.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label266.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label266.ForeColor = System.Drawing.Color.Yellow
        Label266.Location = New System.Drawing.Point(3, 74)
        Label266.Name = "Label266"
        Label266.Size = New System.Drawing.Size(27, 18)
        Label266.TabIndex = 492
        Label266.Text = "F2"
        Label266.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label265
        '
        Label265.AutoSize = True
        Label265.BackColor = System.Drawing.Color.Black
        Label265.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label265.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label265.ForeColor = System.Drawing.Color.Yellow
        Label265.Location = New System.Drawing.Point(3, 46)
        Label265.Name = "Label265"
        Label265.Size = New System.Drawing.Size(27, 18)
        Label265.TabIndex = 491
        Label265.Text = "F1"
        Label265.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button172
        '
        Button172.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Button172.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button172.Location = New System.Drawing.Point(28, 13)
        Button172.Name = "Button172"
        Button172.Size = New System.Drawing.Size(62, 23)
        Button172.TabIndex = 490
        Button172.Text = "RE-LOAD"
        Button172.UseVisualStyleBackColor = False
        '
        'Label240
        '
        Label240.AutoSize = True
        Label240.BackColor = System.Drawing.Color.Black
        Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label240.ForeColor = System.Drawing.Color.DarkGray
        Label240.Location = New System.Drawing.Point(7, 260)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(350, 26)
        Label240.TabIndex = 319
        Label240.Text = "NOTE: The KEYER for RTTY && PSK is not available via CAT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "           due to a CAT limitation in Yaesu firmware!"
        '
        'Label238
        '
        Label238.AutoSize = True
        Label238.BackColor = System.Drawing.Color.Black
        Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label238.ForeColor = System.Drawing.Color.DodgerBlue
        Label238.Location = New System.Drawing.Point(19, 183)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(84, 26)
        Label238.TabIndex = 318
        Label238.Text = "CLICK LABEL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TO SAVE!"
        Label238.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label237
        '
        Label237.AutoSize = True
        Label237.BackColor = System.Drawing.Color.DarkGray
        Label237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label237.ForeColor = System.Drawing.Color.Blue
        Label237.Location = New System.Drawing.Point(33, 158)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(62, 18)
        Label237.TabIndex = 317
        Label237.Text = "SAVE 5"
        Label237.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label236
        '
        Label236.AutoSize = True
        Label236.BackColor = System.Drawing.Color.DarkGray
        Label236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label236.ForeColor = System.Drawing.Color.Blue
        Label236.Location = New System.Drawing.Point(33, 130)
        Label236.Name = "Label236"
        Label236.Size = New System.Drawing.Size(62, 18)
        Label236.TabIndex = 316
        Label236.Text = "SAVE 4"
        Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label235
        '
        Label235.AutoSize = True
        Label235.BackColor = System.Drawing.Color.DarkGray
        Label235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label235.ForeColor = System.Drawing.Color.Blue
        Label235.Location = New System.Drawing.Point(33, 102)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(62, 18)
        Label235.TabIndex = 315
        Label235.Text = "SAVE 3"
        Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label234
        '
        Label234.AutoSize = True
        Label234.BackColor = System.Drawing.Color.DarkGray
        Label234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label234.ForeColor = System.Drawing.Color.Blue
        Label234.Location = New System.Drawing.Point(33, 74)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(62, 18)
        Label234.TabIndex = 314
        Label234.Text = "SAVE 2"
        Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label233
        '
        Label233.AutoSize = True
        Label233.BackColor = System.Drawing.Color.DarkGray
        Label233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label233.ForeColor = System.Drawing.Color.Blue
        Label233.Location = New System.Drawing.Point(33, 46)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(62, 18)
        Label233.TabIndex = 313
        Label233.Text = "SAVE 1"
        Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label230
        '
        Label230.AutoSize = True
        Label230.BackColor = System.Drawing.Color.Black
        Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label230.ForeColor = System.Drawing.Color.Red
        Label230.Location = New System.Drawing.Point(7, 222)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(486, 18)
        Label230.TabIndex = 312
        Label230.Text = "REMEBER TO END ALL LINE WITH ONE  '  }  '  (Curly bracket)"
        Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label229
        '
        Label229.AutoSize = True
        Label229.BackColor = System.Drawing.Color.Black
        Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label229.ForeColor = System.Drawing.Color.DodgerBlue
        Label229.Location = New System.Drawing.Point(165, 13)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(198, 25)
        Label229.TabIndex = 311
        Label229.Text = "CW KEYER TEXT"
        Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKM5
        '
        TxtKM5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtKM5.Location = New System.Drawing.Point(101, 157)
        TxtKM5.Name = "TxtKM5"
        TxtKM5.Size = New System.Drawing.Size(323, 20)
        TxtKM5.TabIndex = 142
        '
        'TxtKM4
        '
        TxtKM4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtKM4.Location = New System.Drawing.Point(101, 129)
        TxtKM4.Name = "TxtKM4"
        TxtKM4.Size = New System.Drawing.Size(323, 20)
        TxtKM4.TabIndex = 141
        '
        'TxtKM3
        '
        TxtKM3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtKM3.Location = New System.Drawing.Point(101, 101)
        TxtKM3.Name = "TxtKM3"
        TxtKM3.Size = New System.Drawing.Size(323, 20)
        TxtKM3.TabIndex = 140
        '
        'TxtKM2
        '
        TxtKM2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtKM2.Location = New System.Drawing.Point(101, 73)
        TxtKM2.Name = "TxtKM2"
        TxtKM2.Size = New System.Drawing.Size(323, 20)
        TxtKM2.TabIndex = 139
        '
        'TxtKM1
        '
        TxtKM1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtKM1.Location = New System.Drawing.Point(101, 45)
        TxtKM1.Name = "TxtKM1"
        TxtKM1.Size = New System.Drawing.Size(323, 20)
        TxtKM1.TabIndex = 138
        '
        'TabPage9
        '
        TabPage9.BackColor = System.Drawing.Color.Black
        TabPage9.Controls.Add(Label296)
        TabPage9.Controls.Add(Label295)
        TabPage9.Controls.Add(Label294)
        TabPage9.Controls.Add(Label305)
        TabPage9.Controls.Add(Label304)
        TabPage9.Controls.Add(Label303)
        TabPage9.Controls.Add(Label302)
        TabPage9.Controls.Add(Label301)
        TabPage9.Controls.Add(Label299)
        TabPage9.Controls.Add(Label298)
        TabPage9.Controls.Add(Label297)
        TabPage9.Controls.Add(BtpEQtab)
        TabPage9.Controls.Add(BtEQtab)
        TabPage9.Controls.Add(Label191)
        TabPage9.Controls.Add(Label188)
        TabPage9.Controls.Add(Label203)
        TabPage9.Controls.Add(GroupBox2)
        TabPage9.Controls.Add(GroupBox1)
        TabPage9.Controls.Add(Label201)
        TabPage9.Controls.Add(Label200)
        TabPage9.Controls.Add(Label199)
        TabPage9.Controls.Add(Label198)
        TabPage9.Controls.Add(Label197)
        TabPage9.Controls.Add(Label196)
        TabPage9.Controls.Add(Label195)
        TabPage9.Controls.Add(Label194)
        TabPage9.Controls.Add(Label193)
        TabPage9.Controls.Add(Label192)
        TabPage9.Controls.Add(Label190)
        TabPage9.Controls.Add(Label189)
        TabPage9.Controls.Add(Label187)
        TabPage9.Controls.Add(Label186)
        TabPage9.Controls.Add(Label185)
        TabPage9.Controls.Add(Label184)
        TabPage9.Controls.Add(HScrollBar33)
        TabPage9.Controls.Add(HScrollBar34)
        TabPage9.Controls.Add(Label173)
        TabPage9.Controls.Add(Label174)
        TabPage9.Controls.Add(Label175)
        TabPage9.Controls.Add(HScrollBar35)
        TabPage9.Controls.Add(HScrollBar36)
        TabPage9.Controls.Add(HScrollBar37)
        TabPage9.Controls.Add(Label176)
        TabPage9.Controls.Add(Label177)
        TabPage9.Controls.Add(Label178)
        TabPage9.Controls.Add(HScrollBar38)
        TabPage9.Controls.Add(HScrollBar39)
        TabPage9.Controls.Add(HScrollBar40)
        TabPage9.Controls.Add(Label179)
        TabPage9.Controls.Add(Label180)
        TabPage9.Controls.Add(Label181)
        TabPage9.Controls.Add(HScrollBar41)
        TabPage9.Controls.Add(HScrollBar30)
        TabPage9.Controls.Add(HScrollBar31)
        TabPage9.Controls.Add(Label170)
        TabPage9.Controls.Add(Label171)
        TabPage9.Controls.Add(Label172)
        TabPage9.Controls.Add(HScrollBar32)
        TabPage9.Controls.Add(HScrollBar27)
        TabPage9.Controls.Add(HScrollBar28)
        TabPage9.Controls.Add(Label167)
        TabPage9.Controls.Add(Label168)
        TabPage9.Controls.Add(Label169)
        TabPage9.Controls.Add(HScrollBar29)
        TabPage9.Controls.Add(HScrollBar26)
        TabPage9.Controls.Add(HScrollBar25)
        TabPage9.Controls.Add(Label166)
        TabPage9.Controls.Add(Label165)
        TabPage9.Controls.Add(Label164)
        TabPage9.Controls.Add(HScrollBar24)
        TabPage9.Controls.Add(Label300)
        TabPage9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        TabPage9.Location = New System.Drawing.Point(4, 22)
        TabPage9.Name = "TabPage9"
        TabPage9.Size = New System.Drawing.Size(499, 305)
        TabPage9.TabIndex = 9
        TabPage9.Text = "EQ"
        TabPage9.ToolTipText = "EQ and pEQ setup"
        '
        'Label296
        '
        Label296.AutoSize = True
        Label296.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Label296.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label296.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label296.ForeColor = System.Drawing.Color.Red
        Label296.Location = New System.Drawing.Point(225, 258)
        Label296.Name = "Label296"
        Label296.Size = New System.Drawing.Size(40, 15)
        Label296.TabIndex = 342
        Label296.Text = "HIGH"
        '
        'Label295
        '
        Label295.AutoSize = True
        Label295.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Label295.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label295.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label295.ForeColor = System.Drawing.Color.Green
        Label295.Location = New System.Drawing.Point(229, 184)
        Label295.Name = "Label295"
        Label295.Size = New System.Drawing.Size(32, 15)
        Label295.TabIndex = 341
        Label295.Text = "MID"
        '
        'Label294
        '
        Label294.AutoSize = True
        Label294.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Label294.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label294.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label294.ForeColor = System.Drawing.Color.Blue
        Label294.Location = New System.Drawing.Point(227, 107)
        Label294.Name = "Label294"
        Label294.Size = New System.Drawing.Size(37, 15)
        Label294.TabIndex = 340
        Label294.Text = "LOW"
        '
        'Label305
        '
        Label305.BackColor = System.Drawing.Color.Red
        Label305.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label305.ForeColor = System.Drawing.Color.White
        Label305.Location = New System.Drawing.Point(498, 80)
        Label305.Name = "Label305"
        Label305.Size = New System.Drawing.Size(1, 225)
        Label305.TabIndex = 511
        '
        'Label304
        '
        Label304.BackColor = System.Drawing.Color.Red
        Label304.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label304.ForeColor = System.Drawing.Color.White
        Label304.Location = New System.Drawing.Point(-1, 304)
        Label304.Name = "Label304"
        Label304.Size = New System.Drawing.Size(500, 1)
        Label304.TabIndex = 510
        '
        'Label303
        '
        Label303.BackColor = System.Drawing.Color.Red
        Label303.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label303.ForeColor = System.Drawing.Color.White
        Label303.Location = New System.Drawing.Point(0, 81)
        Label303.Name = "Label303"
        Label303.Size = New System.Drawing.Size(1, 225)
        Label303.TabIndex = 509
        '
        'Label302
        '
        Label302.AutoSize = True
        Label302.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Label302.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label302.ForeColor = System.Drawing.Color.Blue
        Label302.Location = New System.Drawing.Point(356, 62)
        Label302.Name = "Label302"
        Label302.Size = New System.Drawing.Size(117, 15)
        Label302.TabIndex = 508
        Label302.Text = "PROC EQUALIZER"
        '
        'Label301
        '
        Label301.AutoSize = True
        Label301.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Label301.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label301.ForeColor = System.Drawing.Color.Blue
        Label301.Location = New System.Drawing.Point(76, 62)
        Label301.Name = "Label301"
        Label301.Size = New System.Drawing.Size(105, 15)
        Label301.TabIndex = 507
        Label301.Text = "MIC EQUALIZER"
        '
        'Label299
        '
        Label299.BackColor = System.Drawing.Color.Red
        Label299.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label299.ForeColor = System.Drawing.Color.White
        Label299.Location = New System.Drawing.Point(-2, 229)
        Label299.Name = "Label299"
        Label299.Size = New System.Drawing.Size(500, 1)
        Label299.TabIndex = 505
        '
        'Label298
        '
        Label298.BackColor = System.Drawing.Color.Red
        Label298.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label298.ForeColor = System.Drawing.Color.White
        Label298.Location = New System.Drawing.Point(-1, 80)
        Label298.Name = "Label298"
        Label298.Size = New System.Drawing.Size(500, 1)
        Label298.TabIndex = 504
        '
        'Label297
        '
        Label297.BackColor = System.Drawing.Color.Red
        Label297.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label297.ForeColor = System.Drawing.Color.White
        Label297.Location = New System.Drawing.Point(-2, 153)
        Label297.Name = "Label297"
        Label297.Size = New System.Drawing.Size(500, 1)
        Label297.TabIndex = 503
        '
        'BtpEQtab
        '
        BtpEQtab.BackColor = System.Drawing.Color.Gainsboro
        BtpEQtab.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtpEQtab.ForeColor = System.Drawing.Color.Black
        BtpEQtab.Location = New System.Drawing.Point(425, 1)
        BtpEQtab.Name = "BtpEQtab"
        BtpEQtab.Size = New System.Drawing.Size(68, 22)
        BtpEQtab.TabIndex = 339
        BtpEQtab.Text = "pEQ CHART"
        BtpEQtab.UseVisualStyleBackColor = False
        '
        'BtEQtab
        '
        BtEQtab.BackColor = System.Drawing.Color.Gainsboro
        BtEQtab.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtEQtab.ForeColor = System.Drawing.Color.Black
        BtEQtab.Location = New System.Drawing.Point(358, 1)
        BtEQtab.Name = "BtEQtab"
        BtEQtab.Size = New System.Drawing.Size(63, 22)
        BtEQtab.TabIndex = 338
        BtEQtab.Text = "EQ CHART"
        BtEQtab.UseVisualStyleBackColor = False
        '
        'Label191
        '
        Label191.ForeColor = System.Drawing.Color.PowderBlue
        Label191.Location = New System.Drawing.Point(177, 261)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(55, 13)
        Label191.TabIndex = 337
        Label191.Text = "+00"
        '
        'Label188
        '
        Label188.ForeColor = System.Drawing.Color.PowderBlue
        Label188.Location = New System.Drawing.Point(177, 187)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(55, 13)
        Label188.TabIndex = 336
        Label188.Text = "+00"
        '
        'Label203
        '
        Label203.AutoSize = True
        Label203.BackColor = System.Drawing.Color.Black
        Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label203.ForeColor = System.Drawing.Color.Red
        Label203.Location = New System.Drawing.Point(6, 3)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(259, 18)
        Label203.TabIndex = 335
        Label203.Text = "Parametric Microphone Equalizer"
        Label203.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(RadioButton9)
        GroupBox2.Controls.Add(RadioButton8)
        GroupBox2.Controls.Add(RadioButton7)
        GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        GroupBox2.Location = New System.Drawing.Point(259, 25)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(196, 35)
        GroupBox2.TabIndex = 334
        GroupBox2.TabStop = False
        GroupBox2.Text = "AMC RELEASE TIME"
        '
        'RadioButton9
        '
        RadioButton9.AutoSize = True
        RadioButton9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        RadioButton9.Location = New System.Drawing.Point(130, 12)
        RadioButton9.Name = "RadioButton9"
        RadioButton9.Size = New System.Drawing.Size(61, 17)
        RadioButton9.TabIndex = 4
        RadioButton9.TabStop = True
        RadioButton9.Text = "SLOW"
        RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        RadioButton8.AutoSize = True
        RadioButton8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        RadioButton8.Location = New System.Drawing.Point(72, 12)
        RadioButton8.Name = "RadioButton8"
        RadioButton8.Size = New System.Drawing.Size(48, 17)
        RadioButton8.TabIndex = 3
        RadioButton8.TabStop = True
        RadioButton8.Text = "MID"
        RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        RadioButton7.AutoSize = True
        RadioButton7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        RadioButton7.Location = New System.Drawing.Point(6, 12)
        RadioButton7.Name = "RadioButton7"
        RadioButton7.Size = New System.Drawing.Size(56, 17)
        RadioButton7.TabIndex = 2
        RadioButton7.TabStop = True
        RadioButton7.Text = "FAST"
        RadioButton7.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(RadioButton6)
        GroupBox1.Controls.Add(RadioButton5)
        GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        GroupBox1.Location = New System.Drawing.Point(8, 25)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(152, 35)
        GroupBox1.TabIndex = 333
        GroupBox1.TabStop = False
        GroupBox1.Text = "PROC TYPE"
        '
        'RadioButton6
        '
        RadioButton6.AutoSize = True
        RadioButton6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        RadioButton6.Location = New System.Drawing.Point(83, 13)
        RadioButton6.Name = "RadioButton6"
        RadioButton6.Size = New System.Drawing.Size(51, 17)
        RadioButton6.TabIndex = 1
        RadioButton6.TabStop = True
        RadioButton6.Text = "AMC"
        RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        RadioButton5.AutoSize = True
        RadioButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        RadioButton5.Location = New System.Drawing.Point(6, 13)
        RadioButton5.Name = "RadioButton5"
        RadioButton5.Size = New System.Drawing.Size(59, 17)
        RadioButton5.TabIndex = 0
        RadioButton5.TabStop = True
        RadioButton5.Text = "PROC"
        RadioButton5.UseVisualStyleBackColor = True
        '
        'Label201
        '
        Label201.ForeColor = System.Drawing.Color.PowderBlue
        Label201.Location = New System.Drawing.Point(452, 280)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(42, 13)
        Label201.TabIndex = 332
        Label201.Text = "01"
        '
        'Label200
        '
        Label200.ForeColor = System.Drawing.Color.PowderBlue
        Label200.Location = New System.Drawing.Point(452, 261)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(42, 13)
        Label200.TabIndex = 331
        Label200.Text = "+00"
        '
        'Label199
        '
        Label199.AutoSize = True
        Label199.ForeColor = System.Drawing.Color.PowderBlue
        Label199.Location = New System.Drawing.Point(452, 241)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(27, 13)
        Label199.TabIndex = 330
        Label199.Text = "OFF"
        '
        'Label198
        '
        Label198.ForeColor = System.Drawing.Color.PowderBlue
        Label198.Location = New System.Drawing.Point(452, 206)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(42, 13)
        Label198.TabIndex = 329
        Label198.Text = "01"
        '
        'Label197
        '
        Label197.ForeColor = System.Drawing.Color.PowderBlue
        Label197.Location = New System.Drawing.Point(452, 185)
        Label197.Name = "Label197"
        Label197.Size = New System.Drawing.Size(42, 13)
        Label197.TabIndex = 328
        Label197.Text = "+00"
        '
        'Label196
        '
        Label196.AutoSize = True
        Label196.ForeColor = System.Drawing.Color.PowderBlue
        Label196.Location = New System.Drawing.Point(452, 167)
        Label196.Name = "Label196"
        Label196.Size = New System.Drawing.Size(27, 13)
        Label196.TabIndex = 327
        Label196.Text = "OFF"
        '
        'Label195
        '
        Label195.ForeColor = System.Drawing.Color.PowderBlue
        Label195.Location = New System.Drawing.Point(452, 128)
        Label195.Name = "Label195"
        Label195.Size = New System.Drawing.Size(42, 13)
        Label195.TabIndex = 326
        Label195.Text = "01"
        '
        'Label194
        '
        Label194.ForeColor = System.Drawing.Color.PowderBlue
        Label194.Location = New System.Drawing.Point(452, 108)
        Label194.Name = "Label194"
        Label194.Size = New System.Drawing.Size(42, 13)
        Label194.TabIndex = 325
        Label194.Text = "+00"
        '
        'Label193
        '
        Label193.AutoSize = True
        Label193.ForeColor = System.Drawing.Color.PowderBlue
        Label193.Location = New System.Drawing.Point(452, 88)
        Label193.Name = "Label193"
        Label193.Size = New System.Drawing.Size(27, 13)
        Label193.TabIndex = 324
        Label193.Text = "OFF"
        '
        'Label192
        '
        Label192.ForeColor = System.Drawing.Color.PowderBlue
        Label192.Location = New System.Drawing.Point(177, 280)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(55, 13)
        Label192.TabIndex = 323
        Label192.Text = "01"
        '
        'Label190
        '
        Label190.AutoSize = True
        Label190.ForeColor = System.Drawing.Color.PowderBlue
        Label190.Location = New System.Drawing.Point(177, 241)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(27, 13)
        Label190.TabIndex = 321
        Label190.Text = "OFF"
        '
        'Label189
        '
        Label189.ForeColor = System.Drawing.Color.PowderBlue
        Label189.Location = New System.Drawing.Point(177, 207)
        Label189.Name = "Label189"
        Label189.Size = New System.Drawing.Size(55, 13)
        Label189.TabIndex = 320
        Label189.Text = "01"
        '
        'Label187
        '
        Label187.AutoSize = True
        Label187.ForeColor = System.Drawing.Color.PowderBlue
        Label187.Location = New System.Drawing.Point(177, 167)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(27, 13)
        Label187.TabIndex = 318
        Label187.Text = "OFF"
        '
        'Label186
        '
        Label186.ForeColor = System.Drawing.Color.PowderBlue
        Label186.Location = New System.Drawing.Point(177, 130)
        Label186.Name = "Label186"
        Label186.Size = New System.Drawing.Size(55, 13)
        Label186.TabIndex = 316
        Label186.Text = "01"
        '
        'Label185
        '
        Label185.ForeColor = System.Drawing.Color.PowderBlue
        Label185.Location = New System.Drawing.Point(177, 110)
        Label185.Name = "Label185"
        Label185.Size = New System.Drawing.Size(55, 13)
        Label185.TabIndex = 315
        Label185.Text = "+00"
        '
        'Label184
        '
        Label184.AutoSize = True
        Label184.ForeColor = System.Drawing.Color.PowderBlue
        Label184.Location = New System.Drawing.Point(177, 90)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(27, 13)
        Label184.TabIndex = 314
        Label184.Text = "OFF"
        '
        'HScrollBar33
        '
        HScrollBar33.LargeChange = 1
        HScrollBar33.Location = New System.Drawing.Point(351, 86)
        HScrollBar33.Maximum = 7
        HScrollBar33.Name = "HScrollBar33"
        HScrollBar33.Size = New System.Drawing.Size(100, 17)
        HScrollBar33.TabIndex = 311
        '
        'HScrollBar34
        '
        HScrollBar34.LargeChange = 1
        HScrollBar34.Location = New System.Drawing.Point(351, 106)
        HScrollBar34.Maximum = 10
        HScrollBar34.Minimum = -20
        HScrollBar34.Name = "HScrollBar34"
        HScrollBar34.Size = New System.Drawing.Size(100, 17)
        HScrollBar34.TabIndex = 310
        '
        'Label173
        '
        Label173.AutoSize = True
        Label173.BackColor = System.Drawing.Color.Black
        Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label173.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label173.Location = New System.Drawing.Point(270, 280)
        Label173.Name = "Label173"
        Label173.Size = New System.Drawing.Size(79, 13)
        Label173.TabIndex = 309
        Label173.Text = "pEQ3 BWTH"
        Label173.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label174
        '
        Label174.AutoSize = True
        Label174.BackColor = System.Drawing.Color.Black
        Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label174.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label174.Location = New System.Drawing.Point(270, 259)
        Label174.Name = "Label174"
        Label174.Size = New System.Drawing.Size(80, 13)
        Label174.TabIndex = 308
        Label174.Text = "pEQ3 LEVEL"
        Label174.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label175
        '
        Label175.AutoSize = True
        Label175.BackColor = System.Drawing.Color.Black
        Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label175.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label175.Location = New System.Drawing.Point(270, 239)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(75, 13)
        Label175.TabIndex = 307
        Label175.Text = "pEQ3 FREQ"
        Label175.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar35
        '
        HScrollBar35.LargeChange = 1
        HScrollBar35.Location = New System.Drawing.Point(351, 126)
        HScrollBar35.Maximum = 10
        HScrollBar35.Name = "HScrollBar35"
        HScrollBar35.Size = New System.Drawing.Size(100, 17)
        HScrollBar35.TabIndex = 306
        HScrollBar35.Value = 1
        '
        'HScrollBar36
        '
        HScrollBar36.LargeChange = 1
        HScrollBar36.Location = New System.Drawing.Point(351, 163)
        HScrollBar36.Maximum = 9
        HScrollBar36.Name = "HScrollBar36"
        HScrollBar36.Size = New System.Drawing.Size(100, 17)
        HScrollBar36.TabIndex = 305
        '
        'HScrollBar37
        '
        HScrollBar37.LargeChange = 1
        HScrollBar37.Location = New System.Drawing.Point(351, 183)
        HScrollBar37.Maximum = 10
        HScrollBar37.Minimum = -20
        HScrollBar37.Name = "HScrollBar37"
        HScrollBar37.Size = New System.Drawing.Size(100, 17)
        HScrollBar37.TabIndex = 304
        '
        'Label176
        '
        Label176.AutoSize = True
        Label176.BackColor = System.Drawing.Color.Black
        Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label176.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label176.Location = New System.Drawing.Point(270, 206)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(79, 13)
        Label176.TabIndex = 303
        Label176.Text = "pEQ2 BWTH"
        Label176.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label177
        '
        Label177.AutoSize = True
        Label177.BackColor = System.Drawing.Color.Black
        Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label177.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label177.Location = New System.Drawing.Point(270, 185)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(80, 13)
        Label177.TabIndex = 302
        Label177.Text = "pEQ2 LEVEL"
        Label177.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label178
        '
        Label178.AutoSize = True
        Label178.BackColor = System.Drawing.Color.Black
        Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label178.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label178.Location = New System.Drawing.Point(270, 165)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(75, 13)
        Label178.TabIndex = 301
        Label178.Text = "pEQ2 FREQ"
        Label178.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar38
        '
        HScrollBar38.LargeChange = 1
        HScrollBar38.Location = New System.Drawing.Point(351, 203)
        HScrollBar38.Maximum = 10
        HScrollBar38.Name = "HScrollBar38"
        HScrollBar38.Size = New System.Drawing.Size(100, 17)
        HScrollBar38.TabIndex = 300
        HScrollBar38.Value = 1
        '
        'HScrollBar39
        '
        HScrollBar39.LargeChange = 1
        HScrollBar39.Location = New System.Drawing.Point(351, 239)
        HScrollBar39.Maximum = 18
        HScrollBar39.Name = "HScrollBar39"
        HScrollBar39.Size = New System.Drawing.Size(100, 17)
        HScrollBar39.TabIndex = 299
        '
        'HScrollBar40
        '
        HScrollBar40.LargeChange = 1
        HScrollBar40.Location = New System.Drawing.Point(351, 259)
        HScrollBar40.Maximum = 10
        HScrollBar40.Minimum = -20
        HScrollBar40.Name = "HScrollBar40"
        HScrollBar40.Size = New System.Drawing.Size(100, 17)
        HScrollBar40.TabIndex = 298
        '
        'Label179
        '
        Label179.AutoSize = True
        Label179.BackColor = System.Drawing.Color.Black
        Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label179.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label179.Location = New System.Drawing.Point(270, 129)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(79, 13)
        Label179.TabIndex = 297
        Label179.Text = "pEQ1 BWTH"
        Label179.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label180
        '
        Label180.AutoSize = True
        Label180.BackColor = System.Drawing.Color.Black
        Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label180.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label180.Location = New System.Drawing.Point(270, 108)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(80, 13)
        Label180.TabIndex = 296
        Label180.Text = "pEQ1 LEVEL"
        Label180.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label181
        '
        Label181.AutoSize = True
        Label181.BackColor = System.Drawing.Color.Black
        Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label181.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label181.Location = New System.Drawing.Point(270, 88)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(75, 13)
        Label181.TabIndex = 295
        Label181.Text = "pEQ1 FREQ"
        Label181.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar41
        '
        HScrollBar41.LargeChange = 1
        HScrollBar41.Location = New System.Drawing.Point(351, 279)
        HScrollBar41.Maximum = 10
        HScrollBar41.Name = "HScrollBar41"
        HScrollBar41.Size = New System.Drawing.Size(100, 17)
        HScrollBar41.TabIndex = 294
        HScrollBar41.Value = 1
        '
        'HScrollBar30
        '
        HScrollBar30.LargeChange = 1
        HScrollBar30.Location = New System.Drawing.Point(76, 239)
        HScrollBar30.Maximum = 18
        HScrollBar30.Name = "HScrollBar30"
        HScrollBar30.Size = New System.Drawing.Size(100, 17)
        HScrollBar30.TabIndex = 293
        '
        'HScrollBar31
        '
        HScrollBar31.LargeChange = 1
        HScrollBar31.Location = New System.Drawing.Point(76, 259)
        HScrollBar31.Maximum = 10
        HScrollBar31.Minimum = -20
        HScrollBar31.Name = "HScrollBar31"
        HScrollBar31.Size = New System.Drawing.Size(100, 17)
        HScrollBar31.TabIndex = 292
        '
        'Label170
        '
        Label170.AutoSize = True
        Label170.BackColor = System.Drawing.Color.Black
        Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label170.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label170.Location = New System.Drawing.Point(2, 282)
        Label170.Name = "Label170"
        Label170.Size = New System.Drawing.Size(72, 13)
        Label170.TabIndex = 291
        Label170.Text = "EQ3 BWTH"
        Label170.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label171
        '
        Label171.AutoSize = True
        Label171.BackColor = System.Drawing.Color.Black
        Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label171.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label171.Location = New System.Drawing.Point(2, 261)
        Label171.Name = "Label171"
        Label171.Size = New System.Drawing.Size(73, 13)
        Label171.TabIndex = 290
        Label171.Text = "EQ3 LEVEL"
        Label171.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label172
        '
        Label172.AutoSize = True
        Label172.BackColor = System.Drawing.Color.Black
        Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label172.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label172.Location = New System.Drawing.Point(2, 241)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(68, 13)
        Label172.TabIndex = 289
        Label172.Text = "EQ3 FREQ"
        Label172.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar32
        '
        HScrollBar32.LargeChange = 1
        HScrollBar32.Location = New System.Drawing.Point(76, 279)
        HScrollBar32.Maximum = 10
        HScrollBar32.Name = "HScrollBar32"
        HScrollBar32.Size = New System.Drawing.Size(100, 17)
        HScrollBar32.TabIndex = 288
        HScrollBar32.Value = 1
        '
        'HScrollBar27
        '
        HScrollBar27.LargeChange = 1
        HScrollBar27.Location = New System.Drawing.Point(76, 165)
        HScrollBar27.Maximum = 9
        HScrollBar27.Name = "HScrollBar27"
        HScrollBar27.Size = New System.Drawing.Size(100, 17)
        HScrollBar27.TabIndex = 287
        '
        'HScrollBar28
        '
        HScrollBar28.LargeChange = 1
        HScrollBar28.Location = New System.Drawing.Point(76, 185)
        HScrollBar28.Maximum = 10
        HScrollBar28.Minimum = -20
        HScrollBar28.Name = "HScrollBar28"
        HScrollBar28.Size = New System.Drawing.Size(100, 17)
        HScrollBar28.TabIndex = 286
        '
        'Label167
        '
        Label167.AutoSize = True
        Label167.BackColor = System.Drawing.Color.Black
        Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label167.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label167.Location = New System.Drawing.Point(2, 208)
        Label167.Name = "Label167"
        Label167.Size = New System.Drawing.Size(72, 13)
        Label167.TabIndex = 285
        Label167.Text = "EQ2 BWTH"
        Label167.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label168
        '
        Label168.AutoSize = True
        Label168.BackColor = System.Drawing.Color.Black
        Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label168.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label168.Location = New System.Drawing.Point(2, 187)
        Label168.Name = "Label168"
        Label168.Size = New System.Drawing.Size(73, 13)
        Label168.TabIndex = 284
        Label168.Text = "EQ2 LEVEL"
        Label168.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label169
        '
        Label169.AutoSize = True
        Label169.BackColor = System.Drawing.Color.Black
        Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label169.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label169.Location = New System.Drawing.Point(2, 167)
        Label169.Name = "Label169"
        Label169.Size = New System.Drawing.Size(68, 13)
        Label169.TabIndex = 283
        Label169.Text = "EQ2 FREQ"
        Label169.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar29
        '
        HScrollBar29.LargeChange = 1
        HScrollBar29.Location = New System.Drawing.Point(76, 205)
        HScrollBar29.Maximum = 10
        HScrollBar29.Name = "HScrollBar29"
        HScrollBar29.Size = New System.Drawing.Size(100, 17)
        HScrollBar29.TabIndex = 282
        HScrollBar29.Value = 1
        '
        'HScrollBar26
        '
        HScrollBar26.LargeChange = 1
        HScrollBar26.Location = New System.Drawing.Point(76, 128)
        HScrollBar26.Maximum = 10
        HScrollBar26.Name = "HScrollBar26"
        HScrollBar26.Size = New System.Drawing.Size(100, 17)
        HScrollBar26.TabIndex = 281
        HScrollBar26.Value = 1
        '
        'HScrollBar25
        '
        HScrollBar25.LargeChange = 1
        HScrollBar25.Location = New System.Drawing.Point(76, 108)
        HScrollBar25.Maximum = 10
        HScrollBar25.Minimum = -20
        HScrollBar25.Name = "HScrollBar25"
        HScrollBar25.Size = New System.Drawing.Size(100, 17)
        HScrollBar25.TabIndex = 280
        '
        'Label166
        '
        Label166.AutoSize = True
        Label166.BackColor = System.Drawing.Color.Black
        Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label166.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label166.Location = New System.Drawing.Point(2, 131)
        Label166.Name = "Label166"
        Label166.Size = New System.Drawing.Size(72, 13)
        Label166.TabIndex = 279
        Label166.Text = "EQ1 BWTH"
        Label166.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label165
        '
        Label165.AutoSize = True
        Label165.BackColor = System.Drawing.Color.Black
        Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label165.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label165.Location = New System.Drawing.Point(2, 110)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(73, 13)
        Label165.TabIndex = 278
        Label165.Text = "EQ1 LEVEL"
        Label165.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label164
        '
        Label164.AutoSize = True
        Label164.BackColor = System.Drawing.Color.Black
        Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label164.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Label164.Location = New System.Drawing.Point(2, 90)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(68, 13)
        Label164.TabIndex = 277
        Label164.Text = "EQ1 FREQ"
        Label164.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar24
        '
        HScrollBar24.LargeChange = 1
        HScrollBar24.Location = New System.Drawing.Point(76, 88)
        HScrollBar24.Maximum = 7
        HScrollBar24.Name = "HScrollBar24"
        HScrollBar24.Size = New System.Drawing.Size(100, 17)
        HScrollBar24.TabIndex = 0
        '
        'Label300
        '
        Label300.BackColor = System.Drawing.Color.Red
        Label300.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label300.ForeColor = System.Drawing.Color.White
        Label300.Location = New System.Drawing.Point(246, 80)
        Label300.Name = "Label300"
        Label300.Size = New System.Drawing.Size(1, 225)
        Label300.TabIndex = 506
        '
        'TabPage7
        '
        TabPage7.BackColor = System.Drawing.Color.Black
        TabPage7.Controls.Add(Button173)
        TabPage7.Controls.Add(CmbTimerScanCH)
        TabPage7.Controls.Add(LblCH)
        TabPage7.Controls.Add(LblCH6)
        TabPage7.Controls.Add(LblSubCHMode)
        TabPage7.Controls.Add(LblSubCH6)
        TabPage7.Controls.Add(LblMainCHMode)
        TabPage7.Controls.Add(LblMainCH6)
        TabPage7.Controls.Add(ChkMemScanCH6)
        TabPage7.Controls.Add(BtMrtx6)
        TabPage7.Controls.Add(BtChExit)
        TabPage7.Controls.Add(BtChCTCSS)
        TabPage7.Controls.Add(BtChScan)
        TabPage7.Controls.Add(BtChSave)
        TabPage7.Controls.Add(BtChLoad)
        TabPage7.Controls.Add(BtMrtx5)
        TabPage7.Controls.Add(BtMrtx4)
        TabPage7.Controls.Add(BtMrtx3)
        TabPage7.Controls.Add(BtMrtx2)
        TabPage7.Controls.Add(BtMrtx1)
        TabPage7.Controls.Add(CmbCodeCH5)
        TabPage7.Controls.Add(CmbCodeCH4)
        TabPage7.Controls.Add(CmbCodeCH3)
        TabPage7.Controls.Add(CmbCodeCH2)
        TabPage7.Controls.Add(Label161)
        TabPage7.Controls.Add(CmbCodeCH1)
        TabPage7.Controls.Add(Label160)
        TabPage7.Controls.Add(Label159)
        TabPage7.Controls.Add(TxtRxCH5)
        TabPage7.Controls.Add(TxtRxCH4)
        TabPage7.Controls.Add(TxtRxCH3)
        TabPage7.Controls.Add(TxtRxCH2)
        TabPage7.Controls.Add(TxtRxCH1)
        TabPage7.Controls.Add(Label158)
        TabPage7.Controls.Add(LblCH5)
        TabPage7.Controls.Add(LblCH4)
        TabPage7.Controls.Add(LblCH3)
        TabPage7.Controls.Add(LblCH2)
        TabPage7.Controls.Add(LblCH1)
        TabPage7.Controls.Add(TxtTxCH5)
        TabPage7.Controls.Add(TxtTxCH4)
        TabPage7.Controls.Add(TxtTxCH3)
        TabPage7.Controls.Add(TxtTxCH2)
        TabPage7.Controls.Add(TxtTxCH1)
        TabPage7.Location = New System.Drawing.Point(4, 22)
        TabPage7.Name = "TabPage7"
        TabPage7.Size = New System.Drawing.Size(499, 305)
        TabPage7.TabIndex = 7
        TabPage7.Text = "RPT"
        TabPage7.ToolTipText = "FM REPEATER for 10m and 6m"
        '
        'Button173
        '
        Button173.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Button173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button173.ForeColor = System.Drawing.Color.Black
        Button173.Location = New System.Drawing.Point(387, 32)
        Button173.Name = "Button173"
        Button173.Size = New System.Drawing.Size(79, 22)
        Button173.TabIndex = 347
        Button173.Text = "FM-N"
        Button173.UseVisualStyleBackColor = False
        '
        'CmbTimerScanCH
        '
        CmbTimerScanCH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CmbTimerScanCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CmbTimerScanCH.FormattingEnabled = True
        CmbTimerScanCH.Items.AddRange(New Object() {"0.5", "1.0", "1.5", "2.0", "2.5", "3.0", "3.5", "4.0", "4.5", "5.0"})
        CmbTimerScanCH.Location = New System.Drawing.Point(130, 233)
        CmbTimerScanCH.Name = "CmbTimerScanCH"
    End Sub


End Class
