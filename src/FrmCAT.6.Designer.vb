Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.TabPage4.Controls.Add(Me.Label228)
        Me.TabPage4.Controls.Add(Me.Label227)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(499, 305)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "CAT2"
        Me.TabPage4.ToolTipText = "RX FILTER COMMAND"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(437, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 23)
        Me.Button1.TabIndex = 325
        Me.Button1.Text = "HOLD"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label210.Location = New System.Drawing.Point(305, 277)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(13, 13)
        Me.Label210.TabIndex = 321
        Me.Label210.Text = "1"
        '
        'HScrollBar46
        '
        Me.HScrollBar46.LargeChange = 1
        Me.HScrollBar46.Location = New System.Drawing.Point(225, 275)
        Me.HScrollBar46.Maximum = 9
        Me.HScrollBar46.Name = "HScrollBar46"
        Me.HScrollBar46.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar46.TabIndex = 320
        Me.HScrollBar46.Value = 1
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label211.Location = New System.Drawing.Point(196, 277)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(29, 13)
        Me.Label211.TabIndex = 322
        Me.Label211.Text = "Step"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label208.Location = New System.Drawing.Point(305, 142)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(13, 13)
        Me.Label208.TabIndex = 318
        Me.Label208.Text = "1"
        '
        'HScrollBar45
        '
        Me.HScrollBar45.LargeChange = 1
        Me.HScrollBar45.Location = New System.Drawing.Point(225, 140)
        Me.HScrollBar45.Maximum = 9
        Me.HScrollBar45.Name = "HScrollBar45"
        Me.HScrollBar45.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar45.TabIndex = 317
        Me.HScrollBar45.Value = 1
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.Color.LightGray
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Black
        Me.Label207.Location = New System.Drawing.Point(149, 275)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(15, 17)
        Me.Label207.TabIndex = 316
        Me.Label207.Text = ">"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.LightGray
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Black
        Me.Label206.Location = New System.Drawing.Point(87, 275)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(15, 17)
        Me.Label206.TabIndex = 315
        Me.Label206.Text = "<"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.LightGray
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.Location = New System.Drawing.Point(149, 140)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(15, 17)
        Me.Label204.TabIndex = 313
        Me.Label204.Text = ">"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.LightGray
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.Black
        Me.Label205.Location = New System.Drawing.Point(87, 140)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(15, 17)
        Me.Label205.TabIndex = 314
        Me.Label205.Text = "<"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label202.Location = New System.Drawing.Point(167, 277)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(19, 13)
        Me.Label202.TabIndex = 312
        Me.Label202.Text = "80"
        '
        'Button161
        '
        Me.Button161.BackColor = System.Drawing.Color.LightGray
        Me.Button161.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button161.Location = New System.Drawing.Point(63, 273)
        Me.Button161.Name = "Button161"
        Me.Button161.Size = New System.Drawing.Size(23, 21)
        Me.Button161.TabIndex = 311
        Me.Button161.Text = "C"
        Me.Button161.UseVisualStyleBackColor = False
        '
        'Button160
        '
        Me.Button160.BackColor = System.Drawing.Color.LightGray
        Me.Button160.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button160.Location = New System.Drawing.Point(63, 138)
        Me.Button160.Name = "Button160"
        Me.Button160.Size = New System.Drawing.Size(23, 21)
        Me.Button160.TabIndex = 310
        Me.Button160.Text = "C"
        Me.Button160.UseVisualStyleBackColor = False
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label183.Location = New System.Drawing.Point(167, 142)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(19, 13)
        Me.Label183.TabIndex = 309
        Me.Label183.Text = "80"
        '
        'HScrollBar44
        '
        Me.HScrollBar44.LargeChange = 1
        Me.HScrollBar44.Location = New System.Drawing.Point(87, 275)
        Me.HScrollBar44.Maximum = 170
        Me.HScrollBar44.Minimum = 1
        Me.HScrollBar44.Name = "HScrollBar44"
        Me.HScrollBar44.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar44.TabIndex = 308
        Me.HScrollBar44.Value = 80
        '
        'Button159
        '
        Me.Button159.BackColor = System.Drawing.Color.LightGray
        Me.Button159.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button159.Location = New System.Drawing.Point(3, 273)
        Me.Button159.Name = "Button159"
        Me.Button159.Size = New System.Drawing.Size(59, 21)
        Me.Button159.TabIndex = 307
        Me.Button159.Text = "VC-tune"
        Me.Button159.UseVisualStyleBackColor = False
        '
        'HScrollBar43
        '
        Me.HScrollBar43.LargeChange = 1
        Me.HScrollBar43.Location = New System.Drawing.Point(87, 140)
        Me.HScrollBar43.Maximum = 170
        Me.HScrollBar43.Minimum = 1
        Me.HScrollBar43.Name = "HScrollBar43"
        Me.HScrollBar43.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar43.TabIndex = 305
        Me.HScrollBar43.Value = 80
        '
        'Button156
        '
        Me.Button156.BackColor = System.Drawing.Color.LightGray
        Me.Button156.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button156.Location = New System.Drawing.Point(3, 138)
        Me.Button156.Name = "Button156"
        Me.Button156.Size = New System.Drawing.Size(59, 21)
        Me.Button156.TabIndex = 304
        Me.Button156.Text = "VC-tune"
        Me.Button156.UseVisualStyleBackColor = False
        '
        'GbAPF
        '
        Me.GbAPF.Controls.Add(Me.RbApf2)
        Me.GbAPF.Controls.Add(Me.RbApf1)
        Me.GbAPF.Controls.Add(Me.RbApf0)
        Me.GbAPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAPF.ForeColor = System.Drawing.Color.PowderBlue
        Me.GbAPF.Location = New System.Drawing.Point(224, 3)
        Me.GbAPF.Name = "GbAPF"
        Me.GbAPF.Size = New System.Drawing.Size(167, 32)
        Me.GbAPF.TabIndex = 302
        Me.GbAPF.TabStop = False
        Me.GbAPF.Text = "APF Main/Sub"
        '
        'RbApf2
        '
        Me.RbApf2.AutoSize = True
        Me.RbApf2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbApf2.ForeColor = System.Drawing.Color.PowderBlue
        Me.RbApf2.Location = New System.Drawing.Point(117, 12)
        Me.RbApf2.Name = "RbApf2"
        Me.RbApf2.Size = New System.Drawing.Size(42, 16)
        Me.RbApf2.TabIndex = 2
        Me.RbApf2.TabStop = True
        Me.RbApf2.Text = "WID"
        Me.RbApf2.UseVisualStyleBackColor = True
        '
        'RbApf1
        '
        Me.RbApf1.AutoSize = True
        Me.RbApf1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbApf1.ForeColor = System.Drawing.Color.PowderBlue
        Me.RbApf1.Location = New System.Drawing.Point(60, 12)
        Me.RbApf1.Name = "RbApf1"
        Me.RbApf1.Size = New System.Drawing.Size(45, 16)
        Me.RbApf1.TabIndex = 1
        Me.RbApf1.TabStop = True
        Me.RbApf1.Text = "MED"
        Me.RbApf1.UseVisualStyleBackColor = True
        '
        'RbApf0
        '
        Me.RbApf0.AutoSize = True
        Me.RbApf0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbApf0.ForeColor = System.Drawing.Color.PowderBlue
        Me.RbApf0.Location = New System.Drawing.Point(4, 12)
        Me.RbApf0.Name = "RbApf0"
        Me.RbApf0.Size = New System.Drawing.Size(44, 16)
        Me.RbApf0.TabIndex = 0
        Me.RbApf0.TabStop = True
        Me.RbApf0.Text = "NAR"
        Me.RbApf0.UseVisualStyleBackColor = True
        '
        'Button142
        '
        Me.Button142.BackColor = System.Drawing.Color.LightGray
        Me.Button142.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button142.Location = New System.Drawing.Point(224, 173)
        Me.Button142.Name = "Button142"
        Me.Button142.Size = New System.Drawing.Size(45, 21)
        Me.Button142.TabIndex = 301
        Me.Button142.Tag = "test"
        Me.Button142.Text = "APF"
        Me.Button142.UseVisualStyleBackColor = False
        '
        'Button134
        '
        Me.Button134.BackColor = System.Drawing.Color.LightGray
        Me.Button134.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button134.Location = New System.Drawing.Point(224, 38)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(45, 21)
        Me.Button134.TabIndex = 294
        Me.Button134.Tag = "test"
        Me.Button134.Text = "APF"
        Me.Button134.UseVisualStyleBackColor = False
        '
        'Button96
        '
        Me.Button96.BackColor = System.Drawing.Color.LightGray
        Me.Button96.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button96.Location = New System.Drawing.Point(416, 253)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(45, 21)
        Me.Button96.TabIndex = 300
        Me.Button96.Tag = "test"
        Me.Button96.Text = "12 k"
        Me.Button96.UseVisualStyleBackColor = False
        '
        'Button97
        '
        Me.Button97.BackColor = System.Drawing.Color.LightGray
        Me.Button97.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button97.Location = New System.Drawing.Point(320, 253)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(45, 21)
        Me.Button97.TabIndex = 299
        Me.Button97.Tag = "test"
        Me.Button97.Text = "1.2 k"
        Me.Button97.UseVisualStyleBackColor = False
        '
        'Button98
        '
        Me.Button98.BackColor = System.Drawing.Color.LightGray
        Me.Button98.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button98.Location = New System.Drawing.Point(368, 253)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(45, 21)
        Me.Button98.TabIndex = 298
        Me.Button98.Tag = "test"
        Me.Button98.Text = "3 k"
        Me.Button98.UseVisualStyleBackColor = False
        '
        'Button99
        '
        Me.Button99.BackColor = System.Drawing.Color.LightGray
        Me.Button99.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button99.Location = New System.Drawing.Point(272, 253)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(45, 21)
        Me.Button99.TabIndex = 297
        Me.Button99.Tag = "test"
        Me.Button99.Text = "600Hz"
        Me.Button99.UseVisualStyleBackColor = False
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.Color.LightGray
        Me.Button101.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button101.Location = New System.Drawing.Point(224, 253)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(45, 21)
        Me.Button101.TabIndex = 296
        Me.Button101.Tag = "test"
        Me.Button101.Text = "300Hz"
        Me.Button101.UseVisualStyleBackColor = False
        '
        'Button100
        '
        Me.Button100.BackColor = System.Drawing.Color.LightGray
        Me.Button100.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button100.Location = New System.Drawing.Point(416, 118)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(45, 21)
        Me.Button100.TabIndex = 295
        Me.Button100.Tag = "test"
        Me.Button100.Text = "12 k"
        Me.Button100.UseVisualStyleBackColor = False
        '
        'Button95
        '
        Me.Button95.BackColor = System.Drawing.Color.LightGray
        Me.Button95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button95.Location = New System.Drawing.Point(320, 118)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(45, 21)
        Me.Button95.TabIndex = 290
        Me.Button95.Tag = "test"
        Me.Button95.Text = "1.2 k"
        Me.Button95.UseVisualStyleBackColor = False
        '
        'Button94
        '
        Me.Button94.BackColor = System.Drawing.Color.LightGray
        Me.Button94.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button94.Location = New System.Drawing.Point(368, 118)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(45, 21)
        Me.Button94.TabIndex = 289
        Me.Button94.Tag = "test"
        Me.Button94.Text = "3 k"
        Me.Button94.UseVisualStyleBackColor = False
        '
        'Button93
        '
        Me.Button93.BackColor = System.Drawing.Color.LightGray
        Me.Button93.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button93.Location = New System.Drawing.Point(272, 118)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(45, 21)
        Me.Button93.TabIndex = 288
        Me.Button93.Tag = "test"
        Me.Button93.Text = "600Hz"
        Me.Button93.UseVisualStyleBackColor = False
        '
        'Button92
        '
        Me.Button92.BackColor = System.Drawing.Color.LightGray
        Me.Button92.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button92.Location = New System.Drawing.Point(224, 118)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(45, 21)
        Me.Button92.TabIndex = 287
        Me.Button92.Tag = "test"
        Me.Button92.Text = "300Hz"
        Me.Button92.UseVisualStyleBackColor = False
        '
        'BtAGCmid2
        '
        Me.BtAGCmid2.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCmid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCmid2.Location = New System.Drawing.Point(304, 233)
        Me.BtAGCmid2.Name = "BtAGCmid2"
        Me.BtAGCmid2.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCmid2.TabIndex = 286
        Me.BtAGCmid2.Tag = "test"
        Me.BtAGCmid2.Text = "AGC mid"
        Me.BtAGCmid2.UseVisualStyleBackColor = False
        '
        'BtAGCslow2
        '
        Me.BtAGCslow2.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCslow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCslow2.Location = New System.Drawing.Point(384, 233)
        Me.BtAGCslow2.Name = "BtAGCslow2"
        Me.BtAGCslow2.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCslow2.TabIndex = 285
        Me.BtAGCslow2.Tag = "test"
        Me.BtAGCslow2.Text = "AGC slow"
        Me.BtAGCslow2.UseVisualStyleBackColor = False
        '
        'BtAGCfast2
        '
        Me.BtAGCfast2.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCfast2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCfast2.Location = New System.Drawing.Point(384, 213)
        Me.BtAGCfast2.Name = "BtAGCfast2"
        Me.BtAGCfast2.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCfast2.TabIndex = 284
        Me.BtAGCfast2.Tag = "test"
        Me.BtAGCfast2.Text = "AGC fast"
        Me.BtAGCfast2.UseVisualStyleBackColor = False
        '
        'BtAGCauto2
        '
        Me.BtAGCauto2.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCauto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCauto2.Location = New System.Drawing.Point(304, 213)
        Me.BtAGCauto2.Name = "BtAGCauto2"
        Me.BtAGCauto2.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCauto2.TabIndex = 283
        Me.BtAGCauto2.Tag = "test"
        Me.BtAGCauto2.Text = "AGC AUTO"
        Me.BtAGCauto2.UseVisualStyleBackColor = False
        '
        'BtAGCmid1
        '
        Me.BtAGCmid1.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCmid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCmid1.Location = New System.Drawing.Point(304, 98)
        Me.BtAGCmid1.Name = "BtAGCmid1"
        Me.BtAGCmid1.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCmid1.TabIndex = 282
        Me.BtAGCmid1.Tag = "test"
        Me.BtAGCmid1.Text = "AGC mid"
        Me.BtAGCmid1.UseVisualStyleBackColor = False
        '
        'BtAGCslow1
        '
        Me.BtAGCslow1.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCslow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCslow1.Location = New System.Drawing.Point(384, 98)
        Me.BtAGCslow1.Name = "BtAGCslow1"
        Me.BtAGCslow1.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCslow1.TabIndex = 281
        Me.BtAGCslow1.Tag = "test"
        Me.BtAGCslow1.Text = "AGC slow"
        Me.BtAGCslow1.UseVisualStyleBackColor = False
        '
        'BtAGCfast1
        '
        Me.BtAGCfast1.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCfast1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCfast1.Location = New System.Drawing.Point(384, 78)
        Me.BtAGCfast1.Name = "BtAGCfast1"
        Me.BtAGCfast1.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCfast1.TabIndex = 280
        Me.BtAGCfast1.Tag = "test"
        Me.BtAGCfast1.Text = "AGC fast"
        Me.BtAGCfast1.UseVisualStyleBackColor = False
        '
        'BtAGCauto1
        '
        Me.BtAGCauto1.BackColor = System.Drawing.Color.LightGray
        Me.BtAGCauto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAGCauto1.Location = New System.Drawing.Point(304, 78)
        Me.BtAGCauto1.Name = "BtAGCauto1"
        Me.BtAGCauto1.Size = New System.Drawing.Size(77, 21)
        Me.BtAGCauto1.TabIndex = 279
        Me.BtAGCauto1.Tag = "test"
        Me.BtAGCauto1.Text = "AGC AUTO"
        Me.BtAGCauto1.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label8.Location = New System.Drawing.Point(2, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 25)
        Me.Label8.TabIndex = 271
        Me.Label8.Text = "SUB"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HScrollBar8
        '
        Me.HScrollBar8.LargeChange = 1
        Me.HScrollBar8.Location = New System.Drawing.Point(64, 255)
        Me.HScrollBar8.Maximum = 15
        Me.HScrollBar8.Minimum = 1
        Me.HScrollBar8.Name = "HScrollBar8"
        Me.HScrollBar8.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar8.TabIndex = 270
        Me.HScrollBar8.Value = 4
        '
        'Button83
        '
        Me.Button83.BackColor = System.Drawing.Color.LightGray
        Me.Button83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button83.Location = New System.Drawing.Point(224, 233)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(77, 21)
        Me.Button83.TabIndex = 269
        Me.Button83.Tag = "test"
        Me.Button83.Text = "DNF off"
        Me.Button83.UseVisualStyleBackColor = False
        '
        'Button84
        '
        Me.Button84.BackColor = System.Drawing.Color.LightGray
        Me.Button84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button84.Location = New System.Drawing.Point(3, 253)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(59, 21)
        Me.Button84.TabIndex = 268
        Me.Button84.Text = "DNR off"
        Me.Button84.UseVisualStyleBackColor = False
        '
        'HScrollBar11
        '
        Me.HScrollBar11.LargeChange = 1
        Me.HScrollBar11.Location = New System.Drawing.Point(64, 235)
        Me.HScrollBar11.Maximum = 10
        Me.HScrollBar11.Name = "HScrollBar11"
        Me.HScrollBar11.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar11.TabIndex = 266
        Me.HScrollBar11.Value = 4
        '
        'LblNB2
        '
        Me.LblNB2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblNB2.Location = New System.Drawing.Point(167, 237)
        Me.LblNB2.Name = "LblNB2"
        Me.LblNB2.Size = New System.Drawing.Size(20, 13)
        Me.LblNB2.TabIndex = 265
        Me.LblNB2.Text = "04"
        '
        'Button85
        '
        Me.Button85.BackColor = System.Drawing.Color.LightGray
        Me.Button85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button85.Location = New System.Drawing.Point(224, 213)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(77, 21)
        Me.Button85.TabIndex = 264
        Me.Button85.Text = "NOTCH NA"
        Me.Button85.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label12.Location = New System.Drawing.Point(167, 217)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 263
        Me.Label12.Text = "1500Hz"
        '
        'HScrollBar12
        '
        Me.HScrollBar12.LargeChange = 1
        Me.HScrollBar12.Location = New System.Drawing.Point(64, 215)
        Me.HScrollBar12.Maximum = 320
        Me.HScrollBar12.Minimum = 1
        Me.HScrollBar12.Name = "HScrollBar12"
        Me.HScrollBar12.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar12.TabIndex = 262
        Me.HScrollBar12.Value = 15
        '
        'Button86
        '
        Me.Button86.BackColor = System.Drawing.Color.LightGray
        Me.Button86.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button86.Location = New System.Drawing.Point(3, 213)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(59, 21)
        Me.Button86.TabIndex = 261
        Me.Button86.Text = "NOTCH"
        Me.Button86.UseVisualStyleBackColor = False
        '
        'LblCntLev2
        '
        Me.LblCntLev2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCntLev2.Location = New System.Drawing.Point(462, 196)
        Me.LblCntLev2.Name = "LblCntLev2"
        Me.LblCntLev2.Size = New System.Drawing.Size(25, 13)
        Me.LblCntLev2.TabIndex = 260
        Me.LblCntLev2.Text = "-15"
        '
        'LblDNR2
        '
        Me.LblDNR2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblDNR2.Location = New System.Drawing.Point(167, 257)
        Me.LblDNR2.Name = "LblDNR2"
        Me.LblDNR2.Size = New System.Drawing.Size(20, 13)
        Me.LblDNR2.TabIndex = 267
        Me.LblDNR2.Text = "04"
        '
        'HScrollBar13
        '
        Me.HScrollBar13.LargeChange = 1
        Me.HScrollBar13.Location = New System.Drawing.Point(359, 195)
        Me.HScrollBar13.Maximum = 20
        Me.HScrollBar13.Minimum = -40
        Me.HScrollBar13.Name = "HScrollBar13"
        Me.HScrollBar13.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar13.TabIndex = 259
        Me.HScrollBar13.Value = -15
        '
        'LblCntWdt2
        '
        Me.LblCntWdt2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCntWdt2.Location = New System.Drawing.Point(327, 197)
        Me.LblCntWdt2.Name = "LblCntWdt2"
        Me.LblCntWdt2.Size = New System.Drawing.Size(20, 13)
        Me.LblCntWdt2.TabIndex = 257
        Me.LblCntWdt2.Text = "10"
        '
        'HScrollBar14
        '
        Me.HScrollBar14.LargeChange = 1
        Me.HScrollBar14.Location = New System.Drawing.Point(225, 195)
        Me.HScrollBar14.Maximum = 11
        Me.HScrollBar14.Minimum = 1
        Me.HScrollBar14.Name = "HScrollBar14"
        Me.HScrollBar14.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar14.TabIndex = 258
        Me.HScrollBar14.Value = 10
        '
        'Button87
        '
        Me.Button87.BackColor = System.Drawing.Color.LightGray
        Me.Button87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button87.Location = New System.Drawing.Point(3, 193)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(59, 21)
        Me.Button87.TabIndex = 256
        Me.Button87.Text = "CONT"
        Me.Button87.UseVisualStyleBackColor = False
        '
        'LblCont2
        '
        Me.LblCont2.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCont2.Location = New System.Drawing.Point(167, 197)
        Me.LblCont2.Name = "LblCont2"
        Me.LblCont2.Size = New System.Drawing.Size(55, 13)
        Me.LblCont2.TabIndex = 255
        Me.LblCont2.Text = "1500Hz"
        '
        'HScrollBar15
        '
        Me.HScrollBar15.LargeChange = 1
        Me.HScrollBar15.Location = New System.Drawing.Point(64, 195)
        Me.HScrollBar15.Maximum = 320
        Me.HScrollBar15.Minimum = 1
        Me.HScrollBar15.Name = "HScrollBar15"
        Me.HScrollBar15.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar15.TabIndex = 254
        Me.HScrollBar15.Value = 32
        '
        'Button88
        '
        Me.Button88.BackColor = System.Drawing.Color.LightGray
        Me.Button88.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button88.Location = New System.Drawing.Point(3, 233)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(59, 21)
        Me.Button88.TabIndex = 253
        Me.Button88.Text = "NB OFF"
        Me.Button88.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Aqua
        Me.Label5.Location = New System.Drawing.Point(2, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 25)
        Me.Label5.TabIndex = 252
        Me.Label5.Text = "MAIN"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HScrollBar7
        '
        Me.HScrollBar7.LargeChange = 1
        Me.HScrollBar7.Location = New System.Drawing.Point(64, 120)
        Me.HScrollBar7.Maximum = 15
        Me.HScrollBar7.Minimum = 1
        Me.HScrollBar7.Name = "HScrollBar7"
        Me.HScrollBar7.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar7.TabIndex = 251
        Me.HScrollBar7.Value = 4
        '
        'Button78
        '
        Me.Button78.BackColor = System.Drawing.Color.LightGray
        Me.Button78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button78.Location = New System.Drawing.Point(224, 98)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(77, 21)
        Me.Button78.TabIndex = 250
        Me.Button78.Tag = "test"
        Me.Button78.Text = "DNF off"
        Me.Button78.UseVisualStyleBackColor = False
        '
        'Button79
        '
        Me.Button79.BackColor = System.Drawing.Color.LightGray
        Me.Button79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button79.Location = New System.Drawing.Point(3, 118)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(59, 21)
        Me.Button79.TabIndex = 249
        Me.Button79.Text = "DNR off"
        Me.Button79.UseVisualStyleBackColor = False
        '
        'HScrollBar3
        '
        Me.HScrollBar3.LargeChange = 1
        Me.HScrollBar3.Location = New System.Drawing.Point(64, 100)
        Me.HScrollBar3.Maximum = 10
        Me.HScrollBar3.Name = "HScrollBar3"
        Me.HScrollBar3.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar3.TabIndex = 174
        Me.HScrollBar3.Value = 4
        '
        'LblNB
        '
        Me.LblNB.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblNB.Location = New System.Drawing.Point(167, 102)
        Me.LblNB.Name = "LblNB"
        Me.LblNB.Size = New System.Drawing.Size(20, 13)
        Me.LblNB.TabIndex = 173
        Me.LblNB.Text = "04"
        '
        'Button64
        '
        Me.Button64.BackColor = System.Drawing.Color.LightGray
        Me.Button64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button64.Location = New System.Drawing.Point(224, 78)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(77, 21)
        Me.Button64.TabIndex = 172
        Me.Button64.Text = "NOTCH NA"
        Me.Button64.UseVisualStyleBackColor = False
        '
        'LBLnotch
        '
        Me.LBLnotch.ForeColor = System.Drawing.Color.PowderBlue
        Me.LBLnotch.Location = New System.Drawing.Point(167, 82)
        Me.LBLnotch.Name = "LBLnotch"
        Me.LBLnotch.Size = New System.Drawing.Size(55, 13)
        Me.LBLnotch.TabIndex = 171
        Me.LBLnotch.Text = "1500Hz"
        '
        'HScrollBar4
        '
        Me.HScrollBar4.LargeChange = 1
        Me.HScrollBar4.Location = New System.Drawing.Point(64, 80)
        Me.HScrollBar4.Maximum = 320
        Me.HScrollBar4.Minimum = 1
        Me.HScrollBar4.Name = "HScrollBar4"
        Me.HScrollBar4.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar4.TabIndex = 170
        Me.HScrollBar4.Value = 15
        '
        'Button65
        '
        Me.Button65.BackColor = System.Drawing.Color.LightGray
        Me.Button65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button65.Location = New System.Drawing.Point(3, 78)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(59, 21)
        Me.Button65.TabIndex = 169
        Me.Button65.Text = "NOTCH"
        Me.Button65.UseVisualStyleBackColor = False
        '
        'LblCntLev
        '
        Me.LblCntLev.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCntLev.Location = New System.Drawing.Point(462, 62)
        Me.LblCntLev.Name = "LblCntLev"
        Me.LblCntLev.Size = New System.Drawing.Size(25, 13)
        Me.LblCntLev.TabIndex = 168
        Me.LblCntLev.Text = "-15"
        '
        'LblDNR
        '
        Me.LblDNR.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblDNR.Location = New System.Drawing.Point(167, 122)
        Me.LblDNR.Name = "LblDNR"
        Me.LblDNR.Size = New System.Drawing.Size(20, 16)
        Me.LblDNR.TabIndex = 248
        Me.LblDNR.Text = "15"
        '
        'HScrollBar5
        '
        Me.HScrollBar5.LargeChange = 1
        Me.HScrollBar5.Location = New System.Drawing.Point(359, 60)
        Me.HScrollBar5.Maximum = 20
        Me.HScrollBar5.Minimum = -40
        Me.HScrollBar5.Name = "HScrollBar5"
        Me.HScrollBar5.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar5.TabIndex = 167
        Me.HScrollBar5.Value = -15
        '
        'LblCntWdt
        '
        Me.LblCntWdt.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCntWdt.Location = New System.Drawing.Point(327, 62)
        Me.LblCntWdt.Name = "LblCntWdt"
        Me.LblCntWdt.Size = New System.Drawing.Size(20, 13)
        Me.LblCntWdt.TabIndex = 165
        Me.LblCntWdt.Text = "10"
        '
        'HScrollBar9
        '
        Me.HScrollBar9.LargeChange = 1
        Me.HScrollBar9.Location = New System.Drawing.Point(225, 60)
        Me.HScrollBar9.Maximum = 11
        Me.HScrollBar9.Minimum = 1
        Me.HScrollBar9.Name = "HScrollBar9"
        Me.HScrollBar9.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar9.TabIndex = 166
        Me.HScrollBar9.Value = 10
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.Color.LightGray
        Me.Button66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button66.Location = New System.Drawing.Point(3, 58)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(59, 21)
        Me.Button66.TabIndex = 164
        Me.Button66.Text = "CONT"
        Me.Button66.UseVisualStyleBackColor = False
        '
        'LblCONT
        '
        Me.LblCONT.ForeColor = System.Drawing.Color.PowderBlue
        Me.LblCONT.Location = New System.Drawing.Point(167, 62)
        Me.LblCONT.Name = "LblCONT"
        Me.LblCONT.Size = New System.Drawing.Size(55, 13)
        Me.LblCONT.TabIndex = 163
        Me.LblCONT.Text = "1500Hz"
        '
        'HScrollBar10
        '
        Me.HScrollBar10.LargeChange = 1
        Me.HScrollBar10.Location = New System.Drawing.Point(64, 60)
        Me.HScrollBar10.Maximum = 320
        Me.HScrollBar10.Minimum = 1
        Me.HScrollBar10.Name = "HScrollBar10"
        Me.HScrollBar10.Size = New System.Drawing.Size(100, 17)
        Me.HScrollBar10.TabIndex = 162
        Me.HScrollBar10.Value = 32
        '
        'Button67
        '
        Me.Button67.BackColor = System.Drawing.Color.LightGray
        Me.Button67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button67.Location = New System.Drawing.Point(3, 98)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(59, 21)
        Me.Button67.TabIndex = 161
        Me.Button67.Text = "NB OFF"
        Me.Button67.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DarkGray
        Me.Label41.Location = New System.Drawing.Point(406, 181)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(50, 12)
        Me.Label41.TabIndex = 278
        Me.Label41.Text = "Cont Level"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DarkGray
        Me.Label29.Location = New System.Drawing.Point(270, 181)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 12)
        Me.Label29.TabIndex = 277
        Me.Label29.Text = "Cont Width"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DarkGray
        Me.Label40.Location = New System.Drawing.Point(115, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 12)
        Me.Label40.TabIndex = 276
        Me.Label40.Text = "Cont Freq"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkGray
        Me.Label39.Location = New System.Drawing.Point(115, 181)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 12)
        Me.Label39.TabIndex = 275
        Me.Label39.Text = "Cont Freq"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkGray
        Me.Label38.Location = New System.Drawing.Point(407, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 12)
        Me.Label38.TabIndex = 274
        Me.Label38.Text = "Cont Level"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkGray
        Me.Label32.Location = New System.Drawing.Point(270, 46)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 12)
        Me.Label32.TabIndex = 273
        Me.Label32.Text = "Cont Width"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label209.Location = New System.Drawing.Point(196, 142)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(29, 13)
        Me.Label209.TabIndex = 319
        Me.Label209.Text = "Step"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label228.Location = New System.Drawing.Point(192, 257)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(34, 13)
        Me.Label228.TabIndex = 324
        Me.Label228.Text = "Rf.Filt"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label227.Location = New System.Drawing.Point(192, 122)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(34, 13)
        Me.Label227.TabIndex = 323
        Me.Label227.Text = "Rf.Filt"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.Black
        Me.TabPage8.Controls.Add(Me.Label285)
        Me.TabPage8.Controls.Add(Me.Label284)
        Me.TabPage8.Controls.Add(Me.LblDetectAntWifi)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT0)
        Me.TabPage8.Controls.Add(Me.GbAntBCL)
        Me.TabPage8.Controls.Add(Me.Button197)
        Me.TabPage8.Controls.Add(Me.ChkAntWiFi)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT4)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT6)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT10)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT12)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT15)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT17)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT20)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT30)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT40)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT60)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT80)
        Me.TabPage8.Controls.Add(Me.CmbWiFiANT160)
        Me.TabPage8.Controls.Add(Me.LblDetectAntSub)
        Me.TabPage8.Controls.Add(Me.GbMainSubTX)
        Me.TabPage8.Controls.Add(Me.LblDetectAnt)
        Me.TabPage8.Controls.Add(Me.LblDetectFreq)
        Me.TabPage8.Controls.Add(Me.LblDetectBand)
        Me.TabPage8.Controls.Add(Me.ChkAntMain)
        Me.TabPage8.Controls.Add(Me.BtAntLoad)
        Me.TabPage8.Controls.Add(Me.BtAntSave)
        Me.TabPage8.Controls.Add(Me.GbAnt4)
        Me.TabPage8.Controls.Add(Me.GbAnt6)
        Me.TabPage8.Controls.Add(Me.GbAnt10)
        Me.TabPage8.Controls.Add(Me.GbAnt12)
        Me.TabPage8.Controls.Add(Me.GbAnt15)
        Me.TabPage8.Controls.Add(Me.GbAnt17)
        Me.TabPage8.Controls.Add(Me.GbAnt20)
        Me.TabPage8.Controls.Add(Me.GbAnt30)
        Me.TabPage8.Controls.Add(Me.GbAnt40)
        Me.TabPage8.Controls.Add(Me.GbAnt60)
        Me.TabPage8.Controls.Add(Me.GbAnt160)
        Me.TabPage8.Controls.Add(Me.Label153)
        Me.TabPage8.Controls.Add(Me.GbAnt80)
        Me.TabPage8.Controls.Add(Me.Panel1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(499, 305)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "ANT"
        Me.TabPage8.ToolTipText = "FREQUENCY SWITCH ANTENNA"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.ForeColor = System.Drawing.Color.DarkGray
        Me.Label285.Location = New System.Drawing.Point(3, 289)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(71, 13)
        Me.Label285.TabIndex = 495
        Me.Label285.Text = "Freq. ANT1-3"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.ForeColor = System.Drawing.Color.DarkGray
        Me.Label284.Location = New System.Drawing.Point(113, 289)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(95, 13)
        Me.Label284.TabIndex = 494
        Me.Label284.Text = "Freq. WiFi ANT1-8"
        '
        'LblDetectAntWifi
        '
        Me.LblDetectAntWifi.AutoSize = True
        Me.LblDetectAntWifi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetectAntWifi.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDetectAntWifi.Location = New System.Drawing.Point(413, 273)
        Me.LblDetectAntWifi.Name = "LblDetectAntWifi"
        Me.LblDetectAntWifi.Size = New System.Drawing.Size(30, 13)
        Me.LblDetectAntWifi.TabIndex = 351
        Me.LblDetectAntWifi.Text = "OFF"
        Me.LblDetectAntWifi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbWiFiANT0
        '
        Me.CmbWiFiANT0.FormattingEnabled = True
        Me.CmbWiFiANT0.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT0.Location = New System.Drawing.Point(184, 240)
        Me.CmbWiFiANT0.Name = "CmbWiFiANT0"
        Me.CmbWiFiANT0.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT0.TabIndex = 350
        Me.CmbWiFiANT0.Text = "OFF"
        '
        'GbAntBCL
        '
        Me.GbAntBCL.Controls.Add(Me.BtBclAnt1)
        Me.GbAntBCL.Controls.Add(Me.BtBclAnt2)
        Me.GbAntBCL.Controls.Add(Me.BtBclAnt3)
        Me.GbAntBCL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAntBCL.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GbAntBCL.Location = New System.Drawing.Point(6, 230)
        Me.GbAntBCL.Name = "GbAntBCL"
        Me.GbAntBCL.Size = New System.Drawing.Size(170, 35)
        Me.GbAntBCL.TabIndex = 324
        Me.GbAntBCL.TabStop = False
        Me.GbAntBCL.Text = "BCL BAND - NO HAM"
        '
        'BtBclAnt1
        '
        Me.BtBclAnt1.AutoSize = True
        Me.BtBclAnt1.Checked = True
        Me.BtBclAnt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBclAnt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtBclAnt1.Location = New System.Drawing.Point(3, 15)
        Me.BtBclAnt1.Name = "BtBclAnt1"
        Me.BtBclAnt1.Size = New System.Drawing.Size(53, 17)
        Me.BtBclAnt1.TabIndex = 142
        Me.BtBclAnt1.TabStop = True
        Me.BtBclAnt1.Text = "ANT1"
        Me.BtBclAnt1.UseVisualStyleBackColor = True
        '
        'BtBclAnt2
        '
        Me.BtBclAnt2.AutoSize = True
        Me.BtBclAnt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBclAnt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtBclAnt2.Location = New System.Drawing.Point(56, 15)
        Me.BtBclAnt2.Name = "BtBclAnt2"
        Me.BtBclAnt2.Size = New System.Drawing.Size(53, 17)
        Me.BtBclAnt2.TabIndex = 143
        Me.BtBclAnt2.Text = "ANT2"
        Me.BtBclAnt2.UseVisualStyleBackColor = True
        '
        'BtBclAnt3
        '
        Me.BtBclAnt3.AutoSize = True
        Me.BtBclAnt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBclAnt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtBclAnt3.Location = New System.Drawing.Point(109, 15)
        Me.BtBclAnt3.Name = "BtBclAnt3"
        Me.BtBclAnt3.Size = New System.Drawing.Size(53, 17)
        Me.BtBclAnt3.TabIndex = 144
        Me.BtBclAnt3.Text = "ANT3"
        Me.BtBclAnt3.UseVisualStyleBackColor = True
        '
        'Button197
        '
        Me.Button197.BackColor = System.Drawing.Color.Silver
        Me.Button197.Location = New System.Drawing.Point(420, 1)
        Me.Button197.Name = "Button197"
        Me.Button197.Size = New System.Drawing.Size(75, 23)
        Me.Button197.TabIndex = 349
        Me.Button197.Text = "WiFi config"
        Me.Button197.UseVisualStyleBackColor = False
        '
        'ChkAntWiFi
        '
        Me.ChkAntWiFi.AutoSize = True
        Me.ChkAntWiFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAntWiFi.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkAntWiFi.Location = New System.Drawing.Point(116, 271)
        Me.ChkAntWiFi.Name = "ChkAntWiFi"
        Me.ChkAntWiFi.Size = New System.Drawing.Size(51, 17)
        Me.ChkAntWiFi.TabIndex = 348
        Me.ChkAntWiFi.Text = "WiFi"
        Me.ChkAntWiFi.UseVisualStyleBackColor = True
        '
        'CmbWiFiANT4
        '
        Me.CmbWiFiANT4.FormattingEnabled = True
        Me.CmbWiFiANT4.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT4.Location = New System.Drawing.Point(438, 205)
        Me.CmbWiFiANT4.Name = "CmbWiFiANT4"
        Me.CmbWiFiANT4.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT4.TabIndex = 347
        Me.CmbWiFiANT4.Text = "OFF"
        '
        'CmbWiFiANT6
        '
        Me.CmbWiFiANT6.FormattingEnabled = True
        Me.CmbWiFiANT6.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT6.Location = New System.Drawing.Point(438, 171)
        Me.CmbWiFiANT6.Name = "CmbWiFiANT6"
        Me.CmbWiFiANT6.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT6.TabIndex = 346
        Me.CmbWiFiANT6.Text = "OFF"
        '
        'CmbWiFiANT10
        '
        Me.CmbWiFiANT10.FormattingEnabled = True
        Me.CmbWiFiANT10.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT10.Location = New System.Drawing.Point(438, 136)
        Me.CmbWiFiANT10.Name = "CmbWiFiANT10"
        Me.CmbWiFiANT10.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT10.TabIndex = 345
        Me.CmbWiFiANT10.Text = "OFF"
        '
        'CmbWiFiANT12
        '
        Me.CmbWiFiANT12.FormattingEnabled = True
        Me.CmbWiFiANT12.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT12.Location = New System.Drawing.Point(438, 101)
        Me.CmbWiFiANT12.Name = "CmbWiFiANT12"
        Me.CmbWiFiANT12.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT12.TabIndex = 344
        Me.CmbWiFiANT12.Text = "OFF"
        '
        'CmbWiFiANT15
        '
        Me.CmbWiFiANT15.FormattingEnabled = True
        Me.CmbWiFiANT15.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT15.Location = New System.Drawing.Point(438, 64)
        Me.CmbWiFiANT15.Name = "CmbWiFiANT15"
        Me.CmbWiFiANT15.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT15.TabIndex = 343
        Me.CmbWiFiANT15.Text = "OFF"
        '
        'CmbWiFiANT17
        '
        Me.CmbWiFiANT17.FormattingEnabled = True
        Me.CmbWiFiANT17.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT17.Location = New System.Drawing.Point(438, 29)
        Me.CmbWiFiANT17.Name = "CmbWiFiANT17"
        Me.CmbWiFiANT17.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT17.TabIndex = 342
        Me.CmbWiFiANT17.Text = "OFF"
        '
        'CmbWiFiANT20
        '
        Me.CmbWiFiANT20.FormattingEnabled = True
        Me.CmbWiFiANT20.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT20.Location = New System.Drawing.Point(184, 205)
        Me.CmbWiFiANT20.Name = "CmbWiFiANT20"
        Me.CmbWiFiANT20.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT20.TabIndex = 341
        Me.CmbWiFiANT20.Text = "OFF"
        '
        'CmbWiFiANT30
        '
        Me.CmbWiFiANT30.FormattingEnabled = True
        Me.CmbWiFiANT30.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT30.Location = New System.Drawing.Point(183, 171)
        Me.CmbWiFiANT30.Name = "CmbWiFiANT30"
        Me.CmbWiFiANT30.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT30.TabIndex = 340
        Me.CmbWiFiANT30.Text = "OFF"
        '
        'CmbWiFiANT40
        '
        Me.CmbWiFiANT40.FormattingEnabled = True
        Me.CmbWiFiANT40.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT40.Location = New System.Drawing.Point(184, 136)
        Me.CmbWiFiANT40.Name = "CmbWiFiANT40"
        Me.CmbWiFiANT40.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT40.TabIndex = 339
        Me.CmbWiFiANT40.Text = "OFF"
        '
        'CmbWiFiANT60
        '
        Me.CmbWiFiANT60.FormattingEnabled = True
        Me.CmbWiFiANT60.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT60.Location = New System.Drawing.Point(184, 99)
        Me.CmbWiFiANT60.Name = "CmbWiFiANT60"
        Me.CmbWiFiANT60.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT60.TabIndex = 338
        Me.CmbWiFiANT60.Text = "OFF"
        '
        'CmbWiFiANT80
        '
        Me.CmbWiFiANT80.FormattingEnabled = True
        Me.CmbWiFiANT80.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT80.Location = New System.Drawing.Point(183, 64)
        Me.CmbWiFiANT80.Name = "CmbWiFiANT80"
        Me.CmbWiFiANT80.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT80.TabIndex = 337
        Me.CmbWiFiANT80.Text = "OFF"
        '
        'CmbWiFiANT160
        '
        Me.CmbWiFiANT160.FormattingEnabled = True
        Me.CmbWiFiANT160.Items.AddRange(New Object() {"OFF", "WiFi 1", "WiFi 2", "WiFi 3", "WiFi 4", "WiFi 5", "WiFi 6", "WiFi 7", "WiFi 8"})
        Me.CmbWiFiANT160.Location = New System.Drawing.Point(183, 30)
        Me.CmbWiFiANT160.Name = "CmbWiFiANT160"
        Me.CmbWiFiANT160.Size = New System.Drawing.Size(55, 21)
        Me.CmbWiFiANT160.TabIndex = 336
        Me.CmbWiFiANT160.Text = "OFF"
        '
        'LblDetectAntSub
        '
        Me.LblDetectAntSub.AutoSize = True
        Me.LblDetectAntSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetectAntSub.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDetectAntSub.Location = New System.Drawing.Point(363, 273)
        Me.LblDetectAntSub.Name = "LblDetectAntSub"
        Me.LblDetectAntSub.Size = New System.Drawing.Size(30, 13)
        Me.LblDetectAntSub.TabIndex = 335
        Me.LblDetectAntSub.Text = "OFF"
        Me.LblDetectAntSub.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbMainSubTX
        '
        Me.GbMainSubTX.Controls.Add(Me.BtMainSub)
        Me.GbMainSubTX.Controls.Add(Me.BtTX)
        Me.GbMainSubTX.Controls.Add(Me.BtSub)
        Me.GbMainSubTX.Controls.Add(Me.BtMain)
        Me.GbMainSubTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbMainSubTX.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GbMainSubTX.Location = New System.Drawing.Point(262, 230)
        Me.GbMainSubTX.Name = "GbMainSubTX"
        Me.GbMainSubTX.Size = New System.Drawing.Size(225, 35)
        Me.GbMainSubTX.TabIndex = 145
        Me.GbMainSubTX.TabStop = False
        Me.GbMainSubTX.Text = "MAIN/SUB/TX"
        '
        'BtMainSub
        '
        Me.BtMainSub.AutoSize = True
        Me.BtMainSub.ForeColor = System.Drawing.Color.Red
        Me.BtMainSub.Location = New System.Drawing.Point(116, 15)
        Me.BtMainSub.Name = "BtMainSub"
        Me.BtMainSub.Size = New System.Drawing.Size(50, 17)
        Me.BtMainSub.TabIndex = 338
        Me.BtMainSub.Text = "M>S"
        Me.BtMainSub.UseVisualStyleBackColor = True
        '
        'BtTX
        '
        Me.BtTX.AutoSize = True
        Me.BtTX.ForeColor = System.Drawing.Color.Red
        Me.BtTX.Location = New System.Drawing.Point(169, 14)
        Me.BtTX.Name = "BtTX"
        Me.BtTX.Size = New System.Drawing.Size(41, 17)
        Me.BtTX.TabIndex = 337
        Me.BtTX.Text = "TX"
        Me.BtTX.UseVisualStyleBackColor = True
        '
        'BtSub
        '
        Me.BtSub.AutoSize = True
        Me.BtSub.ForeColor = System.Drawing.Color.Red
        Me.BtSub.Location = New System.Drawing.Point(62, 15)
        Me.BtSub.Name = "BtSub"
        Me.BtSub.Size = New System.Drawing.Size(50, 17)
        Me.BtSub.TabIndex = 336
        Me.BtSub.Text = "SUB"
        Me.BtSub.UseVisualStyleBackColor = True
        '
        'BtMain
        '
        Me.BtMain.AutoSize = True
        Me.BtMain.ForeColor = System.Drawing.Color.Red
        Me.BtMain.Location = New System.Drawing.Point(3, 15)
        Me.BtMain.Name = "BtMain"
        Me.BtMain.Size = New System.Drawing.Size(56, 17)
        Me.BtMain.TabIndex = 335
        Me.BtMain.Text = "MAIN"
        Me.BtMain.UseVisualStyleBackColor = True
        '
        'LblDetectAnt
        '
        Me.LblDetectAnt.AutoSize = True
        Me.LblDetectAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetectAnt.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDetectAnt.Location = New System.Drawing.Point(314, 273)
        Me.LblDetectAnt.Name = "LblDetectAnt"
        Me.LblDetectAnt.Size = New System.Drawing.Size(30, 13)
        Me.LblDetectAnt.TabIndex = 334
        Me.LblDetectAnt.Text = "OFF"
        Me.LblDetectAnt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDetectFreq
        '
        Me.LblDetectFreq.AutoSize = True
        Me.LblDetectFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetectFreq.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDetectFreq.Location = New System.Drawing.Point(185, 273)
        Me.LblDetectFreq.Name = "LblDetectFreq"
        Me.LblDetectFreq.Size = New System.Drawing.Size(40, 13)
        Me.LblDetectFreq.TabIndex = 332
        Me.LblDetectFreq.Text = "FREQ"
        Me.LblDetectFreq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDetectBand
        '
        Me.LblDetectBand.AutoSize = True
        Me.LblDetectBand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetectBand.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDetectBand.Location = New System.Drawing.Point(275, 273)
        Me.LblDetectBand.Name = "LblDetectBand"
        Me.LblDetectBand.Size = New System.Drawing.Size(30, 13)
        Me.LblDetectBand.TabIndex = 333
        Me.LblDetectBand.Text = "OFF"
        Me.LblDetectBand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkAntMain
        '
        Me.ChkAntMain.AutoSize = True
        Me.ChkAntMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAntMain.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkAntMain.Location = New System.Drawing.Point(6, 271)
        Me.ChkAntMain.Name = "ChkAntMain"
        Me.ChkAntMain.Size = New System.Drawing.Size(107, 17)
        Me.ChkAntMain.TabIndex = 145
        Me.ChkAntMain.Text = "ANT1-3 AUTO"
        Me.ChkAntMain.UseVisualStyleBackColor = True
        '
        'BtAntLoad
        '
        Me.BtAntLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    End Sub
End Class
