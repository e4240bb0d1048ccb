Partial Class FrmCAT
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label45.Location = New System.Drawing.Point(389, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(106, 17)
        Me.Label45.TabIndex = 287
        Me.Label45.Text = "FH-2 CAT KEY"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button139.BackColor = System.Drawing.Color.LightGray
        Me.Button139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button139.ForeColor = System.Drawing.Color.Black
        Me.Button139.Location = New System.Drawing.Point(444, 79)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(25, 21)
        Me.Button139.TabIndex = 285
        Me.Button139.Text = "5"
        Me.Button139.UseVisualStyleBackColor = False
        Me.HScrollBar16.LargeChange = 1
        Me.HScrollBar16.Location = New System.Drawing.Point(254, 279)
        Me.HScrollBar16.Name = "HScrollBar16"
        Me.HScrollBar16.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar16.TabIndex = 259
        Me.HScrollBar16.Value = 60
        Me.BtWidthB.BackColor = System.Drawing.Color.LightGray
        Me.BtWidthB.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtWidthB.ForeColor = System.Drawing.Color.Black
        Me.BtWidthB.Location = New System.Drawing.Point(328, 157)
        Me.BtWidthB.Name = "BtWidthB"
        Me.BtWidthB.Size = New System.Drawing.Size(45, 17)
        Me.BtWidthB.TabIndex = 296
        Me.BtWidthB.Text = "WIDTH"
        Me.BtWidthB.UseVisualStyleBackColor = False
        Me.HScrollBar19.Location = New System.Drawing.Point(375, 175)
        Me.HScrollBar19.Maximum = 130
        Me.HScrollBar19.Name = "HScrollBar19"
        Me.HScrollBar19.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar19.TabIndex = 295
        Me.HScrollBar19.Value = 60
        Me.HScrollBar20.LargeChange = 1
        Me.HScrollBar20.Location = New System.Drawing.Point(375, 158)
        Me.HScrollBar20.Maximum = 23
        Me.HScrollBar20.Minimum = 1
        Me.HScrollBar20.Name = "HScrollBar20"
        Me.HScrollBar20.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar20.TabIndex = 294
        Me.HScrollBar20.Value = 11
        Me.BtShiftA.BackColor = System.Drawing.Color.LightGray
        Me.BtShiftA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtShiftA.ForeColor = System.Drawing.Color.Black
        Me.BtShiftA.Location = New System.Drawing.Point(328, 127)
        Me.BtShiftA.Name = "BtShiftA"
        Me.BtShiftA.Size = New System.Drawing.Size(45, 17)
        Me.BtShiftA.TabIndex = 293
        Me.BtShiftA.Text = "SHIFT"
        Me.BtShiftA.UseVisualStyleBackColor = False
        Me.Label35.BackColor = System.Drawing.Color.Black
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label35.Location = New System.Drawing.Point(3, 45)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(106, 15)
        Me.Label35.TabIndex = 161
        Me.Label35.Text = "SELECT METER"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button138.BackColor = System.Drawing.Color.LightGray
        Me.Button138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button138.ForeColor = System.Drawing.Color.Black
        Me.Button138.Location = New System.Drawing.Point(415, 79)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(25, 21)
        Me.Button138.TabIndex = 284
        Me.Button138.Text = "4"
        Me.Button138.UseVisualStyleBackColor = False
        Me.Button68.BackColor = System.Drawing.Color.LightGray
        Me.Button68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button68.ForeColor = System.Drawing.Color.Tomato
        Me.Button68.Location = New System.Drawing.Point(327, 22)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(59, 21)
        Me.Button68.TabIndex = 241
        Me.Button68.Text = "TUNE"
        Me.Button68.UseVisualStyleBackColor = False
        Me.BtWidthA.BackColor = System.Drawing.Color.LightGray
        Me.BtWidthA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtWidthA.ForeColor = System.Drawing.Color.Black
        Me.BtWidthA.Location = New System.Drawing.Point(328, 110)
        Me.BtWidthA.Name = "BtWidthA"
        Me.BtWidthA.Size = New System.Drawing.Size(45, 17)
        Me.BtWidthA.TabIndex = 292
        Me.BtWidthA.Text = "WIDTH"
        Me.BtWidthA.UseVisualStyleBackColor = False
        Me.Button69.BackColor = System.Drawing.Color.LightGray
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(327, 1)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(59, 21)
        Me.Button69.TabIndex = 240
        Me.Button69.Text = "ATU off"
        Me.Button69.UseVisualStyleBackColor = False
        Me.Label34.BackColor = System.Drawing.Color.Black
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.Label34.Location = New System.Drawing.Point(59, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 19)
        Me.Label34.TabIndex = 160
        Me.Label34.Text = "SWR"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HScrollBar18.LargeChange = 1
        Me.HScrollBar18.Location = New System.Drawing.Point(375, 128)
        Me.HScrollBar18.Maximum = 120
        Me.HScrollBar18.Name = "HScrollBar18"
        Me.HScrollBar18.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar18.TabIndex = 291
        Me.HScrollBar18.Value = 60
        Me.Label33.BackColor = System.Drawing.Color.Black
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.Label33.Location = New System.Drawing.Point(3, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 19)
        Me.Label33.TabIndex = 159
        Me.Label33.Text = "PO"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HScrollBar1.Location = New System.Drawing.Point(384, 212)
        Me.HScrollBar1.Maximum = 209
        Me.HScrollBar1.Minimum = 5
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(75, 15)
        Me.HScrollBar1.TabIndex = 246
        Me.HScrollBar1.Value = 5
        Me.Button137.BackColor = System.Drawing.Color.LightGray
        Me.Button137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button137.ForeColor = System.Drawing.Color.Black
        Me.Button137.Location = New System.Drawing.Point(472, 59)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(25, 21)
        Me.Button137.TabIndex = 283
        Me.Button137.Text = "3"
        Me.Button137.UseVisualStyleBackColor = False
        Me.HScrollBar6.LargeChange = 1
        Me.HScrollBar6.Location = New System.Drawing.Point(131, 279)
        Me.HScrollBar6.Name = "HScrollBar6"
        Me.HScrollBar6.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar6.TabIndex = 253
        Me.HScrollBar6.Value = 60
        Me.HScrollBar2.LargeChange = 1
        Me.HScrollBar2.Location = New System.Drawing.Point(5, 279)
        Me.HScrollBar2.Minimum = 1
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar2.TabIndex = 250
        Me.HScrollBar2.Value = 60
        Me.HScrollBar17.LargeChange = 1
        Me.HScrollBar17.Location = New System.Drawing.Point(375, 111)
        Me.HScrollBar17.Maximum = 23
        Me.HScrollBar17.Minimum = 1
        Me.HScrollBar17.Name = "HScrollBar17"
        Me.HScrollBar17.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar17.TabIndex = 290
        Me.HScrollBar17.Value = 11
        Me.LblS2.AutoSize = True
        Me.LblS2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblS2.Location = New System.Drawing.Point(285, 32)
        Me.LblS2.Name = "LblS2"
        Me.LblS2.Size = New System.Drawing.Size(14, 13)
        Me.LblS2.TabIndex = 157
        Me.LblS2.Text = "S"
        Me.Button136.BackColor = System.Drawing.Color.LightGray
        Me.Button136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button136.ForeColor = System.Drawing.Color.Black
        Me.Button136.Location = New System.Drawing.Point(444, 59)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(25, 21)
        Me.Button136.TabIndex = 282
        Me.Button136.Text = "2"
        Me.Button136.UseVisualStyleBackColor = False
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label18.Location = New System.Drawing.Point(59, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 19)
        Me.Label18.TabIndex = 155
        Me.Label18.Text = "METER2"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTEMP.AutoSize = True
        Me.LblTEMP.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblTEMP.Location = New System.Drawing.Point(285, 212)
        Me.LblTEMP.Name = "LblTEMP"
        Me.LblTEMP.Size = New System.Drawing.Size(18, 13)
        Me.LblTEMP.TabIndex = 154
        Me.LblTEMP.Text = "°C"
        Me.BtVDD.BackColor = System.Drawing.Color.LightGray
        Me.BtVDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtVDD.ForeColor = System.Drawing.Color.Black
        Me.BtVDD.Location = New System.Drawing.Point(68, 77)
        Me.BtVDD.Name = "BtVDD"
        Me.BtVDD.Size = New System.Drawing.Size(41, 16)
        Me.BtVDD.TabIndex = 154
        Me.BtVDD.Text = "VDD"
        Me.BtVDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtVDD.UseVisualStyleBackColor = False
        Me.PBtemp.ForeColor = System.Drawing.Color.Orange
        Me.PBtemp.Location = New System.Drawing.Point(155, 210)
        Me.PBtemp.Name = "PBtemp"
        Me.PBtemp.Size = New System.Drawing.Size(126, 17)
        Me.PBtemp.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBtemp.TabIndex = 153
        Me.Button135.BackColor = System.Drawing.Color.LightGray
        Me.Button135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button135.ForeColor = System.Drawing.Color.Black
        Me.Button135.Location = New System.Drawing.Point(415, 59)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(25, 21)
        Me.Button135.TabIndex = 281
        Me.Button135.Text = "1"
        Me.Button135.UseVisualStyleBackColor = False
        Me.BtID.BackColor = System.Drawing.Color.LightGray
        Me.BtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtID.ForeColor = System.Drawing.Color.Black
        Me.BtID.Location = New System.Drawing.Point(68, 93)
        Me.BtID.Name = "BtID"
        Me.BtID.Size = New System.Drawing.Size(41, 16)
        Me.BtID.TabIndex = 153
        Me.BtID.Text = "ID"
        Me.BtID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtID.UseVisualStyleBackColor = False
        Me.BtALC.BackColor = System.Drawing.Color.LightGray
        Me.BtALC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtALC.ForeColor = System.Drawing.Color.Black
        Me.BtALC.Location = New System.Drawing.Point(68, 61)
        Me.BtALC.Name = "BtALC"
        Me.BtALC.Size = New System.Drawing.Size(41, 16)
        Me.BtALC.TabIndex = 152
        Me.BtALC.Text = "ALC"
        Me.BtALC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtALC.UseVisualStyleBackColor = False
        Me.LblPower.AutoSize = True
        Me.LblPower.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblPower.Location = New System.Drawing.Point(286, 60)
        Me.LblPower.Name = "LblPower"
        Me.LblPower.Size = New System.Drawing.Size(18, 13)
        Me.LblPower.TabIndex = 151
        Me.LblPower.Text = "W"
        Me.BtSWR.BackColor = System.Drawing.Color.LightGray
        Me.BtSWR.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtSWR.ForeColor = System.Drawing.Color.Black
        Me.BtSWR.Location = New System.Drawing.Point(68, 109)
        Me.BtSWR.Name = "BtSWR"
        Me.BtSWR.Size = New System.Drawing.Size(41, 16)
        Me.BtSWR.TabIndex = 151
        Me.BtSWR.Text = "SWR"
        Me.BtSWR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtSWR.UseVisualStyleBackColor = False
        Me.LblVDD.AutoSize = True
        Me.LblVDD.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblVDD.Location = New System.Drawing.Point(285, 186)
        Me.LblVDD.Name = "LblVDD"
        Me.LblVDD.Size = New System.Drawing.Size(14, 13)
        Me.LblVDD.TabIndex = 150
        Me.LblVDD.Text = "V"
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label17.Location = New System.Drawing.Point(3, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 19)
        Me.Label17.TabIndex = 150
        Me.Label17.Text = "METER1"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PBs1.ForeColor = System.Drawing.Color.SkyBlue
        Me.PBs1.Location = New System.Drawing.Point(155, 3)
        Me.PBs1.Name = "PBs1"
        Me.PBs1.Size = New System.Drawing.Size(126, 17)
        Me.PBs1.Step = 1
        Me.PBs1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBs1.TabIndex = 130
        Me.BtTEMP.BackColor = System.Drawing.Color.LightGray
        Me.BtTEMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtTEMP.ForeColor = System.Drawing.Color.Black
        Me.BtTEMP.Location = New System.Drawing.Point(3, 93)
        Me.BtTEMP.Name = "BtTEMP"
        Me.BtTEMP.Size = New System.Drawing.Size(41, 16)
        Me.BtTEMP.TabIndex = 149
        Me.BtTEMP.Text = "TEMP"
        Me.BtTEMP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtTEMP.UseVisualStyleBackColor = False
        Me.BtCOMP.BackColor = System.Drawing.Color.LightGray
        Me.BtCOMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtCOMP.ForeColor = System.Drawing.Color.Black
        Me.BtCOMP.Location = New System.Drawing.Point(3, 77)
        Me.BtCOMP.Name = "BtCOMP"
        Me.BtCOMP.Size = New System.Drawing.Size(41, 16)
        Me.BtCOMP.TabIndex = 148
        Me.BtCOMP.Text = "COMP"
        Me.BtCOMP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtCOMP.UseVisualStyleBackColor = False
        Me.BtPO.BackColor = System.Drawing.Color.LightGray
        Me.BtPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtPO.ForeColor = System.Drawing.Color.Black
        Me.BtPO.Location = New System.Drawing.Point(3, 61)
        Me.BtPO.Name = "BtPO"
        Me.BtPO.Size = New System.Drawing.Size(41, 16)
        Me.BtPO.TabIndex = 147
        Me.BtPO.Text = "PO"
        Me.BtPO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtPO.UseVisualStyleBackColor = False
        Me.LblID.AutoSize = True
        Me.LblID.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblID.Location = New System.Drawing.Point(285, 161)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(14, 13)
        Me.LblID.TabIndex = 149
        Me.LblID.Text = "A"
        Me.PBvdd.ForeColor = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.PBvdd.Location = New System.Drawing.Point(155, 184)
        Me.PBvdd.Maximum = 60
        Me.PBvdd.Name = "PBvdd"
        Me.PBvdd.Size = New System.Drawing.Size(126, 17)
        Me.PBvdd.Step = 1
        Me.PBvdd.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBvdd.TabIndex = 144
        Me.LblCOMP.AutoSize = True
        Me.LblCOMP.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCOMP.Location = New System.Drawing.Point(285, 137)
        Me.LblCOMP.Name = "LblCOMP"
        Me.LblCOMP.Size = New System.Drawing.Size(20, 13)
        Me.LblCOMP.TabIndex = 148
        Me.LblCOMP.Text = "dB"
        Me.LblS1.AutoSize = True
        Me.LblS1.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblS1.Location = New System.Drawing.Point(285, 5)
        Me.LblS1.Name = "LblS1"
        Me.LblS1.Size = New System.Drawing.Size(14, 13)
        Me.LblS1.TabIndex = 135
        Me.LblS1.Text = "S"
        Me.LblALC.AutoSize = True
        Me.LblALC.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblALC.Location = New System.Drawing.Point(285, 110)
        Me.LblALC.Name = "LblALC"
        Me.LblALC.Size = New System.Drawing.Size(16, 13)
        Me.LblALC.TabIndex = 147
        Me.LblALC.Text = "nr"
        Me.PBid.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.PBid.Location = New System.Drawing.Point(155, 159)
        Me.PBid.Maximum = 15
        Me.PBid.Name = "PBid"
        Me.PBid.Size = New System.Drawing.Size(126, 17)
        Me.PBid.Step = 1
        Me.PBid.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBid.TabIndex = 139
        Me.PBpo.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.PBpo.Location = New System.Drawing.Point(155, 57)
        Me.PBpo.Name = "PBpo"
        Me.PBpo.Size = New System.Drawing.Size(126, 17)
        Me.PBpo.Step = 1
        Me.PBpo.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBpo.TabIndex = 131
        Me.LblSWR.AutoSize = True
        Me.LblSWR.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblSWR.Location = New System.Drawing.Point(285, 85)
        Me.LblSWR.Name = "LblSWR"
        Me.LblSWR.Size = New System.Drawing.Size(16, 13)
        Me.LblSWR.TabIndex = 146
        Me.LblSWR.Text = "nr"
        Me.LblPO.ForeColor = System.Drawing.Color.Red
        Me.LblPO.Location = New System.Drawing.Point(329, 60)
        Me.LblPO.Name = "LblPO"
        Me.LblPO.Size = New System.Drawing.Size(46, 14)
        Me.LblPO.TabIndex = 132
        Me.LblPO.Text = "W"
        Me.PBcomp.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.PBcomp.Location = New System.Drawing.Point(155, 134)
        Me.PBcomp.Name = "PBcomp"
        Me.PBcomp.Size = New System.Drawing.Size(126, 17)
        Me.PBcomp.Step = 1
        Me.PBcomp.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBcomp.TabIndex = 138
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label51.Location = New System.Drawing.Point(456, 176)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 12)
        Me.Label51.TabIndex = 303
        Me.Label51.Text = "SUB"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label50.Location = New System.Drawing.Point(456, 159)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 12)
        Me.Label50.TabIndex = 302
        Me.Label50.Text = "SUB"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(456, 130)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 12)
        Me.Label49.TabIndex = 301
        Me.Label49.Text = "MAIN"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(456, 112)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(31, 12)
        Me.Label48.TabIndex = 300
        Me.Label48.Text = "MAIN"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label15.Location = New System.Drawing.Point(129, 266)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 12)
        Me.Label15.TabIndex = 254
        Me.Label15.Text = "[M] MicGain"
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label14.Location = New System.Drawing.Point(2, 266)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 12)
        Me.Label14.TabIndex = 252
        Me.Label14.Text = "[M] Amc"
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label30.Location = New System.Drawing.Point(252, 266)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(49, 12)
        Me.Label30.TabIndex = 261
        Me.Label30.Text = "[M] Proc"
        Me.LblPwr.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblPwr.Location = New System.Drawing.Point(457, 213)
        Me.LblPwr.Name = "LblPwr"
        Me.LblPwr.Size = New System.Drawing.Size(25, 13)
        Me.LblPwr.TabIndex = 247
        Me.LblPwr.Text = "5"
        Me.LblPwr.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LblPROC.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblPROC.Location = New System.Drawing.Point(335, 280)
        Me.LblPROC.Name = "LblPROC"
        Me.LblPROC.Size = New System.Drawing.Size(25, 13)
        Me.LblPROC.TabIndex = 260
        Me.LblPROC.Text = "55"
        Me.LblPROC.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LblMG.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblMG.Location = New System.Drawing.Point(212, 280)
        Me.LblMG.Name = "LblMG"
        Me.LblMG.Size = New System.Drawing.Size(25, 13)
        Me.LblMG.TabIndex = 255
        Me.LblMG.Text = "55"
        Me.LblMG.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LblAMC.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblAMC.Location = New System.Drawing.Point(86, 280)
        Me.LblAMC.Name = "LblAMC"
        Me.LblAMC.Size = New System.Drawing.Size(25, 13)
        Me.LblAMC.TabIndex = 251
        Me.LblAMC.Text = "55"
        Me.LblAMC.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label140.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label140.Location = New System.Drawing.Point(85, 252)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(25, 13)
        Me.Label140.TabIndex = 452
        Me.Label140.Text = "55"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label139.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label139.Location = New System.Drawing.Point(85, 223)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(25, 13)
        Me.Label139.TabIndex = 451
        Me.Label139.Text = "55"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20.Location = New System.Drawing.Point(112, 33)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 13)
        Me.Label20.TabIndex = 156
        Me.Label20.Text = "SUB"
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(112, 213)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 13)
        Me.Label21.TabIndex = 152
        Me.Label21.Text = "TEMP"
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(112, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 145
        Me.Label22.Text = "VDD"
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.Label23.Location = New System.Drawing.Point(112, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 134
        Me.Label23.Text = "MAIN"
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(112, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 143
        Me.Label24.Text = "ID"
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(112, 137)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 13)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "COMP"
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(112, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 133
        Me.Label26.Text = "PO"
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(112, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 141
        Me.Label27.Text = "ALC"
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(112, 86)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 13)
        Me.Label28.TabIndex = 140
        Me.Label28.Text = "SWR"
        Me.Label182.AutoSize = True
        Me.Label182.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label182.Location = New System.Drawing.Point(334, 236)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(44, 13)
        Me.Label182.TabIndex = 474
        Me.Label182.Text = "27 wpm"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Preset4.AutoSize = True
        Me.Preset4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset4.ForeColor = System.Drawing.Color.Lime
        Me.Preset4.Location = New System.Drawing.Point(90, 185)
        Me.Preset4.Name = "Preset4"
        Me.Preset4.Size = New System.Drawing.Size(19, 20)
        Me.Preset4.TabIndex = 479
        Me.Preset4.Text = "<"
        Me.Preset4.Visible = False
        Me.Preset3.AutoSize = True
        Me.Preset3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset3.ForeColor = System.Drawing.Color.Lime
        Me.Preset3.Location = New System.Drawing.Point(90, 166)
        Me.Preset3.Name = "Preset3"
        Me.Preset3.Size = New System.Drawing.Size(19, 20)
        Me.Preset3.TabIndex = 478
        Me.Preset3.Text = "<"
        Me.Preset3.Visible = False
        Me.Preset2.AutoSize = True
        Me.Preset2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset2.ForeColor = System.Drawing.Color.Lime
        Me.Preset2.Location = New System.Drawing.Point(90, 147)
        Me.Preset2.Name = "Preset2"
        Me.Preset2.Size = New System.Drawing.Size(19, 20)
        Me.Preset2.TabIndex = 477
        Me.Preset2.Text = "<"
        Me.Preset2.Visible = False
        Me.Preset1.AutoSize = True
        Me.Preset1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset1.ForeColor = System.Drawing.Color.Lime
        Me.Preset1.Location = New System.Drawing.Point(90, 128)
        Me.Preset1.Name = "Preset1"
        Me.Preset1.Size = New System.Drawing.Size(19, 20)
        Me.Preset1.TabIndex = 476
        Me.Preset1.Text = "<"
        Me.Preset1.Visible = False
        Me.TabPage2.BackColor = System.Drawing.Color.Black
        Me.TabPage2.Controls.Add(Me.BtClarifierSub)
        Me.TabPage2.Controls.Add(Me.BtClarifier)
        Me.TabPage2.Controls.Add(Me.BtnVRrfSQ)
        Me.TabPage2.Controls.Add(Me.LblBusySub)
        Me.TabPage2.Controls.Add(Me.LblBusy)
        Me.TabPage2.Controls.Add(Me.LblSubSQ)
        Me.TabPage2.Controls.Add(Me.LblMainSQ)
        Me.TabPage2.Controls.Add(Me.Label231)
        Me.TabPage2.Controls.Add(Me.Label232)
        Me.TabPage2.Controls.Add(Me.VScrollBarSQB)
        Me.TabPage2.Controls.Add(Me.VScrollBarSQA)
        Me.TabPage2.Controls.Add(Me.LblSubRF)
        Me.TabPage2.Controls.Add(Me.LblMainRF)
        Me.TabPage2.Controls.Add(Me.Label226)
        Me.TabPage2.Controls.Add(Me.Label225)
        Me.TabPage2.Controls.Add(Me.VScrollBarRFB)
        Me.TabPage2.Controls.Add(Me.VScrollBarRFA)
        Me.TabPage2.Controls.Add(Me.Button167)
        Me.TabPage2.Controls.Add(Me.Button168)
        Me.TabPage2.Controls.Add(Me.Button169)
        Me.TabPage2.Controls.Add(Me.Button166)
        Me.TabPage2.Controls.Add(Me.Button165)
        Me.TabPage2.Controls.Add(Me.Button164)
        Me.TabPage2.Controls.Add(Me.ChkFT8Band)
        Me.TabPage2.Controls.Add(Me.Button163)
        Me.TabPage2.Controls.Add(Me.Button162)
        Me.TabPage2.Controls.Add(Me.BtMoni)
        Me.TabPage2.Controls.Add(Me.Label163)
        Me.TabPage2.Controls.Add(Me.HScrollBar23)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Button144)
        Me.TabPage2.Controls.Add(Me.Button143)
        Me.TabPage2.Controls.Add(Me.Button71)
        Me.TabPage2.Controls.Add(Me.Button34)
        Me.TabPage2.Controls.Add(Me.Button89)
        Me.TabPage2.Controls.Add(Me.Button90)
        Me.TabPage2.Controls.Add(Me.Button91)
        Me.TabPage2.Controls.Add(Me.Button82)
        Me.TabPage2.Controls.Add(Me.Button80)
        Me.TabPage2.Controls.Add(Me.Button77)
        Me.TabPage2.Controls.Add(Me.Button81)
        Me.TabPage2.Controls.Add(Me.Button40)
        Me.TabPage2.Controls.Add(Me.Button41)
        Me.TabPage2.Controls.Add(Me.Button63)
        Me.TabPage2.Controls.Add(Me.Button70)
        Me.TabPage2.Controls.Add(Me.Button73)
        Me.TabPage2.Controls.Add(Me.Button74)
        Me.TabPage2.Controls.Add(Me.Button75)
        Me.TabPage2.Controls.Add(Me.Button31)
        Me.TabPage2.Controls.Add(Me.Button47)
        Me.TabPage2.Controls.Add(Me.Button48)
        Me.TabPage2.Controls.Add(Me.Button49)
        Me.TabPage2.Controls.Add(Me.Button51)
        Me.TabPage2.Controls.Add(Me.Button52)
        Me.TabPage2.Controls.Add(Me.Button59)
        Me.TabPage2.Controls.Add(Me.Button62)
        Me.TabPage2.Controls.Add(Me.Button53)
        Me.TabPage2.Controls.Add(Me.Button54)
        Me.TabPage2.Controls.Add(Me.Button55)
        Me.TabPage2.Controls.Add(Me.Button57)
        Me.TabPage2.Controls.Add(Me.Button58)
        Me.TabPage2.Controls.Add(Me.Button60)
        Me.TabPage2.Controls.Add(Me.Button61)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.Button12)
        Me.TabPage2.Controls.Add(Me.Button14)
        Me.TabPage2.Controls.Add(Me.Button21)
        Me.TabPage2.Controls.Add(Me.Button24)
        Me.TabPage2.Controls.Add(Me.Button26)
        Me.TabPage2.Controls.Add(Me.Button28)
        Me.TabPage2.Controls.Add(Me.Button29)
        Me.TabPage2.Controls.Add(Me.Button30)
        Me.TabPage2.Controls.Add(Me.BtBand12)
        Me.TabPage2.Controls.Add(Me.BtBand11)
        Me.TabPage2.Controls.Add(Me.BtBand7)
        Me.TabPage2.Controls.Add(Me.BtBand3)
        Me.TabPage2.Controls.Add(Me.BtBand6)
        Me.TabPage2.Controls.Add(Me.BtBand5)
        Me.TabPage2.Controls.Add(Me.BtBand4)
        Me.TabPage2.Controls.Add(Me.Button44)
        Me.TabPage2.Controls.Add(Me.Button45)
        Me.TabPage2.Controls.Add(Me.Button43)
        Me.TabPage2.Controls.Add(Me.Button42)
        Me.TabPage2.Controls.Add(Me.Button38)
        Me.TabPage2.Controls.Add(Me.BtBand10)
        Me.TabPage2.Controls.Add(Me.Button17)
        Me.TabPage2.Controls.Add(Me.Button35)
        Me.TabPage2.Controls.Add(Me.BtBand9)
        Me.TabPage2.Controls.Add(Me.Button20)
        Me.TabPage2.Controls.Add(Me.BtBand8)
        Me.TabPage2.Controls.Add(Me.LblAFsub)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.HScrollBarVolB)
        Me.TabPage2.Controls.Add(Me.Button39)
        Me.TabPage2.Controls.Add(Me.Button15)
        Me.TabPage2.Controls.Add(Me.Button16)
        Me.TabPage2.Controls.Add(Me.LblAFmain)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.HScrollBarVolA)
        Me.TabPage2.Controls.Add(Me.BtBand2)
        Me.TabPage2.Controls.Add(Me.BtBand1)
        Me.TabPage2.Controls.Add(Me.BtBand0)
        Me.TabPage2.Controls.Add(Me.Button37)
        Me.TabPage2.Controls.Add(Me.Button36)
        Me.TabPage2.Controls.Add(Me.Button18)
        Me.TabPage2.Controls.Add(Me.Button19)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(499, 305)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "CAT1"
        Me.TabPage2.ToolTipText = "MAIN BAND/MODE COMMANDS"
        Me.BtClarifierSub.BackColor = System.Drawing.Color.LightGray
        Me.BtClarifierSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtClarifierSub.ForeColor = System.Drawing.Color.Black
        Me.BtClarifierSub.Location = New System.Drawing.Point(220, 8)
        Me.BtClarifierSub.Name = "BtClarifierSub"
        Me.BtClarifierSub.Size = New System.Drawing.Size(54, 17)
        Me.BtClarifierSub.TabIndex = 494
        Me.BtClarifierSub.Text = "CLR OFF"
        Me.BtClarifierSub.UseVisualStyleBackColor = False
        Me.BtClarifier.BackColor = System.Drawing.Color.LightGray
        Me.BtClarifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtClarifier.ForeColor = System.Drawing.Color.Black
        Me.BtClarifier.Location = New System.Drawing.Point(81, 8)
        Me.BtClarifier.Name = "BtClarifier"
        Me.BtClarifier.Size = New System.Drawing.Size(54, 17)
        Me.BtClarifier.TabIndex = 491
        Me.BtClarifier.Text = "CLR OFF"
        Me.BtClarifier.UseVisualStyleBackColor = False
        Me.BtnVRrfSQ.BackColor = System.Drawing.Color.LightGray
        Me.BtnVRrfSQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVRrfSQ.ForeColor = System.Drawing.Color.Red
        Me.BtnVRrfSQ.Location = New System.Drawing.Point(271, 28)
        Me.BtnVRrfSQ.Name = "BtnVRrfSQ"
        Me.BtnVRrfSQ.Size = New System.Drawing.Size(97, 21)
        Me.BtnVRrfSQ.TabIndex = 493
        Me.BtnVRrfSQ.Text = "RF GAIN"
        Me.BtnVRrfSQ.UseVisualStyleBackColor = False
        Me.LblBusySub.BackColor = System.Drawing.Color.Black
        Me.LblBusySub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBusySub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBusySub.ForeColor = System.Drawing.Color.Lime
        Me.LblBusySub.Location = New System.Drawing.Point(187, 6)
        Me.LblBusySub.Name = "LblBusySub"
        Me.LblBusySub.Size = New System.Drawing.Size(32, 20)
        Me.LblBusySub.TabIndex = 492
        Me.LblBusySub.Text = "BUSY"
        Me.LblBusySub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblBusy.BackColor = System.Drawing.Color.Black
        Me.LblBusy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblBusy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBusy.ForeColor = System.Drawing.Color.Lime
        Me.LblBusy.Location = New System.Drawing.Point(48, 6)
        Me.LblBusy.Name = "LblBusy"
        Me.LblBusy.Size = New System.Drawing.Size(32, 20)
        Me.LblBusy.TabIndex = 491
        Me.LblBusy.Text = "BUSY"
        Me.LblBusy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSubSQ.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblSubSQ.Location = New System.Drawing.Point(347, 186)
        Me.LblSubSQ.Name = "LblSubSQ"
        Me.LblSubSQ.Size = New System.Drawing.Size(28, 13)
        Me.LblSubSQ.TabIndex = 331
        Me.LblSubSQ.Text = "0"
        Me.LblSubSQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblMainSQ.ForeColor = System.Drawing.Color.Red
        Me.LblMainSQ.Location = New System.Drawing.Point(319, 186)
        Me.LblMainSQ.Name = "LblMainSQ"
        Me.LblMainSQ.Size = New System.Drawing.Size(28, 13)
        Me.LblMainSQ.TabIndex = 330
        Me.LblMainSQ.Text = "0"
        Me.LblMainSQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label231.Location = New System.Drawing.Point(349, 54)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(25, 15)
        Me.Label231.TabIndex = 329
        Me.Label231.Text = "SQ"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.ForeColor = System.Drawing.Color.Red
        Me.Label232.Location = New System.Drawing.Point(321, 54)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(25, 15)
        Me.Label232.TabIndex = 328
        Me.Label232.Text = "SQ"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.VScrollBarSQB.LargeChange = 1
        Me.VScrollBarSQB.Location = New System.Drawing.Point(354, 69)
        Me.VScrollBarSQB.Name = "VScrollBarSQB"
        Me.VScrollBarSQB.Size = New System.Drawing.Size(15, 111)
        Me.VScrollBarSQB.TabIndex = 327
        Me.VScrollBarSQA.LargeChange = 1
        Me.VScrollBarSQA.Location = New System.Drawing.Point(326, 69)
        Me.VScrollBarSQA.Name = "VScrollBarSQA"
        Me.VScrollBarSQA.Size = New System.Drawing.Size(15, 111)
        Me.VScrollBarSQA.TabIndex = 326
        Me.LblSubRF.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblSubRF.Location = New System.Drawing.Point(291, 186)
        Me.LblSubRF.Name = "LblSubRF"
        Me.LblSubRF.Size = New System.Drawing.Size(28, 13)
        Me.LblSubRF.TabIndex = 325
        Me.LblSubRF.Text = "255"
        Me.LblSubRF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblMainRF.ForeColor = System.Drawing.Color.Red
        Me.LblMainRF.Location = New System.Drawing.Point(262, 186)
        Me.LblMainRF.Name = "LblMainRF"
        Me.LblMainRF.Size = New System.Drawing.Size(28, 13)
        Me.LblMainRF.TabIndex = 324
        Me.LblMainRF.Text = "255"
        Me.LblMainRF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label226.Location = New System.Drawing.Point(293, 54)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(25, 15)
        Me.Label226.TabIndex = 323
        Me.Label226.Text = "RF"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Red
        Me.Label225.Location = New System.Drawing.Point(264, 54)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(25, 15)
        Me.Label225.TabIndex = 322
        Me.Label225.Text = "RF"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.VScrollBarRFB.LargeChange = 1
        Me.VScrollBarRFB.Location = New System.Drawing.Point(298, 69)
        Me.VScrollBarRFB.Maximum = 255
        Me.VScrollBarRFB.Name = "VScrollBarRFB"
        Me.VScrollBarRFB.Size = New System.Drawing.Size(15, 111)
        Me.VScrollBarRFB.TabIndex = 321
        Me.VScrollBarRFA.LargeChange = 1
        Me.VScrollBarRFA.Location = New System.Drawing.Point(269, 69)
        Me.VScrollBarRFA.Maximum = 255
        Me.VScrollBarRFA.Name = "VScrollBarRFA"
        Me.VScrollBarRFA.Size = New System.Drawing.Size(15, 111)
        Me.VScrollBarRFA.TabIndex = 320
        Me.Button167.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button167.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button167.Location = New System.Drawing.Point(371, 258)
        Me.Button167.Name = "Button167"
        Me.Button167.Size = New System.Drawing.Size(40, 20)
        Me.Button167.TabIndex = 319
        Me.Button167.Text = "AIR"
        Me.Button167.UseVisualStyleBackColor = False
        Me.Button168.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button168.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button168.Location = New System.Drawing.Point(456, 258)
        Me.Button168.Name = "Button168"
        Me.Button168.Size = New System.Drawing.Size(40, 20)
        Me.Button168.TabIndex = 318
        Me.Button168.Text = "430"
        Me.Button168.UseVisualStyleBackColor = False
        Me.Button169.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button169.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button169.Location = New System.Drawing.Point(414, 258)
        Me.Button169.Name = "Button169"
        Me.Button169.Size = New System.Drawing.Size(40, 20)
        Me.Button169.TabIndex = 317
        Me.Button169.Text = "144"
        Me.Button169.UseVisualStyleBackColor = False
        Me.Button166.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button166.ForeColor = System.Drawing.Color.Red
        Me.Button166.Location = New System.Drawing.Point(370, 209)
        Me.Button166.Name = "Button166"
        Me.Button166.Size = New System.Drawing.Size(40, 20)
        Me.Button166.TabIndex = 316
        Me.Button166.Text = "AIR"
        Me.Button166.UseVisualStyleBackColor = False
        Me.Button165.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button165.ForeColor = System.Drawing.Color.Red
        Me.Button165.Location = New System.Drawing.Point(456, 209)
        Me.Button165.Name = "Button165"
        Me.Button165.Size = New System.Drawing.Size(40, 20)
        Me.Button165.TabIndex = 315
        Me.Button165.Text = "430"
        Me.Button165.UseVisualStyleBackColor = False
        Me.Button164.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button164.ForeColor = System.Drawing.Color.Red
        Me.Button164.Location = New System.Drawing.Point(413, 209)
        Me.Button164.Name = "Button164"
        Me.Button164.Size = New System.Drawing.Size(40, 20)
        Me.Button164.TabIndex = 314
        Me.Button164.Text = "144"
        Me.Button164.UseVisualStyleBackColor = False
        Me.ChkFT8Band.AutoSize = True
        Me.ChkFT8Band.Checked = True
        Me.ChkFT8Band.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFT8Band.ForeColor = System.Drawing.Color.PowderBlue
        Me.ChkFT8Band.Location = New System.Drawing.Point(64, 212)
        Me.ChkFT8Band.Name = "ChkFT8Band"
        Me.ChkFT8Band.Size = New System.Drawing.Size(291, 17)
        Me.ChkFT8Band.TabIndex = 312
        Me.ChkFT8Band.Text = "<CHECK=FOR FT8 FREQ> <UNCHECK=3xKEYBAND>"
        Me.ChkFT8Band.UseVisualStyleBackColor = True
        Me.Button163.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button163.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button163.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.Button163.Location = New System.Drawing.Point(457, 279)
        Me.Button163.Name = "Button163"
        Me.Button163.Size = New System.Drawing.Size(40, 20)
        Me.Button163.TabIndex = 311
        Me.Button163.Text = "GEN"
        Me.Button163.UseVisualStyleBackColor = False
        Me.Button162.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.Button162.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button162.ForeColor = System.Drawing.Color.Red
        Me.Button162.Location = New System.Drawing.Point(456, 231)
        Me.Button162.Name = "Button162"
        Me.Button162.Size = New System.Drawing.Size(40, 20)
        Me.Button162.TabIndex = 310
        Me.Button162.Text = "GEN"
        Me.Button162.UseVisualStyleBackColor = False
        Me.BtMoni.BackColor = System.Drawing.Color.LightGray
        Me.BtMoni.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMoni.Location = New System.Drawing.Point(378, 184)
        Me.BtMoni.Name = "BtMoni"
        Me.BtMoni.Size = New System.Drawing.Size(39, 21)
        Me.BtMoni.TabIndex = 308
        Me.BtMoni.Text = "MON"
        Me.BtMoni.UseVisualStyleBackColor = False
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label163.Location = New System.Drawing.Point(418, 188)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(25, 13)
        Me.Label163.TabIndex = 307
        Me.Label163.Text = "100"
        Me.HScrollBar23.LargeChange = 1
        Me.HScrollBar23.Location = New System.Drawing.Point(446, 184)
        Me.HScrollBar23.Name = "HScrollBar23"
        Me.HScrollBar23.Size = New System.Drawing.Size(50, 19)
        Me.HScrollBar23.TabIndex = 305
        Me.HScrollBar23.Value = 20
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Black
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label52.Location = New System.Drawing.Point(1, 262)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 13)
        Me.Label52.TabIndex = 304
        Me.Label52.Text = "SUB:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Black
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Aqua
        Me.Label31.Location = New System.Drawing.Point(1, 213)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 13)
        Me.Label31.TabIndex = 304
        Me.Label31.Text = "MAIN:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button144.BackColor = System.Drawing.Color.LightGray
        Me.Button144.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button144.Location = New System.Drawing.Point(437, 159)
        Me.Button144.Name = "Button144"
        Me.Button144.Size = New System.Drawing.Size(59, 21)
        Me.Button144.TabIndex = 266
        Me.Button144.Text = "FAST B"
        Me.Button144.UseVisualStyleBackColor = False
        Me.Button143.BackColor = System.Drawing.Color.LightGray
        Me.Button143.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button143.Location = New System.Drawing.Point(378, 159)
        Me.Button143.Name = "Button143"
        Me.Button143.Size = New System.Drawing.Size(59, 21)
        Me.Button143.TabIndex = 265
        Me.Button143.Text = "FAST A"
        Me.Button143.UseVisualStyleBackColor = False
        Me.Button71.BackColor = System.Drawing.Color.LightGray
        Me.Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button71.Location = New System.Drawing.Point(437, 50)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(59, 21)
        Me.Button71.TabIndex = 263
        Me.Button71.Text = "IPO B"
        Me.Button71.UseVisualStyleBackColor = False
        Me.Button34.BackColor = System.Drawing.Color.LightGray
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(437, 69)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(59, 21)
        Me.Button34.TabIndex = 262
        Me.Button34.Text = "ATT B"
        Me.Button34.UseVisualStyleBackColor = False
        Me.Button89.BackColor = System.Drawing.Color.LightGray
        Me.Button89.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button89.Location = New System.Drawing.Point(437, 135)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(59, 21)
        Me.Button89.TabIndex = 258
        Me.Button89.Text = "ANT 3 B"
        Me.Button89.UseVisualStyleBackColor = False
        Me.Button90.BackColor = System.Drawing.Color.LightGray
    End Sub
End Class
