Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.HScrollBar38.LargeChange = 1
        Me.HScrollBar38.Location = New System.Drawing.Point(339, 202)
        Me.HScrollBar38.Maximum = 10
        Me.HScrollBar38.Name = "HScrollBar38"
        Me.HScrollBar38.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar38.TabIndex = 300
        Me.HScrollBar38.Value = 1
        '
        'HScrollBar39
        '
        Me.HScrollBar39.LargeChange = 1
        Me.HScrollBar39.Location = New System.Drawing.Point(339, 239)
        Me.HScrollBar39.Maximum = 18
        Me.HScrollBar39.Name = "HScrollBar39"
        Me.HScrollBar39.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar39.TabIndex = 299
        '
        'HScrollBar40
        '
        Me.HScrollBar40.LargeChange = 1
        Me.HScrollBar40.Location = New System.Drawing.Point(339, 259)
        Me.HScrollBar40.Maximum = 10
        Me.HScrollBar40.Minimum = -20
        Me.HScrollBar40.Name = "HScrollBar40"
        Me.HScrollBar40.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar40.TabIndex = 298
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.Black
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label179.Location = New System.Drawing.Point(248, 129)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(79, 13)
        Me.Label179.TabIndex = 297
        Me.Label179.Text = "pEQ1 BWTH"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.Black
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label180.Location = New System.Drawing.Point(248, 108)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(80, 13)
        Me.Label180.TabIndex = 296
        Me.Label180.Text = "pEQ1 LEVEL"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.Black
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label181.Location = New System.Drawing.Point(248, 88)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(75, 13)
        Me.Label181.TabIndex = 295
        Me.Label181.Text = "pEQ1 FREQ"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar41
        '
        Me.HScrollBar41.LargeChange = 1
        Me.HScrollBar41.Location = New System.Drawing.Point(339, 279)
        Me.HScrollBar41.Maximum = 10
        Me.HScrollBar41.Name = "HScrollBar41"
        Me.HScrollBar41.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar41.TabIndex = 294
        Me.HScrollBar41.Value = 1
        '
        'HScrollBar30
        '
        Me.HScrollBar30.LargeChange = 1
        Me.HScrollBar30.Location = New System.Drawing.Point(79, 239)
        Me.HScrollBar30.Maximum = 18
        Me.HScrollBar30.Name = "HScrollBar30"
        Me.HScrollBar30.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar30.TabIndex = 293
        '
        'HScrollBar31
        '
        Me.HScrollBar31.LargeChange = 1
        Me.HScrollBar31.Location = New System.Drawing.Point(79, 259)
        Me.HScrollBar31.Maximum = 10
        Me.HScrollBar31.Minimum = -20
        Me.HScrollBar31.Name = "HScrollBar31"
        Me.HScrollBar31.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar31.TabIndex = 292
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.Black
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label170.Location = New System.Drawing.Point(3, 282)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(72, 13)
        Me.Label170.TabIndex = 291
        Me.Label170.Text = "EQ3 BWTH"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.Black
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label171.Location = New System.Drawing.Point(3, 261)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(73, 13)
        Me.Label171.TabIndex = 290
        Me.Label171.Text = "EQ3 LEVEL"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.BackColor = System.Drawing.Color.Black
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label172.Location = New System.Drawing.Point(3, 241)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(68, 13)
        Me.Label172.TabIndex = 289
        Me.Label172.Text = "EQ3 FREQ"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar32
        '
        Me.HScrollBar32.LargeChange = 1
        Me.HScrollBar32.Location = New System.Drawing.Point(79, 279)
        Me.HScrollBar32.Maximum = 10
        Me.HScrollBar32.Name = "HScrollBar32"
        Me.HScrollBar32.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar32.TabIndex = 288
        Me.HScrollBar32.Value = 1
        '
        'HScrollBar27
        '
        Me.HScrollBar27.LargeChange = 1
        Me.HScrollBar27.Location = New System.Drawing.Point(79, 164)
        Me.HScrollBar27.Maximum = 9
        Me.HScrollBar27.Name = "HScrollBar27"
        Me.HScrollBar27.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar27.TabIndex = 287
        '
        'HScrollBar28
        '
        Me.HScrollBar28.LargeChange = 1
        Me.HScrollBar28.Location = New System.Drawing.Point(79, 184)
        Me.HScrollBar28.Maximum = 10
        Me.HScrollBar28.Minimum = -20
        Me.HScrollBar28.Name = "HScrollBar28"
        Me.HScrollBar28.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar28.TabIndex = 286
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.BackColor = System.Drawing.Color.Black
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label167.Location = New System.Drawing.Point(3, 207)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(72, 13)
        Me.Label167.TabIndex = 285
        Me.Label167.Text = "EQ2 BWTH"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.BackColor = System.Drawing.Color.Black
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label168.Location = New System.Drawing.Point(3, 186)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(73, 13)
        Me.Label168.TabIndex = 284
        Me.Label168.Text = "EQ2 LEVEL"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.Black
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label169.Location = New System.Drawing.Point(3, 166)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(68, 13)
        Me.Label169.TabIndex = 283
        Me.Label169.Text = "EQ2 FREQ"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar29
        '
        Me.HScrollBar29.LargeChange = 1
        Me.HScrollBar29.Location = New System.Drawing.Point(79, 204)
        Me.HScrollBar29.Maximum = 10
        Me.HScrollBar29.Name = "HScrollBar29"
        Me.HScrollBar29.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar29.TabIndex = 282
        Me.HScrollBar29.Value = 1
        '
        'HScrollBar26
        '
        Me.HScrollBar26.LargeChange = 1
        Me.HScrollBar26.Location = New System.Drawing.Point(79, 128)
        Me.HScrollBar26.Maximum = 10
        Me.HScrollBar26.Name = "HScrollBar26"
        Me.HScrollBar26.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar26.TabIndex = 281
        Me.HScrollBar26.Value = 1
        '
        'HScrollBar25
        '
        Me.HScrollBar25.LargeChange = 1
        Me.HScrollBar25.Location = New System.Drawing.Point(79, 108)
        Me.HScrollBar25.Maximum = 10
        Me.HScrollBar25.Minimum = -20
        Me.HScrollBar25.Name = "HScrollBar25"
        Me.HScrollBar25.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar25.TabIndex = 280
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.Black
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label166.Location = New System.Drawing.Point(3, 131)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(72, 13)
        Me.Label166.TabIndex = 279
        Me.Label166.Text = "EQ1 BWTH"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.BackColor = System.Drawing.Color.Black
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label165.Location = New System.Drawing.Point(3, 110)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(73, 13)
        Me.Label165.TabIndex = 278
        Me.Label165.Text = "EQ1 LEVEL"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Black
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label164.Location = New System.Drawing.Point(3, 90)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(68, 13)
        Me.Label164.TabIndex = 277
        Me.Label164.Text = "EQ1 FREQ"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar24
        '
        Me.HScrollBar24.LargeChange = 1
        Me.HScrollBar24.Location = New System.Drawing.Point(79, 88)
        Me.HScrollBar24.Maximum = 7
        Me.HScrollBar24.Name = "HScrollBar24"
        Me.HScrollBar24.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar24.TabIndex = 0
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.Black
        Me.TabPage11.Controls.Add(Me.CWbt5)
        Me.TabPage11.Controls.Add(Me.CWbt4)
        Me.TabPage11.Controls.Add(Me.CWbt3)
        Me.TabPage11.Controls.Add(Me.CWbt2)
        Me.TabPage11.Controls.Add(Me.CWbt1)
        Me.TabPage11.Controls.Add(Me.Label269)
        Me.TabPage11.Controls.Add(Me.Label268)
        Me.TabPage11.Controls.Add(Me.Label267)
        Me.TabPage11.Controls.Add(Me.Label266)
        Me.TabPage11.Controls.Add(Me.Label265)
        Me.TabPage11.Controls.Add(Me.Button172)
        Me.TabPage11.Controls.Add(Me.Label240)
        Me.TabPage11.Controls.Add(Me.Label238)
        Me.TabPage11.Controls.Add(Me.Label237)
        Me.TabPage11.Controls.Add(Me.Label236)
        Me.TabPage11.Controls.Add(Me.Label235)
        Me.TabPage11.Controls.Add(Me.Label234)
        Me.TabPage11.Controls.Add(Me.Label233)
        Me.TabPage11.Controls.Add(Me.Label230)
        Me.TabPage11.Controls.Add(Me.Label229)
        Me.TabPage11.Controls.Add(Me.TxtKM5)
        Me.TabPage11.Controls.Add(Me.TxtKM4)
        Me.TabPage11.Controls.Add(Me.TxtKM3)
        Me.TabPage11.Controls.Add(Me.TxtKM2)
        Me.TabPage11.Controls.Add(Me.TxtKM1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(499, 305)
        Me.TabPage11.TabIndex = 11
        Me.TabPage11.Text = "CW"
        '
        'CWbt5
        '
        Me.CWbt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CWbt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWbt5.Location = New System.Drawing.Point(428, 156)
        Me.CWbt5.Name = "CWbt5"
        Me.CWbt5.Size = New System.Drawing.Size(65, 23)
        Me.CWbt5.TabIndex = 500
        Me.CWbt5.Text = "ADD   }"
        Me.CWbt5.UseVisualStyleBackColor = False
        '
        'CWbt4
        '
        Me.CWbt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CWbt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWbt4.Location = New System.Drawing.Point(428, 128)
        Me.CWbt4.Name = "CWbt4"
        Me.CWbt4.Size = New System.Drawing.Size(65, 23)
        Me.CWbt4.TabIndex = 499
        Me.CWbt4.Text = "ADD   }"
        Me.CWbt4.UseVisualStyleBackColor = False
        '
        'CWbt3
        '
        Me.CWbt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CWbt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWbt3.Location = New System.Drawing.Point(428, 100)
        Me.CWbt3.Name = "CWbt3"
        Me.CWbt3.Size = New System.Drawing.Size(65, 23)
        Me.CWbt3.TabIndex = 498
        Me.CWbt3.Text = "ADD   }"
        Me.CWbt3.UseVisualStyleBackColor = False
        '
        'CWbt2
        '
        Me.CWbt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CWbt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWbt2.Location = New System.Drawing.Point(428, 72)
        Me.CWbt2.Name = "CWbt2"
        Me.CWbt2.Size = New System.Drawing.Size(65, 23)
        Me.CWbt2.TabIndex = 497
        Me.CWbt2.Text = "ADD   }"
        Me.CWbt2.UseVisualStyleBackColor = False
        '
        'CWbt1
        '
        Me.CWbt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CWbt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWbt1.Location = New System.Drawing.Point(428, 44)
        Me.CWbt1.Name = "CWbt1"
        Me.CWbt1.Size = New System.Drawing.Size(65, 23)
        Me.CWbt1.TabIndex = 496
        Me.CWbt1.Text = "ADD   }"
        Me.CWbt1.UseVisualStyleBackColor = False
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.BackColor = System.Drawing.Color.Black
        Me.Label269.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label269.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label269.ForeColor = System.Drawing.Color.Yellow
        Me.Label269.Location = New System.Drawing.Point(3, 158)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(27, 18)
        Me.Label269.TabIndex = 495
        Me.Label269.Text = "F5"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.BackColor = System.Drawing.Color.Black
        Me.Label268.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label268.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.ForeColor = System.Drawing.Color.Yellow
        Me.Label268.Location = New System.Drawing.Point(3, 130)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(27, 18)
        Me.Label268.TabIndex = 494
        Me.Label268.Text = "F4"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.BackColor = System.Drawing.Color.Black
        Me.Label267.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label267.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label267.ForeColor = System.Drawing.Color.Yellow
        Me.Label267.Location = New System.Drawing.Point(3, 102)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(27, 18)
        Me.Label267.TabIndex = 493
        Me.Label267.Text = "F3"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.BackColor = System.Drawing.Color.Black
        Me.Label266.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label266.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label266.ForeColor = System.Drawing.Color.Yellow
        Me.Label266.Location = New System.Drawing.Point(3, 74)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(27, 18)
        Me.Label266.TabIndex = 492
        Me.Label266.Text = "F2"
        Me.Label266.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.BackColor = System.Drawing.Color.Black
        Me.Label265.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label265.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.ForeColor = System.Drawing.Color.Yellow
        Me.Label265.Location = New System.Drawing.Point(3, 46)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(27, 18)
        Me.Label265.TabIndex = 491
        Me.Label265.Text = "F1"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button172
        '
        Me.Button172.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button172.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button172.Location = New System.Drawing.Point(28, 13)
        Me.Button172.Name = "Button172"
        Me.Button172.Size = New System.Drawing.Size(62, 23)
        Me.Button172.TabIndex = 490
        Me.Button172.Text = "RE-LOAD"
        Me.Button172.UseVisualStyleBackColor = False
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.BackColor = System.Drawing.Color.Black
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.ForeColor = System.Drawing.Color.DarkGray
        Me.Label240.Location = New System.Drawing.Point(7, 260)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(350, 26)
        Me.Label240.TabIndex = 319
        Me.Label240.Text = "NOTE: The KEYER for RTTY && PSK is not available via CAT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          " &
    " due to a CAT limitation in Yaesu firmware!"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.BackColor = System.Drawing.Color.Black
        Me.Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label238.Location = New System.Drawing.Point(19, 183)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(84, 26)
        Me.Label238.TabIndex = 318
        Me.Label238.Text = "CLICK LABEL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TO SAVE!"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.BackColor = System.Drawing.Color.DarkGray
        Me.Label237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.ForeColor = System.Drawing.Color.Blue
        Me.Label237.Location = New System.Drawing.Point(33, 158)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(62, 18)
        Me.Label237.TabIndex = 317
        Me.Label237.Text = "SAVE 5"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.BackColor = System.Drawing.Color.DarkGray
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.ForeColor = System.Drawing.Color.Blue
        Me.Label236.Location = New System.Drawing.Point(33, 130)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(62, 18)
        Me.Label236.TabIndex = 316
        Me.Label236.Text = "SAVE 4"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.BackColor = System.Drawing.Color.DarkGray
        Me.Label235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.ForeColor = System.Drawing.Color.Blue
        Me.Label235.Location = New System.Drawing.Point(33, 102)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(62, 18)
        Me.Label235.TabIndex = 315
        Me.Label235.Text = "SAVE 3"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.BackColor = System.Drawing.Color.DarkGray
        Me.Label234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.ForeColor = System.Drawing.Color.Blue
        Me.Label234.Location = New System.Drawing.Point(33, 74)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(62, 18)
        Me.Label234.TabIndex = 314
        Me.Label234.Text = "SAVE 2"
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.BackColor = System.Drawing.Color.DarkGray
        Me.Label233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.ForeColor = System.Drawing.Color.Blue
        Me.Label233.Location = New System.Drawing.Point(33, 46)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(62, 18)
        Me.Label233.TabIndex = 313
        Me.Label233.Text = "SAVE 1"
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.BackColor = System.Drawing.Color.Black
        Me.Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.Red
        Me.Label230.Location = New System.Drawing.Point(7, 222)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(486, 18)
        Me.Label230.TabIndex = 312
        Me.Label230.Text = "REMEBER TO END ALL LINE WITH ONE  '  }  '  (Curly bracket)"
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.BackColor = System.Drawing.Color.Black
        Me.Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label229.Location = New System.Drawing.Point(165, 13)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(198, 25)
        Me.Label229.TabIndex = 311
        Me.Label229.Text = "CW KEYER TEXT"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKM5
        '
        Me.TxtKM5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKM5.Location = New System.Drawing.Point(101, 157)
        Me.TxtKM5.Name = "TxtKM5"
        Me.TxtKM5.Size = New System.Drawing.Size(323, 20)
        Me.TxtKM5.TabIndex = 142
        '
        'TxtKM4
        '
        Me.TxtKM4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKM4.Location = New System.Drawing.Point(101, 129)
        Me.TxtKM4.Name = "TxtKM4"
        Me.TxtKM4.Size = New System.Drawing.Size(323, 20)
        Me.TxtKM4.TabIndex = 141
        '
        'TxtKM3
        '
        Me.TxtKM3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKM3.Location = New System.Drawing.Point(101, 101)
        Me.TxtKM3.Name = "TxtKM3"
        Me.TxtKM3.Size = New System.Drawing.Size(323, 20)
        Me.TxtKM3.TabIndex = 140
        '
        'TxtKM2
        '
        Me.TxtKM2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKM2.Location = New System.Drawing.Point(101, 73)
        Me.TxtKM2.Name = "TxtKM2"
        Me.TxtKM2.Size = New System.Drawing.Size(323, 20)
        Me.TxtKM2.TabIndex = 139
        '
        'TxtKM1
        '
        Me.TxtKM1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtKM1.Location = New System.Drawing.Point(101, 45)
        Me.TxtKM1.Name = "TxtKM1"
        Me.TxtKM1.Size = New System.Drawing.Size(323, 20)
        Me.TxtKM1.TabIndex = 138
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.Black
        Me.TabPage12.Controls.Add(Me.Label270)
        Me.TabPage12.Controls.Add(Me.Label251)
        Me.TabPage12.Controls.Add(Me.Button196)
        Me.TabPage12.Controls.Add(Me.Button189)
        Me.TabPage12.Controls.Add(Me.Label264)
        Me.TabPage12.Controls.Add(Me.Button188)
        Me.TabPage12.Controls.Add(Me.Button187)
        Me.TabPage12.Controls.Add(Me.Button186)
        Me.TabPage12.Controls.Add(Me.Button185)
        Me.TabPage12.Controls.Add(Me.Button184)
        Me.TabPage12.Controls.Add(Me.Button183)
        Me.TabPage12.Controls.Add(Me.Button182)
        Me.TabPage12.Controls.Add(Me.Button181)
        Me.TabPage12.Controls.Add(Me.Button180)
        Me.TabPage12.Controls.Add(Me.Button179)
        Me.TabPage12.Controls.Add(Me.Button178)
        Me.TabPage12.Controls.Add(Me.Button177)
        Me.TabPage12.Controls.Add(Me.Label258)
        Me.TabPage12.Controls.Add(Me.Label259)
        Me.TabPage12.Controls.Add(Me.Label260)
        Me.TabPage12.Controls.Add(Me.Label261)
        Me.TabPage12.Controls.Add(Me.Label262)
        Me.TabPage12.Controls.Add(Me.Label263)
        Me.TabPage12.Controls.Add(Me.Label257)
        Me.TabPage12.Controls.Add(Me.Label256)
        Me.TabPage12.Controls.Add(Me.Label255)
        Me.TabPage12.Controls.Add(Me.Label254)
        Me.TabPage12.Controls.Add(Me.Label253)
        Me.TabPage12.Controls.Add(Me.Label252)
        Me.TabPage12.Controls.Add(Me.TextBox8)
        Me.TabPage12.Controls.Add(Me.TextBox9)
        Me.TabPage12.Controls.Add(Me.TextBox10)
        Me.TabPage12.Controls.Add(Me.TextBox11)
        Me.TabPage12.Controls.Add(Me.TextBox12)
        Me.TabPage12.Controls.Add(Me.TextBox13)
        Me.TabPage12.Controls.Add(Me.TextBox7)
        Me.TabPage12.Controls.Add(Me.TextBox6)
        Me.TabPage12.Controls.Add(Me.TextBox5)
        Me.TabPage12.Controls.Add(Me.TextBox4)
        Me.TabPage12.Controls.Add(Me.TextBox3)
        Me.TabPage12.Controls.Add(Me.TextBox2)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(499, 305)
        Me.TabPage12.TabIndex = 13
        Me.TabPage12.Text = "MCR"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.ForeColor = System.Drawing.Color.Red
        Me.Label270.Location = New System.Drawing.Point(33, 40)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(158, 13)
        Me.Label270.TabIndex = 499
        Me.Label270.Text = "Click on the TITLE to change it!"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.BackColor = System.Drawing.Color.Black
        Me.Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label251.Location = New System.Drawing.Point(0, 3)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(164, 29)
        Me.Label251.TabIndex = 312
        Me.Label251.Text = "CAT MACRO"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button196
        '
        Me.Button196.BackColor = System.Drawing.Color.LightGray
        Me.Button196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button196.ForeColor = System.Drawing.Color.Black
        Me.Button196.Location = New System.Drawing.Point(442, 35)
        Me.Button196.Name = "Button196"
        Me.Button196.Size = New System.Drawing.Size(50, 23)
        Me.Button196.TabIndex = 498
        Me.Button196.Text = "SAVE"
        Me.Button196.UseVisualStyleBackColor = False
        '
        'Button189
        '
        Me.Button189.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button189.ForeColor = System.Drawing.Color.Black
        Me.Button189.Location = New System.Drawing.Point(442, 8)
        Me.Button189.Name = "Button189"
        Me.Button189.Size = New System.Drawing.Size(50, 21)
        Me.Button189.TabIndex = 497
        Me.Button189.Text = "EXT"
        Me.Button189.UseVisualStyleBackColor = False
        '
        'Label264
        '
        Me.Label264.BackColor = System.Drawing.Color.Black
        Me.Label264.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.ForeColor = System.Drawing.Color.Red
        Me.Label264.Location = New System.Drawing.Point(198, -6)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(244, 57)
        Me.Label264.TabIndex = 349
        Me.Label264.Text = "Refer to CAT manual for the commands always followed by semicolon!"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button188
        '
        Me.Button188.AutoSize = True
        Me.Button188.BackColor = System.Drawing.Color.LightGray
        Me.Button188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button188.ForeColor = System.Drawing.Color.Red
        Me.Button188.Location = New System.Drawing.Point(264, 276)
        Me.Button188.Name = "Button188"
        Me.Button188.Size = New System.Drawing.Size(31, 23)
        Me.Button188.TabIndex = 348
        Me.Button188.Text = "12"
        Me.Button188.UseVisualStyleBackColor = False
        '
        'Button187
        '
        Me.Button187.AutoSize = True
        Me.Button187.BackColor = System.Drawing.Color.LightGray
        Me.Button187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button187.ForeColor = System.Drawing.Color.Red
        Me.Button187.Location = New System.Drawing.Point(264, 236)
        Me.Button187.Name = "Button187"
        Me.Button187.Size = New System.Drawing.Size(31, 23)
        Me.Button187.TabIndex = 347
        Me.Button187.Text = "11"
        Me.Button187.UseVisualStyleBackColor = False
        '
        'Button186
        '
        Me.Button186.AutoSize = True
        Me.Button186.BackColor = System.Drawing.Color.LightGray
        Me.Button186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button186.ForeColor = System.Drawing.Color.Red
        Me.Button186.Location = New System.Drawing.Point(264, 196)
        Me.Button186.Name = "Button186"
        Me.Button186.Size = New System.Drawing.Size(31, 23)
        Me.Button186.TabIndex = 346
        Me.Button186.Text = "10"
        Me.Button186.UseVisualStyleBackColor = False
        '
        'Button185
        '
        Me.Button185.AutoSize = True
        Me.Button185.BackColor = System.Drawing.Color.LightGray
        Me.Button185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button185.ForeColor = System.Drawing.Color.Red
        Me.Button185.Location = New System.Drawing.Point(264, 156)
        Me.Button185.Name = "Button185"
        Me.Button185.Size = New System.Drawing.Size(31, 23)
        Me.Button185.TabIndex = 345
        Me.Button185.Text = "9"
        Me.Button185.UseVisualStyleBackColor = False
        '
        'Button184
        '
        Me.Button184.AutoSize = True
        Me.Button184.BackColor = System.Drawing.Color.LightGray
        Me.Button184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button184.ForeColor = System.Drawing.Color.Red
        Me.Button184.Location = New System.Drawing.Point(264, 116)
        Me.Button184.Name = "Button184"
        Me.Button184.Size = New System.Drawing.Size(31, 23)
        Me.Button184.TabIndex = 344
        Me.Button184.Text = "8"
        Me.Button184.UseVisualStyleBackColor = False
        '
        'Button183
        '
        Me.Button183.AutoSize = True
        Me.Button183.BackColor = System.Drawing.Color.LightGray
        Me.Button183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button183.ForeColor = System.Drawing.Color.Red
        Me.Button183.Location = New System.Drawing.Point(264, 76)
        Me.Button183.Name = "Button183"
        Me.Button183.Size = New System.Drawing.Size(31, 23)
        Me.Button183.TabIndex = 343
        Me.Button183.Text = "7"
        Me.Button183.UseVisualStyleBackColor = False
        '
        'Button182
        '
        Me.Button182.AutoSize = True
        Me.Button182.BackColor = System.Drawing.Color.LightGray
        Me.Button182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button182.ForeColor = System.Drawing.Color.Red
        Me.Button182.Location = New System.Drawing.Point(3, 277)
        Me.Button182.Name = "Button182"
        Me.Button182.Size = New System.Drawing.Size(31, 23)
        Me.Button182.TabIndex = 342
        Me.Button182.Text = "6"
        Me.Button182.UseVisualStyleBackColor = False
        '
        'Button181
        '
        Me.Button181.AutoSize = True
        Me.Button181.BackColor = System.Drawing.Color.LightGray
        Me.Button181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button181.ForeColor = System.Drawing.Color.Red
        Me.Button181.Location = New System.Drawing.Point(3, 237)
        Me.Button181.Name = "Button181"
        Me.Button181.Size = New System.Drawing.Size(31, 23)
        Me.Button181.TabIndex = 341
        Me.Button181.Text = "5"
        Me.Button181.UseVisualStyleBackColor = False
        '
        'Button180
        '
        Me.Button180.AutoSize = True
        Me.Button180.BackColor = System.Drawing.Color.LightGray
        Me.Button180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button180.ForeColor = System.Drawing.Color.Red
        Me.Button180.Location = New System.Drawing.Point(3, 197)
        Me.Button180.Name = "Button180"
        Me.Button180.Size = New System.Drawing.Size(31, 23)
        Me.Button180.TabIndex = 340
        Me.Button180.Text = "4"
        Me.Button180.UseVisualStyleBackColor = False
        '
        'Button179
        '
        Me.Button179.AutoSize = True
        Me.Button179.BackColor = System.Drawing.Color.LightGray
        Me.Button179.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button179.ForeColor = System.Drawing.Color.Red
        Me.Button179.Location = New System.Drawing.Point(3, 157)
        Me.Button179.Name = "Button179"
        Me.Button179.Size = New System.Drawing.Size(31, 23)
        Me.Button179.TabIndex = 339
        Me.Button179.Text = "3"
        Me.Button179.UseVisualStyleBackColor = False
        '
        'Button178
        '
        Me.Button178.AutoSize = True
        Me.Button178.BackColor = System.Drawing.Color.LightGray
        Me.Button178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button178.ForeColor = System.Drawing.Color.Red
        Me.Button178.Location = New System.Drawing.Point(3, 117)
        Me.Button178.Name = "Button178"
        Me.Button178.Size = New System.Drawing.Size(31, 23)
        Me.Button178.TabIndex = 338
        Me.Button178.Text = "2"
        Me.Button178.UseVisualStyleBackColor = False
        '
        'Button177
        '
        Me.Button177.AutoSize = True
        Me.Button177.BackColor = System.Drawing.Color.LightGray
        Me.Button177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button177.ForeColor = System.Drawing.Color.Red
        Me.Button177.Location = New System.Drawing.Point(3, 77)
        Me.Button177.Name = "Button177"
        Me.Button177.Size = New System.Drawing.Size(31, 23)
        Me.Button177.TabIndex = 337
        Me.Button177.Text = "1"
        Me.Button177.UseVisualStyleBackColor = False
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.BackColor = System.Drawing.Color.Black
        Me.Label258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label258.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label258.ForeColor = System.Drawing.Color.Cyan
        Me.Label258.Location = New System.Drawing.Point(296, 60)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(119, 15)
        Me.Label258.TabIndex = 336
        Me.Label258.Text = "7. MACRO CAT DEMO"
        Me.Label258.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.BackColor = System.Drawing.Color.Black
        Me.Label259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label259.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.ForeColor = System.Drawing.Color.Cyan
        Me.Label259.Location = New System.Drawing.Point(296, 100)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(119, 15)
        Me.Label259.TabIndex = 335
        Me.Label259.Text = "8. MACRO CAT DEMO"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.BackColor = System.Drawing.Color.Black
        Me.Label260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label260.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.ForeColor = System.Drawing.Color.Cyan
        Me.Label260.Location = New System.Drawing.Point(296, 140)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(119, 15)
        Me.Label260.TabIndex = 334
        Me.Label260.Text = "9. MACRO CAT DEMO"
        Me.Label260.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.BackColor = System.Drawing.Color.Black
        Me.Label261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label261.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label261.ForeColor = System.Drawing.Color.Cyan
        Me.Label261.Location = New System.Drawing.Point(296, 180)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(125, 15)
        Me.Label261.TabIndex = 333
        Me.Label261.Text = "10. MACRO CAT DEMO"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.BackColor = System.Drawing.Color.Black
        Me.Label262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label262.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.ForeColor = System.Drawing.Color.Cyan
        Me.Label262.Location = New System.Drawing.Point(296, 221)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(125, 15)
        Me.Label262.TabIndex = 332
        Me.Label262.Text = "11. MACRO CAT DEMO"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.BackColor = System.Drawing.Color.Black
        Me.Label263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label263.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.ForeColor = System.Drawing.Color.Cyan
        Me.Label263.Location = New System.Drawing.Point(296, 261)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(125, 15)
        Me.Label263.TabIndex = 331
        Me.Label263.Text = "12. MACRO CAT DEMO"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.BackColor = System.Drawing.Color.Black
        Me.Label257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label257.ForeColor = System.Drawing.Color.Cyan
        Me.Label257.Location = New System.Drawing.Point(35, 262)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(119, 15)
        Me.Label257.TabIndex = 330
        Me.Label257.Text = "6. MACRO CAT DEMO"
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.BackColor = System.Drawing.Color.Black
        Me.Label256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label256.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label256.ForeColor = System.Drawing.Color.Cyan
        Me.Label256.Location = New System.Drawing.Point(35, 222)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(119, 15)
        Me.Label256.TabIndex = 329
        Me.Label256.Text = "5. MACRO CAT DEMO"
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.BackColor = System.Drawing.Color.Black
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.ForeColor = System.Drawing.Color.Cyan
        Me.Label255.Location = New System.Drawing.Point(35, 182)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(119, 15)
        Me.Label255.TabIndex = 328
        Me.Label255.Text = "4. MACRO CAT DEMO"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.BackColor = System.Drawing.Color.Black
        Me.Label254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.ForeColor = System.Drawing.Color.Cyan
        Me.Label254.Location = New System.Drawing.Point(35, 143)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(119, 15)
        Me.Label254.TabIndex = 327
        Me.Label254.Text = "3. MACRO CAT DEMO"
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.BackColor = System.Drawing.Color.Black
        Me.Label253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label253.ForeColor = System.Drawing.Color.Cyan
        Me.Label253.Location = New System.Drawing.Point(35, 103)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(119, 15)
        Me.Label253.TabIndex = 326
        Me.Label253.Text = "2. MACRO CAT DEMO"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.BackColor = System.Drawing.Color.Black
        Me.Label252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label252.ForeColor = System.Drawing.Color.Cyan
        Me.Label252.Location = New System.Drawing.Point(35, 63)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(119, 15)
        Me.Label252.TabIndex = 325
        Me.Label252.Text = "1. MACRO CAT DEMO"
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox8
        '
        Me.TextBox8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox8.Location = New System.Drawing.Point(296, 77)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(190, 20)
        Me.TextBox8.TabIndex = 324
        Me.TextBox8.Text = "PC0060;"
        '
        'TextBox9
        '
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.Location = New System.Drawing.Point(296, 117)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(190, 20)
        Me.TextBox9.TabIndex = 323
        Me.TextBox9.Text = "PC0070;"
        '
        'TextBox10
        '
        Me.TextBox10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox10.Location = New System.Drawing.Point(296, 157)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(190, 20)
        Me.TextBox10.TabIndex = 322
        Me.TextBox10.Text = "PC080;"
        '
        'TextBox11
        '
        Me.TextBox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox11.Location = New System.Drawing.Point(296, 197)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(190, 20)
        Me.TextBox11.TabIndex = 321
        Me.TextBox11.Text = "PC090;"
        '
        'TextBox12
        '
        Me.TextBox12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox12.Location = New System.Drawing.Point(296, 237)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(190, 20)
        Me.TextBox12.TabIndex = 320
        Me.TextBox12.Text = "PC100;"
        '
        'TextBox13
        '
        Me.TextBox13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox13.Location = New System.Drawing.Point(296, 277)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(190, 20)
        Me.TextBox13.TabIndex = 319
        Me.TextBox13.Text = "PC200;"
        '
        'TextBox7
        '
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.Location = New System.Drawing.Point(35, 279)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(190, 20)
        Me.TextBox7.TabIndex = 318
        Me.TextBox7.Text = "PC050;"
        '
        'TextBox6
        '
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.Location = New System.Drawing.Point(35, 239)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(190, 20)
        Me.TextBox6.TabIndex = 317
        Me.TextBox6.Text = "PC040;"
        '
        'TextBox5
        '
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Location = New System.Drawing.Point(35, 199)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(190, 20)
        Me.TextBox5.TabIndex = 316
        Me.TextBox5.Text = "PC030;"
        '
        'TextBox4
        '
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.Location = New System.Drawing.Point(35, 159)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(190, 20)
        Me.TextBox4.TabIndex = 315
        Me.TextBox4.Text = "PC020;"
        '
        'TextBox3
        '
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Location = New System.Drawing.Point(35, 119)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(190, 20)
        Me.TextBox3.TabIndex = 314
        Me.TextBox3.Text = "PC010;"
        '
        'TextBox2
        '
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(35, 79)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(190, 20)
        Me.TextBox2.TabIndex = 313
        Me.TextBox2.Text = "PC005;"
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.Black
        Me.TabPage10.Controls.Add(Me.GroupBox3)
        Me.TabPage10.Controls.Add(Me.HScrollBar48)
        Me.TabPage10.Controls.Add(Me.Label241)
        Me.TabPage10.Controls.Add(Me.TextBox1)
        Me.TabPage10.Controls.Add(Me.ComboBoxModes)
        Me.TabPage10.Controls.Add(Me.ComboBoxSources)
        Me.TabPage10.Controls.Add(Me.Button175)
        Me.TabPage10.Controls.Add(Me.ButtonStart)
        Me.TabPage10.Controls.Add(Me.CmbSPAN2)
        Me.TabPage10.Controls.Add(Me.CmbSPAN)
        Me.TabPage10.Controls.Add(Me.Label243)
        Me.TabPage10.Controls.Add(Me.Label242)
        Me.TabPage10.Controls.Add(Me.PictureBox2)
        Me.TabPage10.Controls.Add(Me.PictureBox5)
        Me.TabPage10.Controls.Add(Me.PictureBox3)
        Me.TabPage10.Controls.Add(Me.PictureBox4)
        Me.TabPage10.Controls.Add(Me.VideoSourcePlayer1)
        Me.TabPage10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(499, 305)
        Me.TabPage10.TabIndex = 12
        Me.TabPage10.Text = "MON"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox3.Controls.Add(Me.Button176)
        Me.GroupBox3.Controls.Add(Me.RF300)
        Me.GroupBox3.Controls.Add(Me.RF600)
        Me.GroupBox3.Controls.Add(Me.RF12000)
        Me.GroupBox3.Controls.Add(Me.RF3000)
        Me.GroupBox3.Controls.Add(Me.RF1200)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Red
        Me.GroupBox3.Location = New System.Drawing.Point(99, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 42)
        Me.GroupBox3.TabIndex = 506
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "MAIN R-FILT + BW OPTION"
        Me.GroupBox3.Visible = False
        '
        'Button176
        '
        Me.Button176.AutoSize = True
        Me.Button176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button176.Location = New System.Drawing.Point(256, 16)
        Me.Button176.Name = "Button176"
        Me.Button176.Size = New System.Drawing.Size(41, 23)
        Me.Button176.TabIndex = 5
        Me.Button176.Text = "EXIT"
        Me.Button176.UseVisualStyleBackColor = True
        '
        'RF300
        '
        Me.RF300.AutoSize = True
        Me.RF300.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RF300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RF300.Location = New System.Drawing.Point(7, 18)
        Me.RF300.Name = "RF300"
        Me.RF300.Size = New System.Drawing.Size(43, 17)
        Me.RF300.TabIndex = 4
        Me.RF300.TabStop = True
        Me.RF300.Text = "300"
        Me.RF300.UseVisualStyleBackColor = True
        '
        'RF600
        '
        Me.RF600.AutoSize = True
        Me.RF600.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RF600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RF600.Location = New System.Drawing.Point(57, 18)
        Me.RF600.Name = "RF600"
        Me.RF600.Size = New System.Drawing.Size(43, 17)
        Me.RF600.TabIndex = 3
        Me.RF600.Text = "600"
        Me.RF600.UseVisualStyleBackColor = True
        '
        'RF12000
        '
        Me.RF12000.AutoSize = True
        Me.RF12000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RF12000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RF12000.Location = New System.Drawing.Point(207, 18)
        Me.RF12000.Name = "RF12000"
        Me.RF12000.Size = New System.Drawing.Size(43, 17)
        Me.RF12000.TabIndex = 2
        Me.RF12000.TabStop = True
        Me.RF12000.Text = "12k"
        Me.RF12000.UseVisualStyleBackColor = True
        '
        'RF3000
        '
        Me.RF3000.AutoSize = True
        Me.RF3000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RF3000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RF3000.Location = New System.Drawing.Point(157, 18)
        Me.RF3000.Name = "RF3000"
        Me.RF3000.Size = New System.Drawing.Size(43, 17)
        Me.RF3000.TabIndex = 1
        Me.RF3000.TabStop = True
        Me.RF3000.Text = "3k0"
        Me.RF3000.UseVisualStyleBackColor = True
        '
        'RF1200
        '
        Me.RF1200.AutoSize = True
        Me.RF1200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RF1200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RF1200.Location = New System.Drawing.Point(107, 18)
        Me.RF1200.Name = "RF1200"
        Me.RF1200.Size = New System.Drawing.Size(43, 17)
        Me.RF1200.TabIndex = 0
        Me.RF1200.TabStop = True
        Me.RF1200.Text = "1k2"
        Me.RF1200.UseVisualStyleBackColor = True
        '
        'HScrollBar48
        '
        Me.HScrollBar48.Location = New System.Drawing.Point(304, 1)
        Me.HScrollBar48.Maximum = 60
        Me.HScrollBar48.Minimum = -60
        Me.HScrollBar48.Name = "HScrollBar48"
        Me.HScrollBar48.Size = New System.Drawing.Size(89, 20)
        Me.HScrollBar48.TabIndex = 507
        Me.HScrollBar48.Value = 11
        '
        'Label241
        '
        Me.Label241.BackColor = System.Drawing.Color.Red
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.ForeColor = System.Drawing.Color.Azure
        Me.Label241.Location = New System.Drawing.Point(18, 143)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(464, 20)
        Me.Label241.TabIndex = 493
        Me.Label241.Text = "USE SIMPLE LOW COST DVI-D>HDMI CABLE + HDMI>USB CAPTURE"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(234, 1)
    End Sub

End Class
