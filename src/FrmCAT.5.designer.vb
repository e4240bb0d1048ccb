Partial Class FrmCAT
    Inherits System.Windows.Forms.Form


    'NOTA: La procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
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
        Me.Button167.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button167.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button167.Location = New System.Drawing.Point(371, 258)
        Me.Button167.Name = "Button167"
        Me.Button167.Size = New System.Drawing.Size(40, 20)
        Me.Button167.TabIndex = 319
        Me.Button167.Text = "AIR"
        Me.Button167.UseVisualStyleBackColor = False
        Me.Button168.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button168.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button168.Location = New System.Drawing.Point(456, 258)
        Me.Button168.Name = "Button168"
        Me.Button168.Size = New System.Drawing.Size(40, 20)
        Me.Button168.TabIndex = 318
        Me.Button168.Text = "430"
        Me.Button168.UseVisualStyleBackColor = False
        Me.Button169.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button169.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button169.Location = New System.Drawing.Point(414, 258)
        Me.Button169.Name = "Button169"
        Me.Button169.Size = New System.Drawing.Size(40, 20)
        Me.Button169.TabIndex = 317
        Me.Button169.Text = "144"
        Me.Button169.UseVisualStyleBackColor = False
        Me.Button166.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button166.ForeColor = System.Drawing.Color.Red
        Me.Button166.Location = New System.Drawing.Point(370, 209)
        Me.Button166.Name = "Button166"
        Me.Button166.Size = New System.Drawing.Size(40, 20)
        Me.Button166.TabIndex = 316
        Me.Button166.Text = "AIR"
        Me.Button166.UseVisualStyleBackColor = False
        Me.Button165.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button165.ForeColor = System.Drawing.Color.Red
        Me.Button165.Location = New System.Drawing.Point(456, 209)
        Me.Button165.Name = "Button165"
        Me.Button165.Size = New System.Drawing.Size(40, 20)
        Me.Button165.TabIndex = 315
        Me.Button165.Text = "430"
        Me.Button165.UseVisualStyleBackColor = False
        Me.Button164.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.Button163.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button163.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button163.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button163.Location = New System.Drawing.Point(457, 279)
        Me.Button163.Name = "Button163"
        Me.Button163.Size = New System.Drawing.Size(40, 20)
        Me.Button163.TabIndex = 311
        Me.Button163.Text = "GEN"
        Me.Button163.UseVisualStyleBackColor = False
        Me.Button162.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.Button90.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button90.Location = New System.Drawing.Point(437, 115)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(59, 21)
        Me.Button90.TabIndex = 257
        Me.Button90.Text = "ANT 2 B"
        Me.Button90.UseVisualStyleBackColor = False
        Me.Button91.BackColor = System.Drawing.Color.LightGray
        Me.Button91.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button91.Location = New System.Drawing.Point(437, 95)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(59, 21)
        Me.Button91.TabIndex = 256
        Me.Button91.Text = "ANT 1 B"
        Me.Button91.UseVisualStyleBackColor = False
        Me.Button82.BackColor = System.Drawing.Color.LightGray
        Me.Button82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button82.Location = New System.Drawing.Point(378, 24)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(59, 21)
        Me.Button82.TabIndex = 253
        Me.Button82.Text = "EQ off"
        Me.Button82.UseVisualStyleBackColor = False
        Me.Button80.BackColor = System.Drawing.Color.LightGray
        Me.Button80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button80.ForeColor = System.Drawing.Color.Red
        Me.Button80.Location = New System.Drawing.Point(2, 5)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(45, 23)
        Me.Button80.TabIndex = 236
        Me.Button80.Text = "MAIN"
        Me.Button80.UseVisualStyleBackColor = False
        Me.Button77.BackColor = System.Drawing.Color.LightGray
        Me.Button77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button77.Location = New System.Drawing.Point(437, 24)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(59, 21)
        Me.Button77.TabIndex = 252
        Me.Button77.Text = "PROC off"
        Me.Button77.UseVisualStyleBackColor = False
        Me.Button81.BackColor = System.Drawing.Color.LightGray
        Me.Button81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button81.ForeColor = System.Drawing.Color.Black
        Me.Button81.Location = New System.Drawing.Point(139, 5)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(45, 23)
        Me.Button81.TabIndex = 237
        Me.Button81.Text = "SUB"
        Me.Button81.UseVisualStyleBackColor = False
        Me.Button40.BackColor = System.Drawing.Color.LightGray
        Me.Button40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(378, 135)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(59, 21)
        Me.Button40.TabIndex = 244
        Me.Button40.Text = "ANT 3 A"
        Me.Button40.UseVisualStyleBackColor = False
        Me.Button41.BackColor = System.Drawing.Color.LightGray
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(378, 4)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(59, 21)
        Me.Button41.TabIndex = 243
        Me.Button41.Text = "VOX off"
        Me.Button41.UseVisualStyleBackColor = False
        Me.Button63.BackColor = System.Drawing.Color.LightGray
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button63.Location = New System.Drawing.Point(378, 115)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(59, 21)
        Me.Button63.TabIndex = 242
        Me.Button63.Text = "ANT 2 A"
        Me.Button63.UseVisualStyleBackColor = False
        Me.Button70.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.ForeColor = System.Drawing.Color.Black
        Me.Button70.Location = New System.Drawing.Point(437, 4)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(59, 21)
        Me.Button70.TabIndex = 239
        Me.Button70.Text = "CWzin"
        Me.Button70.UseVisualStyleBackColor = False
        Me.Button73.BackColor = System.Drawing.Color.LightGray
        Me.Button73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button73.Location = New System.Drawing.Point(378, 69)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(59, 21)
        Me.Button73.TabIndex = 236
        Me.Button73.Text = "ATT A"
        Me.Button73.UseVisualStyleBackColor = False
        Me.Button74.BackColor = System.Drawing.Color.LightGray
        Me.Button74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button74.Location = New System.Drawing.Point(378, 95)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(59, 21)
        Me.Button74.TabIndex = 235
        Me.Button74.Text = "ANT 1 A"
        Me.Button74.UseVisualStyleBackColor = False
        Me.Button75.BackColor = System.Drawing.Color.LightGray
        Me.Button75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button75.Location = New System.Drawing.Point(378, 50)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(59, 21)
        Me.Button75.TabIndex = 234
        Me.Button75.Text = "IPO A"
        Me.Button75.UseVisualStyleBackColor = False
        Me.Button31.BackColor = System.Drawing.Color.LightGray
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button31.Location = New System.Drawing.Point(140, 178)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(120, 20)
        Me.Button31.TabIndex = 231
        Me.Button31.Text = "PSK"
        Me.Button31.UseVisualStyleBackColor = False
        Me.Button47.BackColor = System.Drawing.Color.LightGray
        Me.Button47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button47.Location = New System.Drawing.Point(199, 160)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(61, 20)
        Me.Button47.TabIndex = 232
        Me.Button47.Text = "D-FM-N"
        Me.Button47.UseVisualStyleBackColor = False
        Me.Button48.BackColor = System.Drawing.Color.LightGray
        Me.Button48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button48.Location = New System.Drawing.Point(199, 142)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(61, 20)
        Me.Button48.TabIndex = 230
        Me.Button48.Text = "FM-N"
        Me.Button48.UseVisualStyleBackColor = False
        Me.Button49.BackColor = System.Drawing.Color.LightGray
        Me.Button49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button49.Location = New System.Drawing.Point(199, 124)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(61, 20)
        Me.Button49.TabIndex = 229
        Me.Button49.Text = "AM-N"
        Me.Button49.UseVisualStyleBackColor = False
        Me.Button51.BackColor = System.Drawing.Color.LightGray
        Me.Button51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button51.Location = New System.Drawing.Point(199, 106)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(61, 20)
        Me.Button51.TabIndex = 227
        Me.Button51.Text = "DATA-L"
        Me.Button51.UseVisualStyleBackColor = False
        Me.Button52.BackColor = System.Drawing.Color.LightGray
        Me.Button52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button52.Location = New System.Drawing.Point(199, 88)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(61, 20)
        Me.Button52.TabIndex = 221
        Me.Button52.Text = "RTTY-L"
        Me.Button52.UseVisualStyleBackColor = False
        Me.Button59.BackColor = System.Drawing.Color.LightGray
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button59.Location = New System.Drawing.Point(199, 70)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(61, 20)
        Me.Button59.TabIndex = 224
        Me.Button59.Text = "CW-L"
        Me.Button59.UseVisualStyleBackColor = False
        Me.Button62.BackColor = System.Drawing.Color.LightGray
        Me.Button62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button62.Location = New System.Drawing.Point(199, 52)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(61, 20)
        Me.Button62.TabIndex = 218
        Me.Button62.Text = "LSB"
        Me.Button62.UseVisualStyleBackColor = False
        Me.Button53.BackColor = System.Drawing.Color.LightGray
        Me.Button53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button53.Location = New System.Drawing.Point(140, 160)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(61, 20)
        Me.Button53.TabIndex = 228
        Me.Button53.Text = "DATA-FM"
        Me.Button53.UseVisualStyleBackColor = False
        Me.Button54.BackColor = System.Drawing.Color.LightGray
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button54.Location = New System.Drawing.Point(140, 142)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(61, 20)
        Me.Button54.TabIndex = 223
        Me.Button54.Text = "FM"
        Me.Button54.UseVisualStyleBackColor = False
        Me.Button55.BackColor = System.Drawing.Color.LightGray
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button55.Location = New System.Drawing.Point(140, 124)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(61, 20)
        Me.Button55.TabIndex = 222
        Me.Button55.Text = "AM"
        Me.Button55.UseVisualStyleBackColor = False
        Me.Button57.BackColor = System.Drawing.Color.LightGray
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button57.Location = New System.Drawing.Point(140, 106)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(61, 20)
        Me.Button57.TabIndex = 226
        Me.Button57.Text = "DATA-U"
        Me.Button57.UseVisualStyleBackColor = False
        Me.Button58.BackColor = System.Drawing.Color.LightGray
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button58.Location = New System.Drawing.Point(140, 88)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(61, 20)
        Me.Button58.TabIndex = 225
        Me.Button58.Text = "RTTY-U"
        Me.Button58.UseVisualStyleBackColor = False
        Me.Button60.BackColor = System.Drawing.Color.LightGray
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button60.Location = New System.Drawing.Point(140, 70)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(61, 20)
        Me.Button60.TabIndex = 220
        Me.Button60.Text = "CW-U"
        Me.Button60.UseVisualStyleBackColor = False
        Me.Button61.BackColor = System.Drawing.Color.LightGray
        Me.Button61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button61.Location = New System.Drawing.Point(140, 52)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(61, 20)
        Me.Button61.TabIndex = 219
        Me.Button61.Text = "USB"
        Me.Button61.UseVisualStyleBackColor = False
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(422, 279)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 20)
        Me.Button7.TabIndex = 217
        Me.Button7.Text = "70"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(387, 279)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(35, 20)
        Me.Button8.TabIndex = 215
        Me.Button8.Text = "50"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(247, 279)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(35, 20)
        Me.Button9.TabIndex = 211
        Me.Button9.Text = "21"
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Location = New System.Drawing.Point(107, 279)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(35, 20)
        Me.Button10.TabIndex = 207
        Me.Button10.Text = "7.0"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button11.Location = New System.Drawing.Point(352, 279)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(35, 20)
        Me.Button11.TabIndex = 216
        Me.Button11.Text = "29"
        Me.Button11.UseVisualStyleBackColor = False
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.Location = New System.Drawing.Point(317, 279)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(35, 20)
        Me.Button12.TabIndex = 213
        Me.Button12.Text = "28"
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Location = New System.Drawing.Point(282, 279)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(35, 20)
        Me.Button14.TabIndex = 212
        Me.Button14.Text = "24"
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Location = New System.Drawing.Point(212, 279)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(35, 20)
        Me.Button21.TabIndex = 210
        Me.Button21.Text = "18"
        Me.Button21.UseVisualStyleBackColor = False
        Me.Button24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button24.Location = New System.Drawing.Point(177, 279)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(35, 20)
        Me.Button24.TabIndex = 209
        Me.Button24.Text = "14"
        Me.Button24.UseVisualStyleBackColor = False
        Me.Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button26.Location = New System.Drawing.Point(142, 279)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(35, 20)
        Me.Button26.TabIndex = 208
        Me.Button26.Text = "10"
        Me.Button26.UseVisualStyleBackColor = False
        Me.Button28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button28.Location = New System.Drawing.Point(72, 279)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(35, 20)
        Me.Button28.TabIndex = 214
        Me.Button28.Text = "5.3"
        Me.Button28.UseVisualStyleBackColor = False
        Me.Button29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button29.Location = New System.Drawing.Point(37, 279)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(35, 20)
        Me.Button29.TabIndex = 206
        Me.Button29.Text = "3.5"
        Me.Button29.UseVisualStyleBackColor = False
        Me.Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button30.Location = New System.Drawing.Point(2, 279)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(35, 20)
        Me.Button30.TabIndex = 205
        Me.Button30.Text = "1.8"
        Me.Button30.UseVisualStyleBackColor = False
        Me.BtBand12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand12.ForeColor = System.Drawing.Color.Red
        Me.BtBand12.Location = New System.Drawing.Point(422, 231)
        Me.BtBand12.Name = "BtBand12"
        Me.BtBand12.Size = New System.Drawing.Size(35, 20)
        Me.BtBand12.TabIndex = 184
        Me.BtBand12.Text = "70"
        Me.BtBand12.UseVisualStyleBackColor = False
        Me.BtBand11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand11.ForeColor = System.Drawing.Color.Red
        Me.BtBand11.Location = New System.Drawing.Point(387, 231)
        Me.BtBand11.Name = "BtBand11"
        Me.BtBand11.Size = New System.Drawing.Size(35, 20)
        Me.BtBand11.TabIndex = 181
        Me.BtBand11.Text = "50"
        Me.BtBand11.UseVisualStyleBackColor = False
        Me.BtBand7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand7.ForeColor = System.Drawing.Color.Red
        Me.BtBand7.Location = New System.Drawing.Point(247, 231)
        Me.BtBand7.Name = "BtBand7"
        Me.BtBand7.Size = New System.Drawing.Size(35, 20)
        Me.BtBand7.TabIndex = 177
        Me.BtBand7.Text = "21"
        Me.BtBand7.UseVisualStyleBackColor = False
        Me.BtBand3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand3.ForeColor = System.Drawing.Color.Red
        Me.BtBand3.Location = New System.Drawing.Point(107, 231)
        Me.BtBand3.Name = "BtBand3"
        Me.BtBand3.Size = New System.Drawing.Size(35, 20)
        Me.BtBand3.TabIndex = 173
        Me.BtBand3.Text = "7.0"
        Me.BtBand3.UseVisualStyleBackColor = False
        Me.BtBand6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand6.ForeColor = System.Drawing.Color.Red
        Me.BtBand6.Location = New System.Drawing.Point(212, 231)
        Me.BtBand6.Name = "BtBand6"
        Me.BtBand6.Size = New System.Drawing.Size(35, 20)
        Me.BtBand6.TabIndex = 176
        Me.BtBand6.Text = "18"
        Me.BtBand6.UseVisualStyleBackColor = False
        Me.BtBand5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand5.ForeColor = System.Drawing.Color.Red
        Me.BtBand5.Location = New System.Drawing.Point(177, 231)
        Me.BtBand5.Name = "BtBand5"
        Me.BtBand5.Size = New System.Drawing.Size(35, 20)
        Me.BtBand5.TabIndex = 175
        Me.BtBand5.Text = "14"
        Me.BtBand5.UseVisualStyleBackColor = False
        Me.BtBand4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand4.ForeColor = System.Drawing.Color.Red
        Me.BtBand4.Location = New System.Drawing.Point(142, 231)
        Me.BtBand4.Name = "BtBand4"
        Me.BtBand4.Size = New System.Drawing.Size(35, 20)
        Me.BtBand4.TabIndex = 174
        Me.BtBand4.Text = "10"
        Me.BtBand4.UseVisualStyleBackColor = False
        Me.Button44.BackColor = System.Drawing.Color.LightGray
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button44.Location = New System.Drawing.Point(8, 178)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(120, 20)
        Me.Button44.TabIndex = 187
        Me.Button44.Text = "PSK"
        Me.Button44.UseVisualStyleBackColor = False
        Me.Button45.BackColor = System.Drawing.Color.LightGray
        Me.Button45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button45.Location = New System.Drawing.Point(66, 160)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(61, 20)
        Me.Button45.TabIndex = 188
        Me.Button45.Text = "D-FM-N"
        Me.Button45.UseVisualStyleBackColor = False
        Me.Button43.BackColor = System.Drawing.Color.LightGray
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button43.Location = New System.Drawing.Point(66, 142)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(61, 20)
        Me.Button43.TabIndex = 186
        Me.Button43.Text = "FM-N"
        Me.Button43.UseVisualStyleBackColor = False
        Me.Button42.BackColor = System.Drawing.Color.LightGray
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button42.Location = New System.Drawing.Point(66, 124)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(61, 20)
        Me.Button42.TabIndex = 185
        Me.Button42.Text = "AM-N"
        Me.Button42.UseVisualStyleBackColor = False
        Me.Button38.BackColor = System.Drawing.Color.LightGray
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button38.Location = New System.Drawing.Point(66, 106)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(61, 20)
        Me.Button38.TabIndex = 169
        Me.Button38.Text = "DATA-L"
        Me.Button38.UseVisualStyleBackColor = False
        Me.BtBand10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand10.ForeColor = System.Drawing.Color.Red
        Me.BtBand10.Location = New System.Drawing.Point(352, 231)
        Me.BtBand10.Name = "BtBand10"
        Me.BtBand10.Size = New System.Drawing.Size(35, 20)
        Me.BtBand10.TabIndex = 182
        Me.BtBand10.Text = "29"
        Me.BtBand10.UseVisualStyleBackColor = False
        Me.Button17.BackColor = System.Drawing.Color.LightGray
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button17.Location = New System.Drawing.Point(66, 88)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(61, 20)
        Me.Button17.TabIndex = 163
        Me.Button17.Text = "RTTY-L"
        Me.Button17.UseVisualStyleBackColor = False
        Me.Button35.BackColor = System.Drawing.Color.LightGray
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button35.Location = New System.Drawing.Point(66, 70)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(61, 20)
        Me.Button35.TabIndex = 166
        Me.Button35.Text = "CW-L"
        Me.Button35.UseVisualStyleBackColor = False
        Me.BtBand9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand9.ForeColor = System.Drawing.Color.Red
        Me.BtBand9.Location = New System.Drawing.Point(317, 231)
        Me.BtBand9.Name = "BtBand9"
        Me.BtBand9.Size = New System.Drawing.Size(35, 20)
        Me.BtBand9.TabIndex = 179
        Me.BtBand9.Text = "28"
        Me.BtBand9.UseVisualStyleBackColor = False
        Me.Button20.BackColor = System.Drawing.Color.LightGray
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button20.Location = New System.Drawing.Point(66, 52)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(61, 20)
        Me.Button20.TabIndex = 160
        Me.Button20.Text = "LSB"
        Me.Button20.UseVisualStyleBackColor = False
        Me.BtBand8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand8.ForeColor = System.Drawing.Color.Red
        Me.BtBand8.Location = New System.Drawing.Point(282, 231)
        Me.BtBand8.Name = "BtBand8"
        Me.BtBand8.Size = New System.Drawing.Size(35, 20)
        Me.BtBand8.TabIndex = 178
        Me.BtBand8.Text = "24"
        Me.BtBand8.UseVisualStyleBackColor = False
        Me.LblAFsub.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblAFsub.Location = New System.Drawing.Point(229, 34)
        Me.LblAFsub.Name = "LblAFsub"
        Me.LblAFsub.Size = New System.Drawing.Size(28, 13)
        Me.LblAFsub.TabIndex = 196
        Me.LblAFsub.Text = "50"
        Me.LblAFsub.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.Location = New System.Drawing.Point(141, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 15)
        Me.Label16.TabIndex = 197
        Me.Label16.Text = "AF"
        Me.HScrollBarVolB.LargeChange = 1
        Me.HScrollBarVolB.Location = New System.Drawing.Point(167, 32)
        Me.HScrollBarVolB.Maximum = 255
        Me.HScrollBarVolB.Name = "HScrollBarVolB"
        Me.HScrollBarVolB.Size = New System.Drawing.Size(60, 15)
        Me.HScrollBarVolB.TabIndex = 193
        Me.HScrollBarVolB.Value = 50
        Me.Button39.BackColor = System.Drawing.Color.LightGray
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button39.Location = New System.Drawing.Point(8, 160)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(61, 20)
        Me.Button39.TabIndex = 170
        Me.Button39.Text = "DATA-FM"
        Me.Button39.UseVisualStyleBackColor = False
        Me.Button15.BackColor = System.Drawing.Color.LightGray
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button15.Location = New System.Drawing.Point(8, 142)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(61, 20)
        Me.Button15.TabIndex = 165
        Me.Button15.Text = "FM"
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button16.BackColor = System.Drawing.Color.LightGray
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button16.Location = New System.Drawing.Point(8, 124)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(61, 20)
        Me.Button16.TabIndex = 164
        Me.Button16.Text = "AM"
        Me.Button16.UseVisualStyleBackColor = False
        Me.LblAFmain.ForeColor = System.Drawing.Color.Red
        Me.LblAFmain.Location = New System.Drawing.Point(92, 34)
        Me.LblAFmain.Name = "LblAFmain"
        Me.LblAFmain.Size = New System.Drawing.Size(28, 13)
        Me.LblAFmain.TabIndex = 158
        Me.LblAFmain.Text = "50"
        Me.LblAFmain.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(3, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 15)
        Me.Label9.TabIndex = 159
        Me.Label9.Text = "AF"
        Me.HScrollBarVolA.LargeChange = 1
        Me.HScrollBarVolA.Location = New System.Drawing.Point(30, 32)
        Me.HScrollBarVolA.Maximum = 255
        Me.HScrollBarVolA.Name = "HScrollBarVolA"
        Me.HScrollBarVolA.Size = New System.Drawing.Size(60, 15)
        Me.HScrollBarVolA.TabIndex = 157
        Me.HScrollBarVolA.Value = 50
        Me.BtBand2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand2.ForeColor = System.Drawing.Color.Red
        Me.BtBand2.Location = New System.Drawing.Point(72, 231)
        Me.BtBand2.Name = "BtBand2"
        Me.BtBand2.Size = New System.Drawing.Size(35, 20)
        Me.BtBand2.TabIndex = 180
        Me.BtBand2.Text = "5.3"
        Me.BtBand2.UseVisualStyleBackColor = False
        Me.BtBand1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand1.ForeColor = System.Drawing.Color.Red
        Me.BtBand1.Location = New System.Drawing.Point(37, 231)
        Me.BtBand1.Name = "BtBand1"
        Me.BtBand1.Size = New System.Drawing.Size(35, 20)
        Me.BtBand1.TabIndex = 172
        Me.BtBand1.Text = "3.5"
        Me.BtBand1.UseVisualStyleBackColor = False
        Me.BtBand0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand0.ForeColor = System.Drawing.Color.Red
        Me.BtBand0.Location = New System.Drawing.Point(2, 231)
        Me.BtBand0.Name = "BtBand0"
        Me.BtBand0.Size = New System.Drawing.Size(35, 20)
        Me.BtBand0.TabIndex = 171
        Me.BtBand0.Text = "1.8"
        Me.BtBand0.UseVisualStyleBackColor = False
        Me.Button37.BackColor = System.Drawing.Color.LightGray
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button37.Location = New System.Drawing.Point(8, 106)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(61, 20)
        Me.Button37.TabIndex = 168
        Me.Button37.Text = "DATA-U"
        Me.Button37.UseVisualStyleBackColor = False
        Me.Button36.BackColor = System.Drawing.Color.LightGray
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button36.Location = New System.Drawing.Point(8, 88)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(61, 20)
        Me.Button36.TabIndex = 167
        Me.Button36.Text = "RTTY-U"
        Me.Button36.UseVisualStyleBackColor = False
        Me.Button18.BackColor = System.Drawing.Color.LightGray
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button18.Location = New System.Drawing.Point(8, 70)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(61, 20)
        Me.Button18.TabIndex = 162
        Me.Button18.Text = "CW-U"
        Me.Button18.UseVisualStyleBackColor = False
        Me.Button19.BackColor = System.Drawing.Color.LightGray
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button19.Location = New System.Drawing.Point(8, 52)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(61, 20)
        Me.Button19.TabIndex = 161
        Me.Button19.Text = "USB"
        Me.Button19.UseVisualStyleBackColor = False
        Me.TabPage4.BackColor = System.Drawing.Color.Black
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.Label210)
        Me.TabPage4.Controls.Add(Me.HScrollBar46)
        Me.TabPage4.Controls.Add(Me.Label211)
        Me.TabPage4.Controls.Add(Me.Label208)
        Me.TabPage4.Controls.Add(Me.HScrollBar45)
        Me.TabPage4.Controls.Add(Me.Label207)
        Me.TabPage4.Controls.Add(Me.Label206)
        Me.TabPage4.Controls.Add(Me.Label204)
        Me.TabPage4.Controls.Add(Me.Label205)
        Me.TabPage4.Controls.Add(Me.Label202)
        Me.TabPage4.Controls.Add(Me.Button161)
        Me.TabPage4.Controls.Add(Me.Button160)
        Me.TabPage4.Controls.Add(Me.Label183)
        Me.TabPage4.Controls.Add(Me.HScrollBar44)
        Me.TabPage4.Controls.Add(Me.Button159)
        Me.TabPage4.Controls.Add(Me.HScrollBar43)
        Me.TabPage4.Controls.Add(Me.Button156)
        Me.TabPage4.Controls.Add(Me.GbAPF)
        Me.TabPage4.Controls.Add(Me.Button142)
        Me.TabPage4.Controls.Add(Me.Button134)
        Me.TabPage4.Controls.Add(Me.Button96)
        Me.TabPage4.Controls.Add(Me.Button97)
        Me.TabPage4.Controls.Add(Me.Button98)
        Me.TabPage4.Controls.Add(Me.Button99)
        Me.TabPage4.Controls.Add(Me.Button101)
        Me.TabPage4.Controls.Add(Me.Button100)
        Me.TabPage4.Controls.Add(Me.Button95)
        Me.TabPage4.Controls.Add(Me.Button94)
        Me.TabPage4.Controls.Add(Me.Button93)
        Me.TabPage4.Controls.Add(Me.Button92)
        Me.TabPage4.Controls.Add(Me.BtAGCmid2)
        Me.TabPage4.Controls.Add(Me.BtAGCslow2)
        Me.TabPage4.Controls.Add(Me.BtAGCfast2)
        Me.TabPage4.Controls.Add(Me.BtAGCauto2)
        Me.TabPage4.Controls.Add(Me.BtAGCmid1)
        Me.TabPage4.Controls.Add(Me.BtAGCslow1)
        Me.TabPage4.Controls.Add(Me.BtAGCfast1)
        Me.TabPage4.Controls.Add(Me.BtAGCauto1)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.HScrollBar8)
        Me.TabPage4.Controls.Add(Me.Button83)
        Me.TabPage4.Controls.Add(Me.Button84)
        Me.TabPage4.Controls.Add(Me.HScrollBar11)
        Me.TabPage4.Controls.Add(Me.LblNB2)
        Me.TabPage4.Controls.Add(Me.Button85)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.HScrollBar12)
        Me.TabPage4.Controls.Add(Me.Button86)
        Me.TabPage4.Controls.Add(Me.LblCntLev2)
        Me.TabPage4.Controls.Add(Me.LblDNR2)
        Me.TabPage4.Controls.Add(Me.HScrollBar13)
        Me.TabPage4.Controls.Add(Me.LblCntWdt2)
        Me.TabPage4.Controls.Add(Me.HScrollBar14)
        Me.TabPage4.Controls.Add(Me.Button87)
        Me.TabPage4.Controls.Add(Me.LblCont2)
        Me.TabPage4.Controls.Add(Me.HScrollBar15)
        Me.TabPage4.Controls.Add(Me.Button88)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.HScrollBar7)
        Me.TabPage4.Controls.Add(Me.Button78)
        Me.TabPage4.Controls.Add(Me.Button79)
        Me.TabPage4.Controls.Add(Me.HScrollBar3)
        Me.TabPage4.Controls.Add(Me.LblNB)
        Me.TabPage4.Controls.Add(Me.Button64)
        Me.TabPage4.Controls.Add(Me.LBLnotch)
        Me.TabPage4.Controls.Add(Me.HScrollBar4)
        Me.TabPage4.Controls.Add(Me.Button65)
        Me.TabPage4.Controls.Add(Me.LblCntLev)
        Me.TabPage4.Controls.Add(Me.LblDNR)
        Me.TabPage4.Controls.Add(Me.HScrollBar5)
        Me.TabPage4.Controls.Add(Me.LblCntWdt)
        Me.TabPage4.Controls.Add(Me.HScrollBar9)
        Me.TabPage4.Controls.Add(Me.Button66)
        Me.TabPage4.Controls.Add(Me.LblCONT)
        Me.TabPage4.Controls.Add(Me.HScrollBar10)
        Me.TabPage4.Controls.Add(Me.Button67)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label209)
    End Sub
End Class
