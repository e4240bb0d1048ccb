Partial Class FrmCAT
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label45 As Label
    Friend WithEvents Button139 As Button
    Friend WithEvents Button138 As Button
    Friend WithEvents BtWidthA As Button
    Friend WithEvents HScrollBar18 As HScrollBar
    Friend WithEvents Button137 As Button
    Friend WithEvents HScrollBar17 As HScrollBar
    Friend WithEvents Button136 As Button
    Friend WithEvents Button135 As Button

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Location = New System.Drawing.Point(159, 38)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(2, 8)
        Me.Label129.TabIndex = 396
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Location = New System.Drawing.Point(258, 11)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(2, 8)
        Me.Label128.TabIndex = 392
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Location = New System.Drawing.Point(238, 11)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(2, 8)
        Me.Label127.TabIndex = 395
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.Gray
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Location = New System.Drawing.Point(201, 11)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(2, 8)
        Me.Label126.TabIndex = 394
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Gray
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Location = New System.Drawing.Point(186, 11)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(2, 8)
        Me.Label125.TabIndex = 393
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.Gray
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Location = New System.Drawing.Point(172, 11)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(2, 8)
        Me.Label124.TabIndex = 393
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Gray
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Location = New System.Drawing.Point(159, 11)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(2, 8)
        Me.Label123.TabIndex = 393
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Location = New System.Drawing.Point(247, 188)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(3, 12)
        Me.Label122.TabIndex = 393
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Red
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Location = New System.Drawing.Point(232, 112)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(2, 12)
        Me.Label121.TabIndex = 393
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Red
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.White
        Me.Label120.Location = New System.Drawing.Point(219, 90)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(2, 8)
        Me.Label120.TabIndex = 393
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Red
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Location = New System.Drawing.Point(218, 34)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(2, 12)
        Me.Label119.TabIndex = 392
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Red
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Location = New System.Drawing.Point(216, 61)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(2, 12)
        Me.Label118.TabIndex = 392
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Red
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Location = New System.Drawing.Point(218, 7)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(2, 12)
        Me.Label115.TabIndex = 391
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label88.Location = New System.Drawing.Point(329, 46)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(16, 13)
        Me.Label88.TabIndex = 390
        Me.Label88.Text = "nr"
        Me.Label88.Visible = False
        '
        'PBswr
        '
        Me.PBswr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBswr.Location = New System.Drawing.Point(155, 83)
        Me.PBswr.Name = "PBswr"
        Me.PBswr.Size = New System.Drawing.Size(126, 17)
        Me.PBswr.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBswr.TabIndex = 136
        '
        'PBalc
        '
        Me.PBalc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBalc.Location = New System.Drawing.Point(155, 108)
        Me.PBalc.Name = "PBalc"
        Me.PBalc.Size = New System.Drawing.Size(126, 17)
        Me.PBalc.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBalc.TabIndex = 137
        '
        'PBs2
        '
        Me.PBs2.ForeColor = System.Drawing.Color.SkyBlue
        Me.PBs2.Location = New System.Drawing.Point(155, 30)
        Me.PBs2.Name = "PBs2"
        Me.PBs2.Size = New System.Drawing.Size(126, 17)
        Me.PBs2.Step = 1
        Me.PBs2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBs2.TabIndex = 155
        '
        'Button150
        '
        Me.Button150.BackColor = System.Drawing.Color.LightGray
        Me.Button150.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button150.Location = New System.Drawing.Point(439, 281)
        Me.Button150.Name = "Button150"
        Me.Button150.Size = New System.Drawing.Size(55, 20)
        Me.Button150.TabIndex = 311
        Me.Button150.Text = "ANT 3 B"
        Me.Button150.UseVisualStyleBackColor = False
        '
        'Button151
        '
        Me.Button151.BackColor = System.Drawing.Color.LightGray
        Me.Button151.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button151.Location = New System.Drawing.Point(439, 261)
        Me.Button151.Name = "Button151"
        Me.Button151.Size = New System.Drawing.Size(55, 20)
        Me.Button151.TabIndex = 310
        Me.Button151.Text = "ANT 2 B"
        Me.Button151.UseVisualStyleBackColor = False
        '
        'Button152
        '
        Me.Button152.BackColor = System.Drawing.Color.LightGray
        Me.Button152.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button152.Location = New System.Drawing.Point(439, 241)
        Me.Button152.Name = "Button152"
        Me.Button152.Size = New System.Drawing.Size(55, 20)
        Me.Button152.TabIndex = 309
        Me.Button152.Text = "ANT 1 B"
        Me.Button152.UseVisualStyleBackColor = False
        '
        'Button153
        '
        Me.Button153.BackColor = System.Drawing.Color.LightGray
        Me.Button153.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button153.Location = New System.Drawing.Point(384, 281)
        Me.Button153.Name = "Button153"
        Me.Button153.Size = New System.Drawing.Size(55, 20)
        Me.Button153.TabIndex = 308
        Me.Button153.Text = "ANT 3 A"
        Me.Button153.UseVisualStyleBackColor = False
        '
        'Button154
        '
        Me.Button154.BackColor = System.Drawing.Color.LightGray
        Me.Button154.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button154.Location = New System.Drawing.Point(384, 261)
        Me.Button154.Name = "Button154"
        Me.Button154.Size = New System.Drawing.Size(55, 20)
        Me.Button154.TabIndex = 307
        Me.Button154.Text = "ANT 2 A"
        Me.Button154.UseVisualStyleBackColor = False
        '
        'Button155
        '
        Me.Button155.BackColor = System.Drawing.Color.LightGray
        Me.Button155.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button155.Location = New System.Drawing.Point(384, 241)
        Me.Button155.Name = "Button155"
        Me.Button155.Size = New System.Drawing.Size(55, 20)
        Me.Button155.TabIndex = 306
        Me.Button155.Text = "ANT 1 A"
        Me.Button155.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label47.Location = New System.Drawing.Point(324, 158)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 12)
        Me.Label47.TabIndex = 305
        Me.Label47.Text = "SUB"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(324, 106)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(31, 12)
        Me.Label46.TabIndex = 304
        Me.Label46.Text = "MAIN"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button140
        '
        Me.Button140.BackColor = System.Drawing.Color.LightGray
        Me.Button140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button140.ForeColor = System.Drawing.Color.Black
        Me.Button140.Location = New System.Drawing.Point(472, 79)
        Me.Button140.Name = "Button140"
        Me.Button140.Size = New System.Drawing.Size(25, 21)
        Me.Button140.TabIndex = 288
        Me.Button140.Text = "C"
        Me.Button140.UseVisualStyleBackColor = False
        '
        'BtShiftB
        '
        Me.BtShiftB.BackColor = System.Drawing.Color.LightGray
        Me.BtShiftB.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtShiftB.ForeColor = System.Drawing.Color.Black
        Me.BtShiftB.Location = New System.Drawing.Point(328, 187)
        Me.BtShiftB.Name = "BtShiftB"
        Me.BtShiftB.Size = New System.Drawing.Size(45, 17)
        Me.BtShiftB.TabIndex = 297
        Me.BtShiftB.Text = "SHIFT"
        Me.BtShiftB.UseVisualStyleBackColor = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Black
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label45.Location = New System.Drawing.Point(389, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(106, 17)
        Me.Label45.TabIndex = 287
        Me.Label45.Text = "FH-2 CAT KEY"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button139
        '
        Me.Button139.BackColor = System.Drawing.Color.LightGray
        Me.Button139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button139.ForeColor = System.Drawing.Color.Black
        Me.Button139.Location = New System.Drawing.Point(444, 79)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(25, 21)
        Me.Button139.TabIndex = 285
        Me.Button139.Text = "5"
        Me.Button139.UseVisualStyleBackColor = False
        '
        'HScrollBar16
        '
        Me.HScrollBar16.LargeChange = 1
        Me.HScrollBar16.Location = New System.Drawing.Point(254, 285)
        Me.HScrollBar16.Name = "HScrollBar16"
        Me.HScrollBar16.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar16.TabIndex = 259
        Me.HScrollBar16.Value = 60
        '
        'BtWidthB
        '
        Me.BtWidthB.BackColor = System.Drawing.Color.LightGray
        Me.BtWidthB.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtWidthB.ForeColor = System.Drawing.Color.Black
        Me.BtWidthB.Location = New System.Drawing.Point(328, 170)
        Me.BtWidthB.Name = "BtWidthB"
        Me.BtWidthB.Size = New System.Drawing.Size(45, 17)
        Me.BtWidthB.TabIndex = 296
        Me.BtWidthB.Text = "WIDTH"
        Me.BtWidthB.UseVisualStyleBackColor = False
        '
        'HScrollBar19
        '
        Me.HScrollBar19.Location = New System.Drawing.Point(375, 188)
        Me.HScrollBar19.Maximum = 130
        Me.HScrollBar19.Name = "HScrollBar19"
        Me.HScrollBar19.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar19.TabIndex = 295
        Me.HScrollBar19.Value = 60
        '
        'HScrollBar20
        '
        Me.HScrollBar20.LargeChange = 1
        Me.HScrollBar20.Location = New System.Drawing.Point(375, 171)
        Me.HScrollBar20.Maximum = 23
        Me.HScrollBar20.Minimum = 1
        Me.HScrollBar20.Name = "HScrollBar20"
        Me.HScrollBar20.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar20.TabIndex = 294
        Me.HScrollBar20.Value = 11
        '
        'BtShiftA
        '
        Me.BtShiftA.BackColor = System.Drawing.Color.LightGray
        Me.BtShiftA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtShiftA.ForeColor = System.Drawing.Color.Black
        Me.BtShiftA.Location = New System.Drawing.Point(328, 136)
        Me.BtShiftA.Name = "BtShiftA"
        Me.BtShiftA.Size = New System.Drawing.Size(45, 17)
        Me.BtShiftA.TabIndex = 293
        Me.BtShiftA.Text = "SHIFT"
        Me.BtShiftA.UseVisualStyleBackColor = False
        '
        'Label35
        '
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
        '
        'Button138
        '
        Me.Button138.BackColor = System.Drawing.Color.LightGray
        Me.Button138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button138.ForeColor = System.Drawing.Color.Black
        Me.Button138.Location = New System.Drawing.Point(415, 79)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(25, 21)
        Me.Button138.TabIndex = 284
        Me.Button138.Text = "4"
        Me.Button138.UseVisualStyleBackColor = False
        '
        'Button68
        '
        Me.Button68.BackColor = System.Drawing.Color.LightGray
        Me.Button68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button68.ForeColor = System.Drawing.Color.Tomato
        Me.Button68.Location = New System.Drawing.Point(327, 22)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(59, 21)
        Me.Button68.TabIndex = 241
        Me.Button68.Text = "ATU"
        Me.Button68.UseVisualStyleBackColor = False
        '
        'BtWidthA
        '
        Me.BtWidthA.BackColor = System.Drawing.Color.LightGray
        Me.BtWidthA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtWidthA.ForeColor = System.Drawing.Color.Black
        Me.BtWidthA.Location = New System.Drawing.Point(328, 119)
        Me.BtWidthA.Name = "BtWidthA"
        Me.BtWidthA.Size = New System.Drawing.Size(45, 17)
        Me.BtWidthA.TabIndex = 292
        Me.BtWidthA.Text = "WIDTH"
        Me.BtWidthA.UseVisualStyleBackColor = False
        '
        'Button69
        '
        Me.Button69.BackColor = System.Drawing.Color.LightGray
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(327, 1)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(59, 21)
        Me.Button69.TabIndex = 240
        Me.Button69.Text = "ATU off"
        Me.Button69.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Black
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(59, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 19)
        Me.Label34.TabIndex = 160
        Me.Label34.Text = "SWR"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HScrollBar18
        '
        Me.HScrollBar18.LargeChange = 1
        Me.HScrollBar18.Location = New System.Drawing.Point(375, 137)
        Me.HScrollBar18.Maximum = 120
        Me.HScrollBar18.Name = "HScrollBar18"
        Me.HScrollBar18.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar18.TabIndex = 291
        Me.HScrollBar18.Value = 60
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Black
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(3, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 19)
        Me.Label33.TabIndex = 159
        Me.Label33.Text = "PO"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(384, 222)
        Me.HScrollBar1.Maximum = 209
        Me.HScrollBar1.Minimum = 5
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(75, 15)
        Me.HScrollBar1.TabIndex = 246
        Me.HScrollBar1.Value = 5
        '
        'Button137
        '
        Me.Button137.BackColor = System.Drawing.Color.LightGray
        Me.Button137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button137.ForeColor = System.Drawing.Color.Black
        Me.Button137.Location = New System.Drawing.Point(472, 59)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(25, 21)
        Me.Button137.TabIndex = 283
        Me.Button137.Text = "3"
        Me.Button137.UseVisualStyleBackColor = False
        '
        'HScrollBar6
        '
        Me.HScrollBar6.LargeChange = 1
        Me.HScrollBar6.Location = New System.Drawing.Point(131, 285)
        Me.HScrollBar6.Name = "HScrollBar6"
        Me.HScrollBar6.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar6.TabIndex = 253
        Me.HScrollBar6.Value = 60
        '
        'HScrollBar2
        '
        Me.HScrollBar2.LargeChange = 1
        Me.HScrollBar2.Location = New System.Drawing.Point(5, 285)
        Me.HScrollBar2.Minimum = 1
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar2.TabIndex = 250
        Me.HScrollBar2.Value = 60
        '
        'HScrollBar17
        '
        Me.HScrollBar17.LargeChange = 1
        Me.HScrollBar17.Location = New System.Drawing.Point(375, 120)
        Me.HScrollBar17.Maximum = 23
        Me.HScrollBar17.Minimum = 1
        Me.HScrollBar17.Name = "HScrollBar17"
        Me.HScrollBar17.Size = New System.Drawing.Size(80, 15)
        Me.HScrollBar17.TabIndex = 290
        Me.HScrollBar17.Value = 11
        '
        'LblS2
        '
        Me.LblS2.AutoSize = True
        Me.LblS2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblS2.Location = New System.Drawing.Point(285, 32)
        Me.LblS2.Name = "LblS2"
        Me.LblS2.Size = New System.Drawing.Size(14, 13)
        Me.LblS2.TabIndex = 157
        Me.LblS2.Text = "S"
        '
        'Button136
        '
        Me.Button136.BackColor = System.Drawing.Color.LightGray
        Me.Button136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button136.ForeColor = System.Drawing.Color.Black
        Me.Button136.Location = New System.Drawing.Point(444, 59)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(25, 21)
        Me.Button136.TabIndex = 282
        Me.Button136.Text = "2"
        Me.Button136.UseVisualStyleBackColor = False
        '
        'Label18
        '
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
        '
        'LblTEMP
        '
        Me.LblTEMP.AutoSize = True
        Me.LblTEMP.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblTEMP.Location = New System.Drawing.Point(285, 212)
        Me.LblTEMP.Name = "LblTEMP"
        Me.LblTEMP.Size = New System.Drawing.Size(18, 13)
        Me.LblTEMP.TabIndex = 154
        Me.LblTEMP.Text = "°C"
        '
        'BtVDD
        '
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
        '
        'PBtemp
        '
        Me.PBtemp.ForeColor = System.Drawing.Color.Orange
        Me.PBtemp.Location = New System.Drawing.Point(155, 210)
        Me.PBtemp.Name = "PBtemp"
        Me.PBtemp.Size = New System.Drawing.Size(126, 17)
        Me.PBtemp.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBtemp.TabIndex = 153
        '
        'Button135
        '
        Me.Button135.BackColor = System.Drawing.Color.LightGray
        Me.Button135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button135.ForeColor = System.Drawing.Color.Black
        Me.Button135.Location = New System.Drawing.Point(415, 59)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(25, 21)
        Me.Button135.TabIndex = 281
        Me.Button135.Text = "1"
        Me.Button135.UseVisualStyleBackColor = False
        '
        'BtID
        '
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
        '
        'BtALC
        '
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
        '
        'LblPower
        '
        Me.LblPower.AutoSize = True
        Me.LblPower.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblPower.Location = New System.Drawing.Point(286, 60)
        Me.LblPower.Name = "LblPower"
        Me.LblPower.Size = New System.Drawing.Size(18, 13)
        Me.LblPower.TabIndex = 151
        Me.LblPower.Text = "W"
        '
        'BtSWR
        '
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
        '
        'LblVDD
        '
        Me.LblVDD.AutoSize = True
        Me.LblVDD.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblVDD.Location = New System.Drawing.Point(285, 186)
        Me.LblVDD.Name = "LblVDD"
        Me.LblVDD.Size = New System.Drawing.Size(14, 13)
        Me.LblVDD.TabIndex = TxTailMs
        Me.LblVDD.Text = "V"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label17.Location = New System.Drawing.Point(3, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 19)
        Me.Label17.TabIndex = TxTailMs
        Me.Label17.Text = "METER1"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBs1
        '
        Me.PBs1.ForeColor = System.Drawing.Color.SkyBlue
        Me.PBs1.Location = New System.Drawing.Point(155, 3)
        Me.PBs1.Name = "PBs1"
        Me.PBs1.Size = New System.Drawing.Size(126, 17)
        Me.PBs1.Step = 1
        Me.PBs1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBs1.TabIndex = 130
        '
        'BtTEMP
        '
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
        '
        'BtCOMP
        '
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
        '
        'BtPO
        '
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
        '
        'LblID
        '
        Me.LblID.AutoSize = True
        Me.LblID.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblID.Location = New System.Drawing.Point(285, 161)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(14, 13)
        Me.LblID.TabIndex = 149
        Me.LblID.Text = "A"
        '
        'PBvdd
        '
        Me.PBvdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBvdd.Location = New System.Drawing.Point(155, 184)
        Me.PBvdd.Maximum = 60
        Me.PBvdd.Name = "PBvdd"
        Me.PBvdd.Size = New System.Drawing.Size(126, 17)
        Me.PBvdd.Step = 1
        Me.PBvdd.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBvdd.TabIndex = 144
        '
        'LblCOMP
        '
        Me.LblCOMP.AutoSize = True
        Me.LblCOMP.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCOMP.Location = New System.Drawing.Point(285, 138)
        Me.LblCOMP.Name = "LblCOMP"
        Me.LblCOMP.Size = New System.Drawing.Size(20, 13)
        Me.LblCOMP.TabIndex = 148
        Me.LblCOMP.Text = "dB"
        '
        'LblS1
        '
        Me.LblS1.AutoSize = True
        Me.LblS1.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblS1.Location = New System.Drawing.Point(285, 5)
        Me.LblS1.Name = "LblS1"
        Me.LblS1.Size = New System.Drawing.Size(14, 13)
        Me.LblS1.TabIndex = 135
        Me.LblS1.Text = "S"
        '
        'LblALC
        '
        Me.LblALC.AutoSize = True
        Me.LblALC.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblALC.Location = New System.Drawing.Point(285, 110)
        Me.LblALC.Name = "LblALC"
        Me.LblALC.Size = New System.Drawing.Size(16, 13)
        Me.LblALC.TabIndex = 147
        Me.LblALC.Text = "nr"
        '
        'PBid
        '
        Me.PBid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBid.Location = New System.Drawing.Point(155, 159)
        Me.PBid.Maximum = 15
        Me.PBid.Name = "PBid"
        Me.PBid.Size = New System.Drawing.Size(126, 17)
        Me.PBid.Step = 1
        Me.PBid.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBid.TabIndex = 139
        '
        'PBpo
        '
        Me.PBpo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBpo.Location = New System.Drawing.Point(155, 57)
        Me.PBpo.Name = "PBpo"
        Me.PBpo.Size = New System.Drawing.Size(126, 17)
        Me.PBpo.Step = 1
        Me.PBpo.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBpo.TabIndex = 131
        '
        'LblSWR
        '
        Me.LblSWR.AutoSize = True
        Me.LblSWR.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblSWR.Location = New System.Drawing.Point(285, 85)
        Me.LblSWR.Name = "LblSWR"
        Me.LblSWR.Size = New System.Drawing.Size(16, 13)
        Me.LblSWR.TabIndex = 146
        Me.LblSWR.Text = "nr"
        '
        'LblPO
        '
        Me.LblPO.ForeColor = System.Drawing.Color.Red
        Me.LblPO.Location = New System.Drawing.Point(329, 60)
        Me.LblPO.Name = "LblPO"
        Me.LblPO.Size = New System.Drawing.Size(46, 14)
        Me.LblPO.TabIndex = 132
        Me.LblPO.Text = "W"
        '
        'PBcomp
        '
        Me.PBcomp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PBcomp.Location = New System.Drawing.Point(155, 134)
        Me.PBcomp.Name = "PBcomp"
        Me.PBcomp.Size = New System.Drawing.Size(126, 17)
        Me.PBcomp.Step = 1
        Me.PBcomp.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBcomp.TabIndex = 138
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label51.Location = New System.Drawing.Point(456, 189)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 12)
        Me.Label51.TabIndex = 303
        Me.Label51.Text = "SUB"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label50.Location = New System.Drawing.Point(456, 172)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 12)
        Me.Label50.TabIndex = 302
        Me.Label50.Text = "SUB"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(456, 139)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 12)
        Me.Label49.TabIndex = 301
        Me.Label49.Text = "MAIN"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(456, 121)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(31, 12)
        Me.Label48.TabIndex = 300
        Me.Label48.Text = "MAIN"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label15.Location = New System.Drawing.Point(129, 272)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 12)
        Me.Label15.TabIndex = 254
        Me.Label15.Text = "[M] MicGain"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label14.Location = New System.Drawing.Point(2, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 12)
        Me.Label14.TabIndex = 252
        Me.Label14.Text = "[M] Amc"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label30.Location = New System.Drawing.Point(252, 272)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(49, 12)
        Me.Label30.TabIndex = 261
        Me.Label30.Text = "[M] Proc"
        '
        'LblPwr
        '
        Me.LblPwr.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblPwr.Location = New System.Drawing.Point(457, 223)
        Me.LblPwr.Name = "LblPwr"
        Me.LblPwr.Size = New System.Drawing.Size(25, 13)
        Me.LblPwr.TabIndex = 247
        Me.LblPwr.Text = "5"
        Me.LblPwr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPROC
        '
        Me.LblPROC.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblPROC.Location = New System.Drawing.Point(335, 286)
        Me.LblPROC.Name = "LblPROC"
        Me.LblPROC.Size = New System.Drawing.Size(27, 13)
        Me.LblPROC.TabIndex = 260
        Me.LblPROC.Text = "55"
        Me.LblPROC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblMG
        '
        Me.LblMG.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblMG.Location = New System.Drawing.Point(212, 286)
        Me.LblMG.Name = "LblMG"
        Me.LblMG.Size = New System.Drawing.Size(27, 13)
        Me.LblMG.TabIndex = 255
        Me.LblMG.Text = "55"
        Me.LblMG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblAMC
        '
        Me.LblAMC.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblAMC.Location = New System.Drawing.Point(86, 286)
        Me.LblAMC.Name = "LblAMC"
        Me.LblAMC.Size = New System.Drawing.Size(27, 13)
        Me.LblAMC.TabIndex = 251
        Me.LblAMC.Text = "55"
        Me.LblAMC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label140
        '
        Me.Label140.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label140.Location = New System.Drawing.Point(85, 258)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(27, 13)
        Me.Label140.TabIndex = 452
        Me.Label140.Text = "55"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label139
        '
        Me.Label139.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label139.Location = New System.Drawing.Point(85, 229)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(27, 13)
        Me.Label139.TabIndex = 451
        Me.Label139.Text = "55"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20.Location = New System.Drawing.Point(112, 33)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 13)
        Me.Label20.TabIndex = 156
        Me.Label20.Text = "SUB"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(112, 213)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 13)
        Me.Label21.TabIndex = 152
        Me.Label21.Text = "TEMP"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(112, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 145
        Me.Label22.Text = "VDD"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(112, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 134
        Me.Label23.Text = "MAIN"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(112, 162)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 143
        Me.Label24.Text = "ID"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(112, 137)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 13)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "COMP"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(112, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 133
        Me.Label26.Text = "PO"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(112, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 141
        Me.Label27.Text = "ALC"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(112, 86)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 13)
        Me.Label28.TabIndex = 140
        Me.Label28.Text = "SWR"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label182.Location = New System.Drawing.Point(334, 242)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(44, 13)
        Me.Label182.TabIndex = 474
        Me.Label182.Text = "27 wpm"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Preset4
        '
        Me.Preset4.AutoSize = True
        Me.Preset4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset4.ForeColor = System.Drawing.Color.Lime
        Me.Preset4.Location = New System.Drawing.Point(90, 185)
        Me.Preset4.Name = "Preset4"
        Me.Preset4.Size = New System.Drawing.Size(19, 20)
        Me.Preset4.TabIndex = 479
        Me.Preset4.Text = "<"
        Me.Preset4.Visible = False
        '
        'Preset3
        '
        Me.Preset3.AutoSize = True
        Me.Preset3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset3.ForeColor = System.Drawing.Color.Lime
        Me.Preset3.Location = New System.Drawing.Point(90, 166)
        Me.Preset3.Name = "Preset3"
        Me.Preset3.Size = New System.Drawing.Size(19, 20)
        Me.Preset3.TabIndex = 478
        Me.Preset3.Text = "<"
        Me.Preset3.Visible = False
        '
        'Preset2
        '
        Me.Preset2.AutoSize = True
        Me.Preset2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset2.ForeColor = System.Drawing.Color.Lime
        Me.Preset2.Location = New System.Drawing.Point(90, 147)
        Me.Preset2.Name = "Preset2"
        Me.Preset2.Size = New System.Drawing.Size(19, 20)
        Me.Preset2.TabIndex = 477
        Me.Preset2.Text = "<"
        Me.Preset2.Visible = False
        '
        'Preset1
        '
        Me.Preset1.AutoSize = True
        Me.Preset1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preset1.ForeColor = System.Drawing.Color.Lime
        Me.Preset1.Location = New System.Drawing.Point(90, 128)
        Me.Preset1.Name = "Preset1"
        Me.Preset1.Size = New System.Drawing.Size(19, 20)
        Me.Preset1.TabIndex = 476
        Me.Preset1.Text = "<"
        Me.Preset1.Visible = False
        '
        'TabPage2
        '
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
        '
        'BtClarifierSub
        '
        Me.BtClarifierSub.BackColor = System.Drawing.Color.LightGray
        Me.BtClarifierSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtClarifierSub.ForeColor = System.Drawing.Color.Black
        Me.BtClarifierSub.Location = New System.Drawing.Point(220, 5)
        Me.BtClarifierSub.Name = "BtClarifierSub"
        Me.BtClarifierSub.Size = New System.Drawing.Size(54, 23)
        Me.BtClarifierSub.TabIndex = 494
        Me.BtClarifierSub.Text = "CLR OFF"
        Me.BtClarifierSub.UseVisualStyleBackColor = False
        '
        'BtClarifier
        '
        Me.BtClarifier.BackColor = System.Drawing.Color.LightGray
        Me.BtClarifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtClarifier.ForeColor = System.Drawing.Color.Black
        Me.BtClarifier.Location = New System.Drawing.Point(81, 5)
        Me.BtClarifier.Name = "BtClarifier"
        Me.BtClarifier.Size = New System.Drawing.Size(54, 23)
        Me.BtClarifier.TabIndex = 491
        Me.BtClarifier.Text = "CLR OFF"
        Me.BtClarifier.UseVisualStyleBackColor = False
        '
        'BtnVRrfSQ
        '
        Me.BtnVRrfSQ.BackColor = System.Drawing.Color.LightGray
        Me.BtnVRrfSQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVRrfSQ.ForeColor = System.Drawing.Color.Red
        Me.BtnVRrfSQ.Location = New System.Drawing.Point(271, 28)
        Me.BtnVRrfSQ.Name = "BtnVRrfSQ"
        Me.BtnVRrfSQ.Size = New System.Drawing.Size(97, 21)
        Me.BtnVRrfSQ.TabIndex = 493
        Me.BtnVRrfSQ.Text = "RF GAIN"
        Me.BtnVRrfSQ.UseVisualStyleBackColor = False
        '
        'LblBusySub
        '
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
        '
        'LblBusy
        '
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
        '
        'LblSubSQ
        '
        Me.LblSubSQ.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblSubSQ.Location = New System.Drawing.Point(347, 186)
        Me.LblSubSQ.Name = "LblSubSQ"
        Me.LblSubSQ.Size = New System.Drawing.Size(28, 13)
        Me.LblSubSQ.TabIndex = 331
        Me.LblSubSQ.Text = "0"
        Me.LblSubSQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMainSQ
        '
        Me.LblMainSQ.ForeColor = System.Drawing.Color.Red
        Me.LblMainSQ.Location = New System.Drawing.Point(319, 186)
        Me.LblMainSQ.Name = "LblMainSQ"
        Me.LblMainSQ.Size = New System.Drawing.Size(28, 13)
        Me.LblMainSQ.TabIndex = 330
        Me.LblMainSQ.Text = "0"
        Me.LblMainSQ.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label231
        '
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label231.Location = New System.Drawing.Point(349, 54)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(25, 15)
        Me.Label231.TabIndex = 329
        Me.Label231.Text = "SQ"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label232
        '
        Me.Label232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.ForeColor = System.Drawing.Color.Red
        Me.Label232.Location = New System.Drawing.Point(321, 54)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(25, 15)
        Me.Label232.TabIndex = 328
        Me.Label232.Text = "SQ"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'VScrollBarSQB
        '
        Me.VScrollBarSQB.LargeChange = 1
        Me.VScrollBarSQB.Location = New System.Drawing.Point(354, 69)
        Me.VScrollBarSQB.Name = "VScrollBarSQB"
    End Sub
End Class
