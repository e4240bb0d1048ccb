Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.Bt6Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt6Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt6Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt6Ant3.Name = "Bt6Ant3"
        Me.Bt6Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt6Ant3.TabIndex = 144
        Me.Bt6Ant3.Text = "ANT3"
        Me.Bt6Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt10
        '
        Me.GbAnt10.Controls.Add(Me.Bt10Ant1)
        Me.GbAnt10.Controls.Add(Me.Bt10Ant2)
        Me.GbAnt10.Controls.Add(Me.Bt10Ant3)
        Me.GbAnt10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt10.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt10.Location = New System.Drawing.Point(262, 125)
        Me.GbAnt10.Name = "GbAnt10"
        Me.GbAnt10.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt10.TabIndex = 321
        Me.GbAnt10.TabStop = False
        Me.GbAnt10.Text = "10m"
        '
        'Bt10Ant1
        '
        Me.Bt10Ant1.AutoSize = True
        Me.Bt10Ant1.Checked = True
        Me.Bt10Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt10Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt10Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt10Ant1.Name = "Bt10Ant1"
        Me.Bt10Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt10Ant1.TabIndex = 142
        Me.Bt10Ant1.TabStop = True
        Me.Bt10Ant1.Text = "ANT1"
        Me.Bt10Ant1.UseVisualStyleBackColor = True
        '
        'Bt10Ant2
        '
        Me.Bt10Ant2.AutoSize = True
        Me.Bt10Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt10Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt10Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt10Ant2.Name = "Bt10Ant2"
        Me.Bt10Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt10Ant2.TabIndex = 143
        Me.Bt10Ant2.Text = "ANT2"
        Me.Bt10Ant2.UseVisualStyleBackColor = True
        '
        'Bt10Ant3
        '
        Me.Bt10Ant3.AutoSize = True
        Me.Bt10Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt10Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt10Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt10Ant3.Name = "Bt10Ant3"
        Me.Bt10Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt10Ant3.TabIndex = 144
        Me.Bt10Ant3.Text = "ANT3"
        Me.Bt10Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt12
        '
        Me.GbAnt12.Controls.Add(Me.Bt12Ant1)
        Me.GbAnt12.Controls.Add(Me.Bt12Ant2)
        Me.GbAnt12.Controls.Add(Me.Bt12Ant3)
        Me.GbAnt12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt12.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt12.Location = New System.Drawing.Point(262, 90)
        Me.GbAnt12.Name = "GbAnt12"
        Me.GbAnt12.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt12.TabIndex = 320
        Me.GbAnt12.TabStop = False
        Me.GbAnt12.Text = "12m"
        '
        'Bt12Ant1
        '
        Me.Bt12Ant1.AutoSize = True
        Me.Bt12Ant1.Checked = True
        Me.Bt12Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt12Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt12Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt12Ant1.Name = "Bt12Ant1"
        Me.Bt12Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt12Ant1.TabIndex = 142
        Me.Bt12Ant1.TabStop = True
        Me.Bt12Ant1.Text = "ANT1"
        Me.Bt12Ant1.UseVisualStyleBackColor = True
        '
        'Bt12Ant2
        '
        Me.Bt12Ant2.AutoSize = True
        Me.Bt12Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt12Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt12Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt12Ant2.Name = "Bt12Ant2"
        Me.Bt12Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt12Ant2.TabIndex = 143
        Me.Bt12Ant2.Text = "ANT2"
        Me.Bt12Ant2.UseVisualStyleBackColor = True
        '
        'Bt12Ant3
        '
        Me.Bt12Ant3.AutoSize = True
        Me.Bt12Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt12Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt12Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt12Ant3.Name = "Bt12Ant3"
        Me.Bt12Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt12Ant3.TabIndex = 144
        Me.Bt12Ant3.Text = "ANT3"
        Me.Bt12Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt15
        '
        Me.GbAnt15.Controls.Add(Me.Bt15Ant1)
        Me.GbAnt15.Controls.Add(Me.Bt15Ant2)
        Me.GbAnt15.Controls.Add(Me.Bt15Ant3)
        Me.GbAnt15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt15.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt15.Location = New System.Drawing.Point(262, 55)
        Me.GbAnt15.Name = "GbAnt15"
        Me.GbAnt15.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt15.TabIndex = 319
        Me.GbAnt15.TabStop = False
        Me.GbAnt15.Text = "15m"
        '
        'Bt15Ant1
        '
        Me.Bt15Ant1.AutoSize = True
        Me.Bt15Ant1.Checked = True
        Me.Bt15Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt15Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt15Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt15Ant1.Name = "Bt15Ant1"
        Me.Bt15Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt15Ant1.TabIndex = 142
        Me.Bt15Ant1.TabStop = True
        Me.Bt15Ant1.Text = "ANT1"
        Me.Bt15Ant1.UseVisualStyleBackColor = True
        '
        'Bt15Ant2
        '
        Me.Bt15Ant2.AutoSize = True
        Me.Bt15Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt15Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt15Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt15Ant2.Name = "Bt15Ant2"
        Me.Bt15Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt15Ant2.TabIndex = 143
        Me.Bt15Ant2.Text = "ANT2"
        Me.Bt15Ant2.UseVisualStyleBackColor = True
        '
        'Bt15Ant3
        '
        Me.Bt15Ant3.AutoSize = True
        Me.Bt15Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt15Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt15Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt15Ant3.Name = "Bt15Ant3"
        Me.Bt15Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt15Ant3.TabIndex = 144
        Me.Bt15Ant3.Text = "ANT3"
        Me.Bt15Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt17
        '
        Me.GbAnt17.Controls.Add(Me.Bt17Ant1)
        Me.GbAnt17.Controls.Add(Me.Bt17Ant2)
        Me.GbAnt17.Controls.Add(Me.Bt17Ant3)
        Me.GbAnt17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt17.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt17.Location = New System.Drawing.Point(262, 20)
        Me.GbAnt17.Name = "GbAnt17"
        Me.GbAnt17.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt17.TabIndex = 318
        Me.GbAnt17.TabStop = False
        Me.GbAnt17.Text = "17m"
        '
        'Bt17Ant1
        '
        Me.Bt17Ant1.AutoSize = True
        Me.Bt17Ant1.Checked = True
        Me.Bt17Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt17Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt17Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt17Ant1.Name = "Bt17Ant1"
        Me.Bt17Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt17Ant1.TabIndex = 142
        Me.Bt17Ant1.TabStop = True
        Me.Bt17Ant1.Text = "ANT1"
        Me.Bt17Ant1.UseVisualStyleBackColor = True
        '
        'Bt17Ant2
        '
        Me.Bt17Ant2.AutoSize = True
        Me.Bt17Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt17Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt17Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt17Ant2.Name = "Bt17Ant2"
        Me.Bt17Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt17Ant2.TabIndex = 143
        Me.Bt17Ant2.Text = "ANT2"
        Me.Bt17Ant2.UseVisualStyleBackColor = True
        '
        'Bt17Ant3
        '
        Me.Bt17Ant3.AutoSize = True
        Me.Bt17Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt17Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt17Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt17Ant3.Name = "Bt17Ant3"
        Me.Bt17Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt17Ant3.TabIndex = 144
        Me.Bt17Ant3.Text = "ANT3"
        Me.Bt17Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt20
        '
        Me.GbAnt20.Controls.Add(Me.Bt20Ant1)
        Me.GbAnt20.Controls.Add(Me.Bt20Ant2)
        Me.GbAnt20.Controls.Add(Me.Bt20Ant3)
        Me.GbAnt20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt20.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt20.Location = New System.Drawing.Point(6, 195)
        Me.GbAnt20.Name = "GbAnt20"
        Me.GbAnt20.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt20.TabIndex = 317
        Me.GbAnt20.TabStop = False
        Me.GbAnt20.Text = "20m"
        '
        'Bt20Ant1
        '
        Me.Bt20Ant1.AutoSize = True
        Me.Bt20Ant1.Checked = True
        Me.Bt20Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt20Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt20Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt20Ant1.Name = "Bt20Ant1"
        Me.Bt20Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt20Ant1.TabIndex = 142
        Me.Bt20Ant1.TabStop = True
        Me.Bt20Ant1.Text = "ANT1"
        Me.Bt20Ant1.UseVisualStyleBackColor = True
        '
        'Bt20Ant2
        '
        Me.Bt20Ant2.AutoSize = True
        Me.Bt20Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt20Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt20Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt20Ant2.Name = "Bt20Ant2"
        Me.Bt20Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt20Ant2.TabIndex = 143
        Me.Bt20Ant2.Text = "ANT2"
        Me.Bt20Ant2.UseVisualStyleBackColor = True
        '
        'Bt20Ant3
        '
        Me.Bt20Ant3.AutoSize = True
        Me.Bt20Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt20Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt20Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt20Ant3.Name = "Bt20Ant3"
        Me.Bt20Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt20Ant3.TabIndex = 144
        Me.Bt20Ant3.Text = "ANT3"
        Me.Bt20Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt30
        '
        Me.GbAnt30.Controls.Add(Me.Bt30Ant1)
        Me.GbAnt30.Controls.Add(Me.Bt30Ant2)
        Me.GbAnt30.Controls.Add(Me.Bt30Ant3)
        Me.GbAnt30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt30.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt30.Location = New System.Drawing.Point(6, 160)
        Me.GbAnt30.Name = "GbAnt30"
        Me.GbAnt30.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt30.TabIndex = 316
        Me.GbAnt30.TabStop = False
        Me.GbAnt30.Text = "30m"
        '
        'Bt30Ant1
        '
        Me.Bt30Ant1.AutoSize = True
        Me.Bt30Ant1.Checked = True
        Me.Bt30Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt30Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt30Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt30Ant1.Name = "Bt30Ant1"
        Me.Bt30Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt30Ant1.TabIndex = 142
        Me.Bt30Ant1.TabStop = True
        Me.Bt30Ant1.Text = "ANT1"
        Me.Bt30Ant1.UseVisualStyleBackColor = True
        '
        'Bt30Ant2
        '
        Me.Bt30Ant2.AutoSize = True
        Me.Bt30Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt30Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt30Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt30Ant2.Name = "Bt30Ant2"
        Me.Bt30Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt30Ant2.TabIndex = 143
        Me.Bt30Ant2.Text = "ANT2"
        Me.Bt30Ant2.UseVisualStyleBackColor = True
        '
        'Bt30Ant3
        '
        Me.Bt30Ant3.AutoSize = True
        Me.Bt30Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt30Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt30Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt30Ant3.Name = "Bt30Ant3"
        Me.Bt30Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt30Ant3.TabIndex = 144
        Me.Bt30Ant3.Text = "ANT3"
        Me.Bt30Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt40
        '
        Me.GbAnt40.Controls.Add(Me.Bt40Ant1)
        Me.GbAnt40.Controls.Add(Me.Bt40Ant2)
        Me.GbAnt40.Controls.Add(Me.Bt40Ant3)
        Me.GbAnt40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt40.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt40.Location = New System.Drawing.Point(6, 125)
        Me.GbAnt40.Name = "GbAnt40"
        Me.GbAnt40.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt40.TabIndex = 315
        Me.GbAnt40.TabStop = False
        Me.GbAnt40.Text = "40m"
        '
        'Bt40Ant1
        '
        Me.Bt40Ant1.AutoSize = True
        Me.Bt40Ant1.Checked = True
        Me.Bt40Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt40Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt40Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt40Ant1.Name = "Bt40Ant1"
        Me.Bt40Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt40Ant1.TabIndex = 142
        Me.Bt40Ant1.TabStop = True
        Me.Bt40Ant1.Text = "ANT1"
        Me.Bt40Ant1.UseVisualStyleBackColor = True
        '
        'Bt40Ant2
        '
        Me.Bt40Ant2.AutoSize = True
        Me.Bt40Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt40Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt40Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt40Ant2.Name = "Bt40Ant2"
        Me.Bt40Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt40Ant2.TabIndex = 143
        Me.Bt40Ant2.Text = "ANT2"
        Me.Bt40Ant2.UseVisualStyleBackColor = True
        '
        'Bt40Ant3
        '
        Me.Bt40Ant3.AutoSize = True
        Me.Bt40Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt40Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt40Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt40Ant3.Name = "Bt40Ant3"
        Me.Bt40Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt40Ant3.TabIndex = 144
        Me.Bt40Ant3.Text = "ANT3"
        Me.Bt40Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt60
        '
        Me.GbAnt60.Controls.Add(Me.Bt60Ant1)
        Me.GbAnt60.Controls.Add(Me.Bt60Ant2)
        Me.GbAnt60.Controls.Add(Me.Bt60Ant3)
        Me.GbAnt60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt60.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt60.Location = New System.Drawing.Point(6, 90)
        Me.GbAnt60.Name = "GbAnt60"
        Me.GbAnt60.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt60.TabIndex = 314
        Me.GbAnt60.TabStop = False
        Me.GbAnt60.Text = "60m"
        '
        'Bt60Ant1
        '
        Me.Bt60Ant1.AutoSize = True
        Me.Bt60Ant1.Checked = True
        Me.Bt60Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt60Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt60Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt60Ant1.Name = "Bt60Ant1"
        Me.Bt60Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt60Ant1.TabIndex = 142
        Me.Bt60Ant1.TabStop = True
        Me.Bt60Ant1.Text = "ANT1"
        Me.Bt60Ant1.UseVisualStyleBackColor = True
        '
        'Bt60Ant2
        '
        Me.Bt60Ant2.AutoSize = True
        Me.Bt60Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt60Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt60Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt60Ant2.Name = "Bt60Ant2"
        Me.Bt60Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt60Ant2.TabIndex = 143
        Me.Bt60Ant2.Text = "ANT2"
        Me.Bt60Ant2.UseVisualStyleBackColor = True
        '
        'Bt60Ant3
        '
        Me.Bt60Ant3.AutoSize = True
        Me.Bt60Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt60Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt60Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt60Ant3.Name = "Bt60Ant3"
        Me.Bt60Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt60Ant3.TabIndex = 144
        Me.Bt60Ant3.Text = "ANT3"
        Me.Bt60Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt160
        '
        Me.GbAnt160.Controls.Add(Me.Bt160Ant1)
        Me.GbAnt160.Controls.Add(Me.Bt160Ant2)
        Me.GbAnt160.Controls.Add(Me.Bt160Ant3)
        Me.GbAnt160.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt160.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt160.Location = New System.Drawing.Point(6, 20)
        Me.GbAnt160.Name = "GbAnt160"
        Me.GbAnt160.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt160.TabIndex = 312
        Me.GbAnt160.TabStop = False
        Me.GbAnt160.Text = "160m"
        '
        'Bt160Ant1
        '
        Me.Bt160Ant1.AutoSize = True
        Me.Bt160Ant1.Checked = True
        Me.Bt160Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt160Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt160Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt160Ant1.Name = "Bt160Ant1"
        Me.Bt160Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt160Ant1.TabIndex = 142
        Me.Bt160Ant1.TabStop = True
        Me.Bt160Ant1.Text = "ANT1"
        Me.Bt160Ant1.UseVisualStyleBackColor = True
        '
        'Bt160Ant2
        '
        Me.Bt160Ant2.AutoSize = True
        Me.Bt160Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt160Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt160Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt160Ant2.Name = "Bt160Ant2"
        Me.Bt160Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt160Ant2.TabIndex = 143
        Me.Bt160Ant2.Text = "ANT2"
        Me.Bt160Ant2.UseVisualStyleBackColor = True
        '
        'Bt160Ant3
        '
        Me.Bt160Ant3.AutoSize = True
        Me.Bt160Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt160Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt160Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt160Ant3.Name = "Bt160Ant3"
        Me.Bt160Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt160Ant3.TabIndex = 144
        Me.Bt160Ant3.Text = "ANT3"
        Me.Bt160Ant3.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.Black
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label153.Location = New System.Drawing.Point(1, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(246, 20)
        Me.Label153.TabIndex = 311
        Me.Label153.Text = "SELECT FREQ TO ANTENNA"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GbAnt80
        '
        Me.GbAnt80.Controls.Add(Me.Bt80Ant1)
        Me.GbAnt80.Controls.Add(Me.Bt80Ant2)
        Me.GbAnt80.Controls.Add(Me.Bt80Ant3)
        Me.GbAnt80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt80.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt80.Location = New System.Drawing.Point(6, 55)
        Me.GbAnt80.Name = "GbAnt80"
        Me.GbAnt80.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt80.TabIndex = 313
        Me.GbAnt80.TabStop = False
        Me.GbAnt80.Text = "80m"
        '
        'Bt80Ant1
        '
        Me.Bt80Ant1.AutoSize = True
        Me.Bt80Ant1.Checked = True
        Me.Bt80Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt80Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt80Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt80Ant1.Name = "Bt80Ant1"
        Me.Bt80Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt80Ant1.TabIndex = 142
        Me.Bt80Ant1.TabStop = True
        Me.Bt80Ant1.Text = "ANT1"
        Me.Bt80Ant1.UseVisualStyleBackColor = True
        '
        'Bt80Ant2
        '
        Me.Bt80Ant2.AutoSize = True
        Me.Bt80Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt80Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt80Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt80Ant2.Name = "Bt80Ant2"
        Me.Bt80Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt80Ant2.TabIndex = 143
        Me.Bt80Ant2.Text = "ANT2"
        Me.Bt80Ant2.UseVisualStyleBackColor = True
        '
        'Bt80Ant3
        '
        Me.Bt80Ant3.AutoSize = True
        Me.Bt80Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt80Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt80Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt80Ant3.Name = "Bt80Ant3"
        Me.Bt80Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt80Ant3.TabIndex = 144
        Me.Bt80Ant3.Text = "ANT3"
        Me.Bt80Ant3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Button206)
        Me.Panel1.Controls.Add(Me.Button205)
        Me.Panel1.Controls.Add(Me.Button204)
        Me.Panel1.Controls.Add(Me.Button203)
        Me.Panel1.Controls.Add(Me.Button202)
        Me.Panel1.Controls.Add(Me.Button201)
        Me.Panel1.Controls.Add(Me.Button200)
        Me.Panel1.Controls.Add(Me.Button199)
        Me.Panel1.Controls.Add(Me.Button198)
        Me.Panel1.Controls.Add(Me.TXTantWifi8)
        Me.Panel1.Controls.Add(Me.TXTantWifi7)
        Me.Panel1.Controls.Add(Me.TXTantWifi6)
        Me.Panel1.Controls.Add(Me.TXTantWifi5)
        Me.Panel1.Controls.Add(Me.TXTantWifi4)
        Me.Panel1.Controls.Add(Me.TXTantWifi3)
        Me.Panel1.Controls.Add(Me.TXTantWifi2)
        Me.Panel1.Controls.Add(Me.TXTantWifi1)
        Me.Panel1.Controls.Add(Me.TextBox15)
        Me.Panel1.Controls.Add(Me.TextBox14)
        Me.Panel1.Controls.Add(Me.Label281)
        Me.Panel1.Controls.Add(Me.Label280)
        Me.Panel1.Controls.Add(Me.Label279)
        Me.Panel1.Controls.Add(Me.Label278)
        Me.Panel1.Controls.Add(Me.Label277)
        Me.Panel1.Controls.Add(Me.Label276)
        Me.Panel1.Controls.Add(Me.Label274)
        Me.Panel1.Controls.Add(Me.Label275)
        Me.Panel1.Controls.Add(Me.Label273)
        Me.Panel1.Controls.Add(Me.Label272)
        Me.Panel1.Location = New System.Drawing.Point(136, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 241)
        Me.Panel1.TabIndex = 145
        Me.Panel1.Visible = False
        '
        'Button206
        '
        Me.Button206.BackColor = System.Drawing.Color.Silver
        Me.Button206.Location = New System.Drawing.Point(301, 206)
        Me.Button206.Name = "Button206"
        Me.Button206.Size = New System.Drawing.Size(48, 23)
        Me.Button206.TabIndex = 29
        Me.Button206.Text = "EXIT"
        Me.Button206.UseVisualStyleBackColor = False
        '
        'Button205
        '
        Me.Button205.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button205.Enabled = False
        Me.Button205.Location = New System.Drawing.Point(237, 206)
        Me.Button205.Name = "Button205"
        Me.Button205.Size = New System.Drawing.Size(55, 23)
        Me.Button205.TabIndex = 28
        Me.Button205.Tag = "8"
        Me.Button205.Text = "ANT 8"
        Me.Button205.UseVisualStyleBackColor = False
        '
        'Button204
        '
        Me.Button204.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button204.Enabled = False
        Me.Button204.Location = New System.Drawing.Point(237, 182)
        Me.Button204.Name = "Button204"
        Me.Button204.Size = New System.Drawing.Size(55, 23)
        Me.Button204.TabIndex = 27
        Me.Button204.Tag = "7"
        Me.Button204.Text = "ANT 7"
        Me.Button204.UseVisualStyleBackColor = False
        '
        'Button203
        '
        Me.Button203.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button203.Enabled = False
        Me.Button203.Location = New System.Drawing.Point(237, 158)
        Me.Button203.Name = "Button203"
        Me.Button203.Size = New System.Drawing.Size(55, 23)
        Me.Button203.TabIndex = 26
        Me.Button203.Tag = "6"
        Me.Button203.Text = "ANT 6"
        Me.Button203.UseVisualStyleBackColor = False
        '
        'Button202
        '
        Me.Button202.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button202.Enabled = False
        Me.Button202.Location = New System.Drawing.Point(237, 134)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(55, 23)
        Me.Button202.TabIndex = 25
        Me.Button202.Tag = "5"
        Me.Button202.Text = "ANT 5"
        Me.Button202.UseVisualStyleBackColor = False
        '
        'Button201
        '
        Me.Button201.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button201.Enabled = False
        Me.Button201.Location = New System.Drawing.Point(237, 110)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(55, 23)
        Me.Button201.TabIndex = 24
        Me.Button201.Tag = "4"
        Me.Button201.Text = "ANT 4"
        Me.Button201.UseVisualStyleBackColor = False
        '
        'Button200
        '
        Me.Button200.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button200.Enabled = False
        Me.Button200.Location = New System.Drawing.Point(237, 86)
        Me.Button200.Name = "Button200"
        Me.Button200.Size = New System.Drawing.Size(55, 23)
        Me.Button200.TabIndex = 23
        Me.Button200.Tag = "3"
        Me.Button200.Text = "ANT 3"
        Me.Button200.UseVisualStyleBackColor = False
        '
        'Button199
        '
        Me.Button199.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button199.Enabled = False
        Me.Button199.Location = New System.Drawing.Point(237, 62)
        Me.Button199.Name = "Button199"
        Me.Button199.Size = New System.Drawing.Size(55, 23)
        Me.Button199.TabIndex = 22
        Me.Button199.Tag = "2"
        Me.Button199.Text = "ANT 2"
        Me.Button199.UseVisualStyleBackColor = False
        '
        'Button198
        '
        Me.Button198.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button198.Enabled = False
        Me.Button198.Location = New System.Drawing.Point(237, 38)
        Me.Button198.Name = "Button198"
        Me.Button198.Size = New System.Drawing.Size(55, 23)
        Me.Button198.TabIndex = 21
        Me.Button198.Tag = "1"
        Me.Button198.Text = "ANT 1"
        Me.Button198.UseVisualStyleBackColor = False
        '
        'TXTantWifi8
        '
        Me.TXTantWifi8.Enabled = False
        Me.TXTantWifi8.Location = New System.Drawing.Point(60, 207)
        Me.TXTantWifi8.Name = "TXTantWifi8"
        Me.TXTantWifi8.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi8.TabIndex = 20
        Me.TXTantWifi8.Text = "socket8On"
        '
        'TXTantWifi7
        '
        Me.TXTantWifi7.Enabled = False
        Me.TXTantWifi7.Location = New System.Drawing.Point(60, 183)
        Me.TXTantWifi7.Name = "TXTantWifi7"
        Me.TXTantWifi7.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi7.TabIndex = 19
        Me.TXTantWifi7.Text = "socket7On"
        '
        'TXTantWifi6
        '
        Me.TXTantWifi6.Enabled = False
        Me.TXTantWifi6.Location = New System.Drawing.Point(60, 159)
        Me.TXTantWifi6.Name = "TXTantWifi6"
        Me.TXTantWifi6.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi6.TabIndex = 18
        Me.TXTantWifi6.Text = "socket6On"
        '
        'TXTantWifi5
        '
        Me.TXTantWifi5.Enabled = False
        Me.TXTantWifi5.Location = New System.Drawing.Point(60, 135)
        Me.TXTantWifi5.Name = "TXTantWifi5"
        Me.TXTantWifi5.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi5.TabIndex = 17
        Me.TXTantWifi5.Text = "socket5On"
        '
        'TXTantWifi4
        '
        Me.TXTantWifi4.Enabled = False
        Me.TXTantWifi4.Location = New System.Drawing.Point(60, 111)
        Me.TXTantWifi4.Name = "TXTantWifi4"
        Me.TXTantWifi4.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi4.TabIndex = 16
        Me.TXTantWifi4.Text = "socket4On"
        '
        'TXTantWifi3
        '
        Me.TXTantWifi3.Enabled = False
        Me.TXTantWifi3.Location = New System.Drawing.Point(60, 87)
        Me.TXTantWifi3.Name = "TXTantWifi3"
        Me.TXTantWifi3.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi3.TabIndex = 15
        Me.TXTantWifi3.Text = "socket3On"
        '
        'TXTantWifi2
        '
        Me.TXTantWifi2.Enabled = False
        Me.TXTantWifi2.Location = New System.Drawing.Point(60, 63)
        Me.TXTantWifi2.Name = "TXTantWifi2"
        Me.TXTantWifi2.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi2.TabIndex = 14
        Me.TXTantWifi2.Text = "socket2On"
        '
        'TXTantWifi1
        '
        Me.TXTantWifi1.Enabled = False
        Me.TXTantWifi1.Location = New System.Drawing.Point(60, 39)
        Me.TXTantWifi1.Name = "TXTantWifi1"
        Me.TXTantWifi1.Size = New System.Drawing.Size(168, 20)
        Me.TXTantWifi1.TabIndex = 13
        Me.TXTantWifi1.Text = "socket1On"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(284, 15)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(65, 20)
        Me.TextBox15.TabIndex = 12
        Me.TextBox15.Text = "80"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(60, 15)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(168, 20)
        Me.TextBox14.TabIndex = 11
        Me.TextBox14.Text = "192.168.1.100"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label281.ForeColor = System.Drawing.Color.White
        Me.Label281.Location = New System.Drawing.Point(10, 209)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(46, 16)
        Me.Label281.TabIndex = 10
        Me.Label281.Text = "ANT8:"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label280.ForeColor = System.Drawing.Color.White
        Me.Label280.Location = New System.Drawing.Point(10, 185)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(46, 16)
        Me.Label280.TabIndex = 9
        Me.Label280.Text = "ANT7:"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label279.ForeColor = System.Drawing.Color.White
        Me.Label279.Location = New System.Drawing.Point(10, 161)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(46, 16)
        Me.Label279.TabIndex = 8
        Me.Label279.Text = "ANT6:"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label278.ForeColor = System.Drawing.Color.White
        Me.Label278.Location = New System.Drawing.Point(10, 137)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(46, 16)
        Me.Label278.TabIndex = 7
        Me.Label278.Text = "ANT5:"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.ForeColor = System.Drawing.Color.White
        Me.Label277.Location = New System.Drawing.Point(10, 113)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(46, 16)
        Me.Label277.TabIndex = 6
        Me.Label277.Text = "ANT4:"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label276.ForeColor = System.Drawing.Color.White
        Me.Label276.Location = New System.Drawing.Point(10, 89)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(46, 16)
        Me.Label276.TabIndex = 5
        Me.Label276.Text = "ANT3:"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label274.ForeColor = System.Drawing.Color.White
        Me.Label274.Location = New System.Drawing.Point(10, 41)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(46, 16)
        Me.Label274.TabIndex = 4
        Me.Label274.Text = "ANT1:"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label275.ForeColor = System.Drawing.Color.White
        Me.Label275.Location = New System.Drawing.Point(10, 65)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(46, 16)
        Me.Label275.TabIndex = 3
        Me.Label275.Text = "ANT2:"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label273.ForeColor = System.Drawing.Color.White
        Me.Label273.Location = New System.Drawing.Point(234, 17)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(49, 16)
        Me.Label273.TabIndex = 1
        Me.Label273.Text = "PORT:"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.ForeColor = System.Drawing.Color.White
        Me.Label272.Location = New System.Drawing.Point(10, 17)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(23, 16)
        Me.Label272.TabIndex = 0
        Me.Label272.Text = "IP:"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.Black
        Me.TabPage9.Controls.Add(Me.BtpEQtab)
        Me.TabPage9.Controls.Add(Me.BtEQtab)
        Me.TabPage9.Controls.Add(Me.Label191)
        Me.TabPage9.Controls.Add(Me.Label188)
        Me.TabPage9.Controls.Add(Me.Label203)
        Me.TabPage9.Controls.Add(Me.GroupBox2)
        Me.TabPage9.Controls.Add(Me.GroupBox1)
        Me.TabPage9.Controls.Add(Me.Label201)
        Me.TabPage9.Controls.Add(Me.Label200)
        Me.TabPage9.Controls.Add(Me.Label199)
        Me.TabPage9.Controls.Add(Me.Label198)
        Me.TabPage9.Controls.Add(Me.Label197)
        Me.TabPage9.Controls.Add(Me.Label196)
        Me.TabPage9.Controls.Add(Me.Label195)
        Me.TabPage9.Controls.Add(Me.Label194)
        Me.TabPage9.Controls.Add(Me.Label193)
        Me.TabPage9.Controls.Add(Me.Label192)
        Me.TabPage9.Controls.Add(Me.Label190)
        Me.TabPage9.Controls.Add(Me.Label189)
        Me.TabPage9.Controls.Add(Me.Label187)
        Me.TabPage9.Controls.Add(Me.Label186)
        Me.TabPage9.Controls.Add(Me.Label185)
        Me.TabPage9.Controls.Add(Me.Label184)
        Me.TabPage9.Controls.Add(Me.HScrollBar33)
        Me.TabPage9.Controls.Add(Me.HScrollBar34)
        Me.TabPage9.Controls.Add(Me.Label173)
        Me.TabPage9.Controls.Add(Me.Label174)
        Me.TabPage9.Controls.Add(Me.Label175)
        Me.TabPage9.Controls.Add(Me.HScrollBar35)
        Me.TabPage9.Controls.Add(Me.HScrollBar36)
        Me.TabPage9.Controls.Add(Me.HScrollBar37)
        Me.TabPage9.Controls.Add(Me.Label176)
        Me.TabPage9.Controls.Add(Me.Label177)
        Me.TabPage9.Controls.Add(Me.Label178)
        Me.TabPage9.Controls.Add(Me.HScrollBar38)
        Me.TabPage9.Controls.Add(Me.HScrollBar39)
        Me.TabPage9.Controls.Add(Me.HScrollBar40)
        Me.TabPage9.Controls.Add(Me.Label179)
        Me.TabPage9.Controls.Add(Me.Label180)
        Me.TabPage9.Controls.Add(Me.Label181)
        Me.TabPage9.Controls.Add(Me.HScrollBar41)
        Me.TabPage9.Controls.Add(Me.HScrollBar30)
        Me.TabPage9.Controls.Add(Me.HScrollBar31)
        Me.TabPage9.Controls.Add(Me.Label170)
        Me.TabPage9.Controls.Add(Me.Label171)
        Me.TabPage9.Controls.Add(Me.Label172)
        Me.TabPage9.Controls.Add(Me.HScrollBar32)
        Me.TabPage9.Controls.Add(Me.HScrollBar27)
        Me.TabPage9.Controls.Add(Me.HScrollBar28)
        Me.TabPage9.Controls.Add(Me.Label167)
        Me.TabPage9.Controls.Add(Me.Label168)
        Me.TabPage9.Controls.Add(Me.Label169)
        Me.TabPage9.Controls.Add(Me.HScrollBar29)
        Me.TabPage9.Controls.Add(Me.HScrollBar26)
        Me.TabPage9.Controls.Add(Me.HScrollBar25)
        Me.TabPage9.Controls.Add(Me.Label166)
        Me.TabPage9.Controls.Add(Me.Label165)
        Me.TabPage9.Controls.Add(Me.Label164)
        Me.TabPage9.Controls.Add(Me.HScrollBar24)
        Me.TabPage9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(499, 305)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "EQ"
        '
        'BtpEQtab
        '
        Me.BtpEQtab.AutoSize = True
        Me.BtpEQtab.BackColor = System.Drawing.Color.Gainsboro
        Me.BtpEQtab.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtpEQtab.ForeColor = System.Drawing.Color.Black
        Me.BtpEQtab.Location = New System.Drawing.Point(425, 6)
        Me.BtpEQtab.Name = "BtpEQtab"
        Me.BtpEQtab.Size = New System.Drawing.Size(68, 22)
        Me.BtpEQtab.TabIndex = 339
        Me.BtpEQtab.Text = "pEQ CHART"
        Me.BtpEQtab.UseVisualStyleBackColor = False
        '
        'BtEQtab
        '
        Me.BtEQtab.AutoSize = True
        Me.BtEQtab.BackColor = System.Drawing.Color.Gainsboro
        Me.BtEQtab.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEQtab.ForeColor = System.Drawing.Color.Black
        Me.BtEQtab.Location = New System.Drawing.Point(358, 6)
        Me.BtEQtab.Name = "BtEQtab"
        Me.BtEQtab.Size = New System.Drawing.Size(63, 22)
        Me.BtEQtab.TabIndex = 338
        Me.BtEQtab.Text = "EQ CHART"
        Me.BtEQtab.UseVisualStyleBackColor = False
        '
        'Label191
        '
        Me.Label191.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label191.Location = New System.Drawing.Point(191, 261)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(55, 13)
        Me.Label191.TabIndex = 337
        Me.Label191.Text = "+00"
        '
        'Label188
        '
        Me.Label188.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label188.Location = New System.Drawing.Point(191, 186)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(55, 13)
        Me.Label188.TabIndex = 336
        Me.Label188.Text = "+00"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.BackColor = System.Drawing.Color.Black
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Red
        Me.Label203.Location = New System.Drawing.Point(6, 3)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(259, 18)
        Me.Label203.TabIndex = 335
        Me.Label203.Text = "Parametric Microphone Equalizer"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton9)
        Me.GroupBox2.Controls.Add(Me.RadioButton8)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox2.Location = New System.Drawing.Point(251, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(196, 45)
        Me.GroupBox2.TabIndex = 334
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "AMC RELEASE TIME"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton9.Location = New System.Drawing.Point(130, 17)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton9.TabIndex = 4
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "SLOW"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton8.Location = New System.Drawing.Point(72, 17)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "MID"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton7.Location = New System.Drawing.Point(6, 17)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "FAST"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox1.Location = New System.Drawing.Point(8, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 45)
        Me.GroupBox1.TabIndex = 333
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PROC TYPE"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton6.Location = New System.Drawing.Point(98, 17)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "AMC"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RadioButton5.Location = New System.Drawing.Point(21, 17)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "PROC"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label201
        '
        Me.Label201.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label201.Location = New System.Drawing.Point(451, 280)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(42, 13)
        Me.Label201.TabIndex = 332
        Me.Label201.Text = "01"
        '
        'Label200
        '
        Me.Label200.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label200.Location = New System.Drawing.Point(451, 261)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(42, 13)
        Me.Label200.TabIndex = 331
        Me.Label200.Text = "+00"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label199.Location = New System.Drawing.Point(451, 241)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(27, 13)
        Me.Label199.TabIndex = 330
        Me.Label199.Text = "OFF"
        '
        'Label198
        '
        Me.Label198.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label198.Location = New System.Drawing.Point(451, 205)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(42, 13)
        Me.Label198.TabIndex = 329
        Me.Label198.Text = "01"
        '
        'Label197
        '
        Me.Label197.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label197.Location = New System.Drawing.Point(451, 184)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(42, 13)
        Me.Label197.TabIndex = 328
        Me.Label197.Text = "+00"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label196.Location = New System.Drawing.Point(451, 166)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(27, 13)
        Me.Label196.TabIndex = 327
        Me.Label196.Text = "OFF"
        '
        'Label195
        '
        Me.Label195.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label195.Location = New System.Drawing.Point(451, 128)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(42, 13)
        Me.Label195.TabIndex = 326
        Me.Label195.Text = "01"
        '
        'Label194
        '
        Me.Label194.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label194.Location = New System.Drawing.Point(451, 108)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(42, 13)
        Me.Label194.TabIndex = 325
        Me.Label194.Text = "+00"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label193.Location = New System.Drawing.Point(451, 88)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(27, 13)
        Me.Label193.TabIndex = 324
        Me.Label193.Text = "OFF"
        '
        'Label192
        '
        Me.Label192.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label192.Location = New System.Drawing.Point(191, 280)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(55, 13)
        Me.Label192.TabIndex = 323
        Me.Label192.Text = "01"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label190.Location = New System.Drawing.Point(191, 241)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(27, 13)
        Me.Label190.TabIndex = 321
        Me.Label190.Text = "OFF"
        '
        'Label189
        '
        Me.Label189.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label189.Location = New System.Drawing.Point(191, 206)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(55, 13)
        Me.Label189.TabIndex = 320
        Me.Label189.Text = "01"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label187.Location = New System.Drawing.Point(191, 166)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(27, 13)
        Me.Label187.TabIndex = 318
        Me.Label187.Text = "OFF"
        '
        'Label186
        '
        Me.Label186.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label186.Location = New System.Drawing.Point(191, 130)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(55, 13)
        Me.Label186.TabIndex = 316
        Me.Label186.Text = "01"
        '
        'Label185
        '
        Me.Label185.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label185.Location = New System.Drawing.Point(191, 110)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(55, 13)
        Me.Label185.TabIndex = 315
        Me.Label185.Text = "+00"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label184.Location = New System.Drawing.Point(191, 90)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(27, 13)
        Me.Label184.TabIndex = 314
        Me.Label184.Text = "OFF"
        '
        'HScrollBar33
        '
        Me.HScrollBar33.LargeChange = 1
        Me.HScrollBar33.Location = New System.Drawing.Point(339, 86)
        Me.HScrollBar33.Maximum = 7
        Me.HScrollBar33.Name = "HScrollBar33"
        Me.HScrollBar33.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar33.TabIndex = 311
        '
        'HScrollBar34
        '
        Me.HScrollBar34.LargeChange = 1
        Me.HScrollBar34.Location = New System.Drawing.Point(339, 106)
        Me.HScrollBar34.Maximum = 10
        Me.HScrollBar34.Minimum = -20
        Me.HScrollBar34.Name = "HScrollBar34"
        Me.HScrollBar34.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar34.TabIndex = 310
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.Black
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label173.Location = New System.Drawing.Point(248, 280)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(79, 13)
        Me.Label173.TabIndex = 309
        Me.Label173.Text = "pEQ3 BWTH"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.BackColor = System.Drawing.Color.Black
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label174.Location = New System.Drawing.Point(248, 259)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(80, 13)
        Me.Label174.TabIndex = 308
        Me.Label174.Text = "pEQ3 LEVEL"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.Color.Black
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label175.Location = New System.Drawing.Point(248, 239)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(75, 13)
        Me.Label175.TabIndex = 307
        Me.Label175.Text = "pEQ3 FREQ"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HScrollBar35
        '
        Me.HScrollBar35.LargeChange = 1
        Me.HScrollBar35.Location = New System.Drawing.Point(339, 126)
        Me.HScrollBar35.Maximum = 10
        Me.HScrollBar35.Name = "HScrollBar35"
        Me.HScrollBar35.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar35.TabIndex = 306
        Me.HScrollBar35.Value = 1
        '
        'HScrollBar36
        '
        Me.HScrollBar36.LargeChange = 1
        Me.HScrollBar36.Location = New System.Drawing.Point(339, 162)
        Me.HScrollBar36.Maximum = 9
        Me.HScrollBar36.Name = "HScrollBar36"
        Me.HScrollBar36.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar36.TabIndex = 305
        '
        'HScrollBar37
        '
        Me.HScrollBar37.LargeChange = 1
        Me.HScrollBar37.Location = New System.Drawing.Point(339, 182)
        Me.HScrollBar37.Maximum = 10
        Me.HScrollBar37.Minimum = -20
        Me.HScrollBar37.Name = "HScrollBar37"
        Me.HScrollBar37.Size = New System.Drawing.Size(109, 17)
        Me.HScrollBar37.TabIndex = 304
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.BackColor = System.Drawing.Color.Black
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label176.Location = New System.Drawing.Point(248, 205)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(79, 13)
        Me.Label176.TabIndex = 303
        Me.Label176.Text = "pEQ2 BWTH"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.Black
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label177.Location = New System.Drawing.Point(248, 184)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(80, 13)
        Me.Label177.TabIndex = 302
        Me.Label177.Text = "pEQ2 LEVEL"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.BackColor = System.Drawing.Color.Black
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label178.Location = New System.Drawing.Point(248, 164)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(75, 13)
        Me.Label178.TabIndex = 301
        Me.Label178.Text = "pEQ2 FREQ"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.TopRight
    End Sub

End Class
