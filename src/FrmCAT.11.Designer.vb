Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Me.TxtCatResult14.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult14.TabIndex = 13
        Me.TxtCatResult14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult13
        '
        Me.TxtCatResult13.Location = New System.Drawing.Point(169, 167)
        Me.TxtCatResult13.Name = "TxtCatResult13"
        Me.TxtCatResult13.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult13.TabIndex = 12
        Me.TxtCatResult13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult12
        '
        Me.TxtCatResult12.Location = New System.Drawing.Point(169, 142)
        Me.TxtCatResult12.Name = "TxtCatResult12"
        Me.TxtCatResult12.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult12.TabIndex = 11
        Me.TxtCatResult12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult11
        '
        Me.TxtCatResult11.Location = New System.Drawing.Point(169, 117)
        Me.TxtCatResult11.Name = "TxtCatResult11"
        Me.TxtCatResult11.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult11.TabIndex = 10
        Me.TxtCatResult11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult10
        '
        Me.TxtCatResult10.Location = New System.Drawing.Point(169, 92)
        Me.TxtCatResult10.Name = "TxtCatResult10"
        Me.TxtCatResult10.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult10.TabIndex = 9
        Me.TxtCatResult10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult9
        '
        Me.TxtCatResult9.Location = New System.Drawing.Point(169, 67)
        Me.TxtCatResult9.Name = "TxtCatResult9"
        Me.TxtCatResult9.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult9.TabIndex = 8
        Me.TxtCatResult9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult8
        '
        Me.TxtCatResult8.Location = New System.Drawing.Point(169, 42)
        Me.TxtCatResult8.Name = "TxtCatResult8"
        Me.TxtCatResult8.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult8.TabIndex = 7
        Me.TxtCatResult8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult7
        '
        Me.TxtCatResult7.Location = New System.Drawing.Point(43, 192)
        Me.TxtCatResult7.Name = "TxtCatResult7"
        Me.TxtCatResult7.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult7.TabIndex = 6
        Me.TxtCatResult7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult6
        '
        Me.TxtCatResult6.Location = New System.Drawing.Point(43, 167)
        Me.TxtCatResult6.Name = "TxtCatResult6"
        Me.TxtCatResult6.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult6.TabIndex = 5
        Me.TxtCatResult6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult5
        '
        Me.TxtCatResult5.Location = New System.Drawing.Point(43, 142)
        Me.TxtCatResult5.Name = "TxtCatResult5"
        Me.TxtCatResult5.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult5.TabIndex = 4
        Me.TxtCatResult5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult4
        '
        Me.TxtCatResult4.Location = New System.Drawing.Point(43, 117)
        Me.TxtCatResult4.Name = "TxtCatResult4"
        Me.TxtCatResult4.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult4.TabIndex = 3
        Me.TxtCatResult4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult3
        '
        Me.TxtCatResult3.Location = New System.Drawing.Point(43, 92)
        Me.TxtCatResult3.Name = "TxtCatResult3"
        Me.TxtCatResult3.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult3.TabIndex = 2
        Me.TxtCatResult3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult2
        '
        Me.TxtCatResult2.Location = New System.Drawing.Point(43, 67)
        Me.TxtCatResult2.Name = "TxtCatResult2"
        Me.TxtCatResult2.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult2.TabIndex = 1
        Me.TxtCatResult2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult1
        '
        Me.TxtCatResult1.Location = New System.Drawing.Point(43, 42)
        Me.TxtCatResult1.Name = "TxtCatResult1"
        Me.TxtCatResult1.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult1.TabIndex = 0
        Me.TxtCatResult1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label249.ForeColor = System.Drawing.Color.Azure
        Me.Label249.Location = New System.Drawing.Point(0, 126)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(39, 12)
        Me.Label249.TabIndex = 508
        Me.Label249.Text = "WF LVL"
        '
        'Button141
        '
        Me.Button141.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button141.Location = New System.Drawing.Point(86, 287)
        Me.Button141.Name = "Button141"
        Me.Button141.Size = New System.Drawing.Size(48, 23)
        Me.Button141.TabIndex = 252
        Me.Button141.Text = "TEST"
        Me.Button141.UseVisualStyleBackColor = False
        Me.Button141.Visible = False
        '
        'LblWidth
        '
        Me.LblWidth.AutoSize = True
        Me.LblWidth.BackColor = System.Drawing.Color.Black
        Me.LblWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWidth.ForeColor = System.Drawing.Color.Azure
        Me.LblWidth.Location = New System.Drawing.Point(198, 110)
        Me.LblWidth.Name = "LblWidth"
        Me.LblWidth.Size = New System.Drawing.Size(31, 12)
        Me.LblWidth.TabIndex = 257
        Me.LblWidth.Text = "MAIN"
        Me.LblWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button76
        '
        Me.Button76.AutoSize = True
        Me.Button76.BackColor = System.Drawing.Color.Red
        Me.Button76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button76.ForeColor = System.Drawing.Color.Black
        Me.Button76.Location = New System.Drawing.Point(66, 1)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(161, 22)
        Me.Button76.TabIndex = 280
        Me.Button76.Text = "** DETECTED HI-SWR **"
        Me.Button76.UseVisualStyleBackColor = False
        Me.Button76.Visible = False
        '
        'Button148
        '
        Me.Button148.AutoSize = True
        Me.Button148.BackColor = System.Drawing.Color.LightGray
        Me.Button148.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button148.ForeColor = System.Drawing.Color.Blue
        Me.Button148.Location = New System.Drawing.Point(231, 3)
        Me.Button148.Name = "Button148"
        Me.Button148.Size = New System.Drawing.Size(94, 19)
        Me.Button148.TabIndex = 290
        Me.Button148.Text = "RENEW CAT/ANT"
        Me.Button148.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Maroon
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Red
        Me.Button13.Location = New System.Drawing.Point(2, 27)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(55, 30)
        Me.Button13.TabIndex = 80
        Me.Button13.Text = "OFF"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 6000
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.LightGray
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.Black
        Me.Button27.Location = New System.Drawing.Point(219, 27)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(50, 23)
        Me.Button27.TabIndex = 82
        Me.Button27.Text = "A<>B"
        Me.ToolTip2.SetToolTip(Me.Button27, "SWITCH MAIN/SUB")
        Me.Button27.UseVisualStyleBackColor = False
        '
        'BTrxA
        '
        Me.BTrxA.BackColor = System.Drawing.Color.Lime
        Me.BTrxA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTrxA.Location = New System.Drawing.Point(2, 65)
        Me.BTrxA.Name = "BTrxA"
        Me.BTrxA.Size = New System.Drawing.Size(17, 30)
        Me.BTrxA.TabIndex = 117
        Me.BTrxA.Text = "R"
        Me.ToolTip2.SetToolTip(Me.BTrxA, "MAIN RX ON/OFF")
        Me.BTrxA.UseVisualStyleBackColor = False
        '
        'BTrxB
        '
        Me.BTrxB.BackColor = System.Drawing.Color.Gainsboro
        Me.BTrxB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTrxB.Location = New System.Drawing.Point(2, 222)
        Me.BTrxB.Name = "BTrxB"
        Me.BTrxB.Size = New System.Drawing.Size(17, 30)
        Me.BTrxB.TabIndex = 118
        Me.BTrxB.Text = "R"
        Me.ToolTip2.SetToolTip(Me.BTrxB, "SUB RX ON/OFF")
        Me.BTrxB.UseVisualStyleBackColor = False
        '
        'BTtxA
        '
        Me.BTtxA.BackColor = System.Drawing.Color.Red
        Me.BTtxA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTtxA.Location = New System.Drawing.Point(2, 95)
        Me.BTtxA.Name = "BTtxA"
        Me.BTtxA.Size = New System.Drawing.Size(17, 30)
        Me.BTtxA.TabIndex = 119
        Me.BTtxA.Text = "T"
        Me.ToolTip2.SetToolTip(Me.BTtxA, "SWITCH TX MAIN/SUB")
        Me.BTtxA.UseVisualStyleBackColor = False
        '
        'BTtxB
        '
        Me.BTtxB.BackColor = System.Drawing.Color.Gainsboro
        Me.BTtxB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTtxB.Location = New System.Drawing.Point(2, 192)
        Me.BTtxB.Name = "BTtxB"
        Me.BTtxB.Size = New System.Drawing.Size(17, 30)
        Me.BTtxB.TabIndex = 120
        Me.BTtxB.Text = "T"
        Me.ToolTip2.SetToolTip(Me.BTtxB, "SWITCH TX MAIN/SUB")
        Me.BTtxB.UseVisualStyleBackColor = False
        '
        'LblModeSub
        '
        Me.LblModeSub.BackColor = System.Drawing.Color.Black
        Me.LblModeSub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblModeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModeSub.ForeColor = System.Drawing.Color.DarkGray
        Me.LblModeSub.Location = New System.Drawing.Point(263, 193)
        Me.LblModeSub.Name = "LblModeSub"
        Me.LblModeSub.Size = New System.Drawing.Size(65, 25)
        Me.LblModeSub.TabIndex = 140
        Me.LblModeSub.Text = "SUB"
        Me.LblModeSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button56
        '
        Me.Button56.BackColor = System.Drawing.Color.LightGray
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button56.ForeColor = System.Drawing.Color.Black
        Me.Button56.Location = New System.Drawing.Point(270, 27)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(50, 23)
        Me.Button56.TabIndex = 141
        Me.Button56.Text = "A = B"
        Me.ToolTip2.SetToolTip(Me.Button56, "COPY MAIN to SUB")
        Me.Button56.UseVisualStyleBackColor = False
        '
        'LblQrgAB
        '
        Me.LblQrgAB.BackColor = System.Drawing.Color.Black
        Me.LblQrgAB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQrgAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQrgAB.ForeColor = System.Drawing.Color.Red
        Me.LblQrgAB.Location = New System.Drawing.Point(211, 311)
        Me.LblQrgAB.Name = "LblQrgAB"
        Me.LblQrgAB.Size = New System.Drawing.Size(113, 21)
        Me.LblQrgAB.TabIndex = 142
        Me.LblQrgAB.Text = "TX: 123.456.789"
        Me.LblQrgAB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label2.Location = New System.Drawing.Point(135, 276)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "CAT => EXT1:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SerialPort2
        '
        Me.SerialPort2.BaudRate = 38400
        Me.SerialPort2.PortName = "COM13"
        '
        'LblFA
        '
        Me.LblFA.BackColor = System.Drawing.Color.Black
        Me.LblFA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblFA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFA.ForeColor = System.Drawing.Color.Azure
        Me.LblFA.Location = New System.Drawing.Point(211, 273)
        Me.LblFA.Name = "LblFA"
        Me.LblFA.Size = New System.Drawing.Size(113, 18)
        Me.LblFA.TabIndex = 144
        Me.LblFA.Text = "FA123.456.789;"
        Me.LblFA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk8chr
        '
        Me.Chk8chr.AutoSize = True
        Me.Chk8chr.ForeColor = System.Drawing.Color.DarkGray
        Me.Chk8chr.Location = New System.Drawing.Point(5, 274)
        Me.Chk8chr.Name = "Chk8chr"
        Me.Chk8chr.Size = New System.Drawing.Size(108, 17)
        Me.Chk8chr.TabIndex = 145
        Me.Chk8chr.Text = "TX 8chr old Ext.1"
        Me.Chk8chr.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 600000
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.LightGray
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.ForeColor = System.Drawing.Color.Red
        Me.Button32.Location = New System.Drawing.Point(117, 27)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(50, 23)
        Me.Button32.TabIndex = 233
        Me.Button32.Text = "MAIN"
        Me.ToolTip2.SetToolTip(Me.Button32, "Go to MAIN / A VFO")
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.LightGray
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.ForeColor = System.Drawing.Color.Black
        Me.Button33.Location = New System.Drawing.Point(168, 27)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(50, 23)
        Me.Button33.TabIndex = 234
        Me.Button33.Text = "SUB"
        Me.ToolTip2.SetToolTip(Me.Button33, "Go to SUB / B VFO")
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(109, 315)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 13)
        Me.Label11.TabIndex = 235
        Me.Label11.Text = "TX DETECT FREQ:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button102.Location = New System.Drawing.Point(231, 51)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(15, 12)
        Me.Button102.TabIndex = 236
        Me.Button102.Text = "-"
        Me.Button102.UseVisualStyleBackColor = False
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button103.Location = New System.Drawing.Point(232, 128)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(15, 12)
        Me.Button103.TabIndex = 237
        Me.Button103.Text = "-"
        Me.Button103.UseVisualStyleBackColor = False
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button104.Location = New System.Drawing.Point(232, 177)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(15, 12)
        Me.Button104.TabIndex = 238
        Me.Button104.Text = "-"
        Me.Button104.UseVisualStyleBackColor = False
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button105.Location = New System.Drawing.Point(231, 256)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(15, 12)
        Me.Button105.TabIndex = 239
        Me.Button105.Text = "-"
        Me.Button105.UseVisualStyleBackColor = False
        '
        'Button106
        '
        Me.Button106.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button106.Location = New System.Drawing.Point(213, 51)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(15, 12)
        Me.Button106.TabIndex = 240
        Me.Button106.Text = "-"
        Me.Button106.UseVisualStyleBackColor = False
        '
        'Button107
        '
        Me.Button107.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button107.Location = New System.Drawing.Point(214, 128)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(15, 12)
        Me.Button107.TabIndex = 241
        Me.Button107.Text = "-"
        Me.Button107.UseVisualStyleBackColor = False
        '
        'Button108
        '
        Me.Button108.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button108.Location = New System.Drawing.Point(213, 177)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(15, 12)
        Me.Button108.TabIndex = 242
        Me.Button108.Text = "-"
        Me.Button108.UseVisualStyleBackColor = False
        '
        'Button109
        '
        Me.Button109.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button109.Location = New System.Drawing.Point(212, 256)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(15, 12)
        Me.Button109.TabIndex = 243
        Me.Button109.Text = "-"
        Me.Button109.UseVisualStyleBackColor = False
        '
        'Button110
        '
        Me.Button110.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button110.Location = New System.Drawing.Point(195, 51)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(15, 12)
        Me.Button110.TabIndex = 244
        Me.Button110.Text = "-"
        Me.Button110.UseVisualStyleBackColor = False
        '
        'Button111
        '
        Me.Button111.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button111.Location = New System.Drawing.Point(195, 128)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(15, 12)
        Me.Button111.TabIndex = 245
        Me.Button111.Text = "-"
        Me.Button111.UseVisualStyleBackColor = False
        '
        'Button112
        '
        Me.Button112.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button112.Location = New System.Drawing.Point(195, 177)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(15, 12)
        Me.Button112.TabIndex = 246
        Me.Button112.Text = "-"
        Me.Button112.UseVisualStyleBackColor = False
        '
        'Button113
        '
        Me.Button113.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button113.Location = New System.Drawing.Point(194, 256)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(15, 12)
        Me.Button113.TabIndex = 247
        Me.Button113.Text = "-"
        Me.Button113.UseVisualStyleBackColor = False
        '
        'Button114
        '
        Me.Button114.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button114.Location = New System.Drawing.Point(169, 51)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(15, 12)
        Me.Button114.TabIndex = 248
        Me.Button114.Text = "-"
        Me.Button114.UseVisualStyleBackColor = False
        '
        'Button115
        '
        Me.Button115.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button115.Location = New System.Drawing.Point(170, 177)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(15, 12)
        Me.Button115.TabIndex = 249
        Me.Button115.Text = "-"
        Me.Button115.UseVisualStyleBackColor = False
        '
        'Button116
        '
        Me.Button116.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button116.Location = New System.Drawing.Point(TxTailMs, 51)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(15, 12)
        Me.Button116.TabIndex = 250
        Me.Button116.Text = "-"
        Me.Button116.UseVisualStyleBackColor = False
        '
        'Button117
        '
        Me.Button117.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button117.Location = New System.Drawing.Point(170, 128)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(15, 12)
        Me.Button117.TabIndex = 251
        Me.Button117.Text = "-"
        Me.Button117.UseVisualStyleBackColor = False
        '
        'Button118
        '
        Me.Button118.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button118.Location = New System.Drawing.Point(169, 256)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(15, 12)
        Me.Button118.TabIndex = 252
        Me.Button118.Text = "-"
        Me.Button118.UseVisualStyleBackColor = False
        '
        'Button119
        '
        Me.Button119.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button119.Location = New System.Drawing.Point(152, 128)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(15, 12)
        Me.Button119.TabIndex = 253
        Me.Button119.Text = "-"
        Me.Button119.UseVisualStyleBackColor = False
        '
        'Button120
        '
        Me.Button120.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button120.Location = New System.Drawing.Point(151, 177)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(15, 12)
        Me.Button120.TabIndex = 254
        Me.Button120.Text = "-"
        Me.Button120.UseVisualStyleBackColor = False
        '
        'Button121
        '
        Me.Button121.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button121.Location = New System.Drawing.Point(TxTailMs, 256)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(15, 12)
        Me.Button121.TabIndex = 255
        Me.Button121.Text = "-"
        Me.Button121.UseVisualStyleBackColor = False
        '
        'Button122
        '
        Me.Button122.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button122.Location = New System.Drawing.Point(131, 51)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(15, 12)
        Me.Button122.TabIndex = 256
        Me.Button122.Text = "-"
        Me.Button122.UseVisualStyleBackColor = False
        '
        'Button123
        '
        Me.Button123.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button123.Location = New System.Drawing.Point(133, 128)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(15, 12)
        Me.Button123.TabIndex = 257
        Me.Button123.Text = "-"
        Me.Button123.UseVisualStyleBackColor = False
        '
        'Button124
        '
        Me.Button124.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button124.Location = New System.Drawing.Point(132, 177)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(15, 12)
        Me.Button124.TabIndex = 258
        Me.Button124.Text = "-"
        Me.Button124.UseVisualStyleBackColor = False
        '
        'Button125
        '
        Me.Button125.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button125.Location = New System.Drawing.Point(130, 256)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(15, 12)
        Me.Button125.TabIndex = 259
        Me.Button125.Text = "-"
        Me.Button125.UseVisualStyleBackColor = False
        '
        'Button126
        '
        Me.Button126.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button126.Location = New System.Drawing.Point(104, 51)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(15, 12)
        Me.Button126.TabIndex = 260
        Me.Button126.Text = "-"
        Me.Button126.UseVisualStyleBackColor = False
        '
        'Button127
        '
        Me.Button127.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button127.Location = New System.Drawing.Point(105, 128)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(15, 12)
        Me.Button127.TabIndex = 261
        Me.Button127.Text = "-"
        Me.Button127.UseVisualStyleBackColor = False
        '
        'Button128
        '
        Me.Button128.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button128.Location = New System.Drawing.Point(105, 177)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(15, 12)
        Me.Button128.TabIndex = 262
        Me.Button128.Text = "-"
        Me.Button128.UseVisualStyleBackColor = False
        '
        'Button129
        '
        Me.Button129.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button129.Location = New System.Drawing.Point(103, 256)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(15, 12)
        Me.Button129.TabIndex = 263
        Me.Button129.Text = "-"
        Me.Button129.UseVisualStyleBackColor = False
        '
        'Button130
        '
        Me.Button130.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button130.Location = New System.Drawing.Point(85, 51)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(15, 12)
        Me.Button130.TabIndex = 264
        Me.Button130.Text = "-"
        Me.Button130.UseVisualStyleBackColor = False
        '
        'Button131
        '
        Me.Button131.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button131.Location = New System.Drawing.Point(86, 128)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(15, 12)
        Me.Button131.TabIndex = 265
        Me.Button131.Text = "-"
        Me.Button131.UseVisualStyleBackColor = False
        '
        'Button132
        '
        Me.Button132.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button132.Location = New System.Drawing.Point(86, 177)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(15, 12)
        Me.Button132.TabIndex = 266
        Me.Button132.Text = "-"
        Me.Button132.UseVisualStyleBackColor = False
        '
        'Button133
        '
        Me.Button133.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button133.Location = New System.Drawing.Point(85, 256)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(15, 12)
        Me.Button133.TabIndex = 267
        Me.Button133.Text = "-"
        Me.Button133.UseVisualStyleBackColor = False
        '
        'LblS11
        '
        Me.LblS11.AutoSize = True
        Me.LblS11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblS11.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblS11.Location = New System.Drawing.Point(102, 147)
        Me.LblS11.Name = "LblS11"
        Me.LblS11.Size = New System.Drawing.Size(13, 12)
        Me.LblS11.TabIndex = 268
        Me.LblS11.Text = "nr"
        '
        'LblS22
        '
        Me.LblS22.AutoSize = True
        Me.LblS22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblS22.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblS22.Location = New System.Drawing.Point(235, 147)
        Me.LblS22.Name = "LblS22"
        Me.LblS22.Size = New System.Drawing.Size(13, 12)
        Me.LblS22.TabIndex = 269
        Me.LblS22.Text = "nr"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label43.Location = New System.Drawing.Point(6, 147)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 12)
        Me.Label43.TabIndex = 270
        Me.Label43.Text = "A"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label44.Location = New System.Drawing.Point(139, 147)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(12, 12)
        Me.Label44.TabIndex = 271
        Me.Label44.Text = "B"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Red
        Me.RadioButton1.Location = New System.Drawing.Point(271, 113)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(45, 16)
        Me.RadioButton1.TabIndex = 141
        Me.RadioButton1.Text = "x1Hz"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Red
        Me.RadioButton2.Location = New System.Drawing.Point(271, 129)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton2.TabIndex = 142
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "x10Hz"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.Red
        Me.RadioButton3.Location = New System.Drawing.Point(271, 145)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton3.TabIndex = 143
        Me.RadioButton3.Text = "x100Hz"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.LightGray
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(262, 95)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(67, 17)
        Me.Label42.TabIndex = 277
        Me.Label42.Text = "VFO A scroll"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.Color.Red
        Me.RadioButton4.Location = New System.Drawing.Point(271, 178)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(60, 16)
        Me.RadioButton4.TabIndex = 278
        Me.RadioButton4.Text = "x1000Hz"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Button72
        '
        Me.Button72.BackColor = System.Drawing.Color.Lime
        Me.Button72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button72.ForeColor = System.Drawing.Color.Black
        Me.Button72.Location = New System.Drawing.Point(66, 27)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(50, 23)
        Me.Button72.TabIndex = 279
        Me.Button72.Text = "RX"
        Me.ToolTip2.SetToolTip(Me.Button72, "Switch RX/TX")
        Me.Button72.UseVisualStyleBackColor = False
        '
        'SerialPort3
        '
        Me.SerialPort3.BaudRate = 38400
        '
        'Chk8chr2
        '
        Me.Chk8chr2.AutoSize = True
        Me.Chk8chr2.ForeColor = System.Drawing.Color.DarkGray
        Me.Chk8chr2.Location = New System.Drawing.Point(5, 293)
        Me.Chk8chr2.Name = "Chk8chr2"
        Me.Chk8chr2.Size = New System.Drawing.Size(108, 17)
        Me.Chk8chr2.TabIndex = 291
        Me.Chk8chr2.Text = "TX 8chr old Ext.2"
        Me.Chk8chr2.UseVisualStyleBackColor = True
        '
        'LblFA2
        '
        Me.LblFA2.BackColor = System.Drawing.Color.Black
        Me.LblFA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblFA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFA2.ForeColor = System.Drawing.Color.Azure
        Me.LblFA2.Location = New System.Drawing.Point(211, 292)
        Me.LblFA2.Name = "LblFA2"
        Me.LblFA2.Size = New System.Drawing.Size(113, 18)
        Me.LblFA2.TabIndex = 292
        Me.LblFA2.Text = "FA123.456.789;"
        Me.LblFA2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Black
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DarkGray
        Me.Label53.Location = New System.Drawing.Point(135, 295)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(76, 13)
        Me.Label53.TabIndex = 293
        Me.Label53.Text = "CAT => EXT2:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblShift
        '
        Me.LblShift.AutoSize = True
        Me.LblShift.BackColor = System.Drawing.Color.Black
        Me.LblShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblShift.ForeColor = System.Drawing.Color.Azure
        Me.LblShift.Location = New System.Drawing.Point(142, 110)
        Me.LblShift.Name = "LblShift"
        Me.LblShift.Size = New System.Drawing.Size(31, 12)
        Me.LblShift.TabIndex = 258
        Me.LblShift.Text = "MAIN"
        Me.LblShift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWidthSub
        '
        Me.LblWidthSub.AutoSize = True
        Me.LblWidthSub.BackColor = System.Drawing.Color.Black
        Me.LblWidthSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWidthSub.ForeColor = System.Drawing.Color.Azure
        Me.LblWidthSub.Location = New System.Drawing.Point(198, 237)
        Me.LblWidthSub.Name = "LblWidthSub"
        Me.LblWidthSub.Size = New System.Drawing.Size(24, 12)
        Me.LblWidthSub.TabIndex = 294
        Me.LblWidthSub.Text = "SUB"
        Me.LblWidthSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblShiftSub
        '
        Me.LblShiftSub.AutoSize = True
        Me.LblShiftSub.BackColor = System.Drawing.Color.Black
        Me.LblShiftSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblShiftSub.ForeColor = System.Drawing.Color.Azure
        Me.LblShiftSub.Location = New System.Drawing.Point(142, 237)
        Me.LblShiftSub.Name = "LblShiftSub"
        Me.LblShiftSub.Size = New System.Drawing.Size(24, 12)
        Me.LblShiftSub.TabIndex = 295
        Me.LblShiftSub.Text = "SUB"
        Me.LblShiftSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnt
        '
        Me.LblAnt.AutoSize = True
        Me.LblAnt.BackColor = System.Drawing.Color.Black
        Me.LblAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnt.ForeColor = System.Drawing.Color.Azure
        Me.LblAnt.Location = New System.Drawing.Point(79, 110)
        Me.LblAnt.Name = "LblAnt"
        Me.LblAnt.Size = New System.Drawing.Size(24, 12)
        Me.LblAnt.TabIndex = 296
        Me.LblAnt.Text = "ANT"
        Me.LblAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAntSub
        '
        Me.LblAntSub.AutoSize = True
        Me.LblAntSub.BackColor = System.Drawing.Color.Black
        Me.LblAntSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAntSub.ForeColor = System.Drawing.Color.Azure
        Me.LblAntSub.Location = New System.Drawing.Point(79, 237)
        Me.LblAntSub.Name = "LblAntSub"
        Me.LblAntSub.Size = New System.Drawing.Size(24, 12)
        Me.LblAntSub.TabIndex = 297
        Me.LblAntSub.Text = "ANT"
        Me.LblAntSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRF
        '
        Me.LblRF.AutoSize = True
        Me.LblRF.BackColor = System.Drawing.Color.Black
        Me.LblRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRF.ForeColor = System.Drawing.Color.Azure
        Me.LblRF.Location = New System.Drawing.Point(22, 110)
        Me.LblRF.Name = "LblRF"
        Me.LblRF.Size = New System.Drawing.Size(23, 12)
        Me.LblRF.TabIndex = 298
        Me.LblRF.Text = "RFL"
        Me.LblRF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRFSub
        '
        Me.LblRFSub.AutoSize = True
        Me.LblRFSub.BackColor = System.Drawing.Color.Black
        Me.LblRFSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRFSub.ForeColor = System.Drawing.Color.Azure
        Me.LblRFSub.Location = New System.Drawing.Point(22, 237)
        Me.LblRFSub.Name = "LblRFSub"
        Me.LblRFSub.Size = New System.Drawing.Size(23, 12)
        Me.LblRFSub.TabIndex = 299
        Me.LblRFSub.Text = "RFL"
        Me.LblRFSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblIpo
        '
        Me.LblIpo.AutoSize = True
        Me.LblIpo.BackColor = System.Drawing.Color.Black
        Me.LblIpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIpo.ForeColor = System.Drawing.Color.Azure
        Me.LblIpo.Location = New System.Drawing.Point(22, 100)
        Me.LblIpo.Name = "LblIpo"
        Me.LblIpo.Size = New System.Drawing.Size(21, 12)
        Me.LblIpo.TabIndex = 300
        Me.LblIpo.Text = "IPO"
        Me.LblIpo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblIpoSub
        '
        Me.LblIpoSub.AutoSize = True
        Me.LblIpoSub.BackColor = System.Drawing.Color.Black
        Me.LblIpoSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIpoSub.ForeColor = System.Drawing.Color.Azure
        Me.LblIpoSub.Location = New System.Drawing.Point(22, 226)
        Me.LblIpoSub.Name = "LblIpoSub"
        Me.LblIpoSub.Size = New System.Drawing.Size(21, 12)
        Me.LblIpoSub.TabIndex = 301
        Me.LblIpoSub.Text = "IPO"
        Me.LblIpoSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAgc
        '
        Me.LblAgc.AutoSize = True
        Me.LblAgc.BackColor = System.Drawing.Color.Black
        Me.LblAgc.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAgc.ForeColor = System.Drawing.Color.Azure
        Me.LblAgc.Location = New System.Drawing.Point(79, 100)
        Me.LblAgc.Name = "LblAgc"
        Me.LblAgc.Size = New System.Drawing.Size(26, 12)
        Me.LblAgc.TabIndex = 302
        Me.LblAgc.Text = "AGC"
        Me.LblAgc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAgcSub
        '
        Me.LblAgcSub.AutoSize = True
        Me.LblAgcSub.BackColor = System.Drawing.Color.Black
        Me.LblAgcSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAgcSub.ForeColor = System.Drawing.Color.Azure
        Me.LblAgcSub.Location = New System.Drawing.Point(79, 226)
        Me.LblAgcSub.Name = "LblAgcSub"
        Me.LblAgcSub.Size = New System.Drawing.Size(26, 12)
        Me.LblAgcSub.TabIndex = 303
        Me.LblAgcSub.Text = "AGC"
        Me.LblAgcSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Timer4
        '
        Me.Timer4.Interval = 1500
        '
        'FileSystemWatcher2
        '
        Me.FileSystemWatcher2.EnableRaisingEvents = True
        Me.FileSystemWatcher2.SynchronizingObject = Me
        '
        'Timer5
        '
        Me.Timer5.Interval = 400
        '
        'Timer6
        '
        Me.Timer6.Interval = 5000
        '
        'Label219
        '
        Me.Label219.BackColor = System.Drawing.Color.Red
        Me.Label219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.Color.White
        Me.Label219.Location = New System.Drawing.Point(95, 5)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(58, 14)
        Me.Label219.TabIndex = 488
        Me.Label219.Text = "HI-TEMP"
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label219.Visible = False
        '
        'Button170
        '
        Me.Button170.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button170.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button170.Location = New System.Drawing.Point(262, 221)
        Me.Button170.Name = "Button170"
        Me.Button170.Size = New System.Drawing.Size(51, 23)
        Me.Button170.TabIndex = 489
        Me.Button170.Text = "SPLIT"
        Me.Button170.UseVisualStyleBackColor = False
        '
        'Button171
        '
        Me.Button171.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button171.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button171.Location = New System.Drawing.Point(262, 245)
        Me.Button171.Name = "Button171"
        Me.Button171.Size = New System.Drawing.Size(62, 23)
        Me.Button171.TabIndex = 490
        Me.Button171.Text = "SPLIT+5"
        Me.Button171.UseVisualStyleBackColor = False
        '
        'LblClarRxMain
        '
        Me.LblClarRxMain.AutoSize = True
        Me.LblClarRxMain.BackColor = System.Drawing.Color.Black
        Me.LblClarRxMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClarRxMain.ForeColor = System.Drawing.Color.Azure
        Me.LblClarRxMain.Location = New System.Drawing.Point(142, 100)
        Me.LblClarRxMain.Name = "LblClarRxMain"
        Me.LblClarRxMain.Size = New System.Drawing.Size(46, 12)
        Me.LblClarRxMain.TabIndex = 491
        Me.LblClarRxMain.Text = "CLAR RX"
        Me.LblClarRxMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblClarRxSub
        '
        Me.LblClarRxSub.AutoSize = True
        Me.LblClarRxSub.BackColor = System.Drawing.Color.Black
        Me.LblClarRxSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClarRxSub.ForeColor = System.Drawing.Color.Azure
        Me.LblClarRxSub.Location = New System.Drawing.Point(142, 226)
        Me.LblClarRxSub.Name = "LblClarRxSub"
        Me.LblClarRxSub.Size = New System.Drawing.Size(46, 12)
        Me.LblClarRxSub.TabIndex = 492
        Me.LblClarRxSub.Text = "CLAR RX"
        Me.LblClarRxSub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.BackColor = System.Drawing.Color.Black
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.ForeColor = System.Drawing.Color.Azure
        Me.Label246.Location = New System.Drawing.Point(230, 100)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(24, 12)
        Me.Label246.TabIndex = 493
        Me.Label246.Text = "ATU"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.BackColor = System.Drawing.Color.Black
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.ForeColor = System.Drawing.Color.Azure
        Me.Label247.Location = New System.Drawing.Point(230, 226)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(24, 12)
        Me.Label247.TabIndex = 494
        Me.Label247.Text = "ATU"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button174
        '
        Me.Button174.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button174.Location = New System.Drawing.Point(141, 287)
        Me.Button174.Name = "Button174"
        Me.Button174.Size = New System.Drawing.Size(56, 23)
        Me.Button174.TabIndex = 495
        Me.Button174.Text = "TEST 2"
        Me.Button174.UseVisualStyleBackColor = False
        Me.Button174.Visible = False
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label248.Location = New System.Drawing.Point(2, 176)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(15, 12)
        Me.Label248.TabIndex = 305
        Me.Label248.Text = "00"
        '
        'ChkSplit
        '
        Me.ChkSplit.AutoSize = True
        Me.ChkSplit.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkSplit.Location = New System.Drawing.Point(315, 226)
        Me.ChkSplit.Name = "ChkSplit"
        Me.ChkSplit.Size = New System.Drawing.Size(15, 14)
        Me.ChkSplit.TabIndex = 496
        Me.ChkSplit.UseVisualStyleBackColor = True
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.ForeColor = System.Drawing.Color.Azure
        Me.Label250.Location = New System.Drawing.Point(0, 253)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(39, 12)
        Me.Label250.TabIndex = 509
        Me.Label250.Text = "WF LVL"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton10.ForeColor = System.Drawing.Color.Red
    End Sub

End Class
