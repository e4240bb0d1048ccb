Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form

    'Può essere modificata in Progettazione Windows.  
    'Non modificarla nell'editor del codice.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.BtAntLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAntLoad.Location = New System.Drawing.Point(371, 1)
        Me.BtAntLoad.Name = "BtAntLoad"
        Me.BtAntLoad.Size = New System.Drawing.Size(46, 23)
        Me.BtAntLoad.TabIndex = 329
        Me.BtAntLoad.Text = "LOAD"
        Me.BtAntLoad.UseVisualStyleBackColor = False
        '
        'BtAntSave
        '
        Me.BtAntSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtAntSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAntSave.Location = New System.Drawing.Point(320, 1)
        Me.BtAntSave.Name = "BtAntSave"
        Me.BtAntSave.Size = New System.Drawing.Size(46, 23)
        Me.BtAntSave.TabIndex = 330
        Me.BtAntSave.Text = "SAVE"
        Me.BtAntSave.UseVisualStyleBackColor = False
        '
        'GbAnt4
        '
        Me.GbAnt4.Controls.Add(Me.Bt4Ant1)
        Me.GbAnt4.Controls.Add(Me.Bt4Ant2)
        Me.GbAnt4.Controls.Add(Me.Bt4Ant3)
        Me.GbAnt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt4.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt4.Location = New System.Drawing.Point(262, 195)
        Me.GbAnt4.Name = "GbAnt4"
        Me.GbAnt4.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt4.TabIndex = 323
        Me.GbAnt4.TabStop = False
        Me.GbAnt4.Text = "4m"
        '
        'Bt4Ant1
        '
        Me.Bt4Ant1.AutoSize = True
        Me.Bt4Ant1.Checked = True
        Me.Bt4Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt4Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt4Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt4Ant1.Name = "Bt4Ant1"
        Me.Bt4Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt4Ant1.TabIndex = 142
        Me.Bt4Ant1.TabStop = True
        Me.Bt4Ant1.Text = "ANT1"
        Me.Bt4Ant1.UseVisualStyleBackColor = True
        '
        'Bt4Ant2
        '
        Me.Bt4Ant2.AutoSize = True
        Me.Bt4Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt4Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt4Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt4Ant2.Name = "Bt4Ant2"
        Me.Bt4Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt4Ant2.TabIndex = 143
        Me.Bt4Ant2.Text = "ANT2"
        Me.Bt4Ant2.UseVisualStyleBackColor = True
        '
        'Bt4Ant3
        '
        Me.Bt4Ant3.AutoSize = True
        Me.Bt4Ant3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt4Ant3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt4Ant3.Location = New System.Drawing.Point(109, 15)
        Me.Bt4Ant3.Name = "Bt4Ant3"
        Me.Bt4Ant3.Size = New System.Drawing.Size(53, 17)
        Me.Bt4Ant3.TabIndex = 144
        Me.Bt4Ant3.Text = "ANT3"
        Me.Bt4Ant3.UseVisualStyleBackColor = True
        '
        'GbAnt6
        '
        Me.GbAnt6.Controls.Add(Me.Bt6Ant1)
        Me.GbAnt6.Controls.Add(Me.Bt6Ant2)
        Me.GbAnt6.Controls.Add(Me.Bt6Ant3)
        Me.GbAnt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAnt6.ForeColor = System.Drawing.Color.Aqua
        Me.GbAnt6.Location = New System.Drawing.Point(262, 160)
        Me.GbAnt6.Name = "GbAnt6"
        Me.GbAnt6.Size = New System.Drawing.Size(170, 35)
        Me.GbAnt6.TabIndex = 322
        Me.GbAnt6.TabStop = False
        Me.GbAnt6.Text = "6m"
        '
        'Bt6Ant1
        '
        Me.Bt6Ant1.AutoSize = True
        Me.Bt6Ant1.Checked = True
        Me.Bt6Ant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt6Ant1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt6Ant1.Location = New System.Drawing.Point(3, 15)
        Me.Bt6Ant1.Name = "Bt6Ant1"
        Me.Bt6Ant1.Size = New System.Drawing.Size(53, 17)
        Me.Bt6Ant1.TabIndex = 142
        Me.Bt6Ant1.TabStop = True
        Me.Bt6Ant1.Text = "ANT1"
        Me.Bt6Ant1.UseVisualStyleBackColor = True
        '
        'Bt6Ant2
        '
        Me.Bt6Ant2.AutoSize = True
        Me.Bt6Ant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt6Ant2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt6Ant2.Location = New System.Drawing.Point(56, 15)
        Me.Bt6Ant2.Name = "Bt6Ant2"
        Me.Bt6Ant2.Size = New System.Drawing.Size(53, 17)
        Me.Bt6Ant2.TabIndex = 143
        Me.Bt6Ant2.Text = "ANT2"
        Me.Bt6Ant2.UseVisualStyleBackColor = True
        '
        'Bt6Ant3
        '
        Me.Bt6Ant3.AutoSize = True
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
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.Black
        Me.TabPage13.Controls.Add(Me.btnCLR)
        Me.TabPage13.Controls.Add(Me.BtOpenKeyerFolder)
        Me.TabPage13.Controls.Add(Me.NudRepeatF12)
        Me.TabPage13.Controls.Add(Me.NudRepeatF11)
        Me.TabPage13.Controls.Add(Me.NudRepeatF10)
        Me.TabPage13.Controls.Add(Me.NudRepeatF9)
        Me.TabPage13.Controls.Add(Me.NudRepeatF8)
        Me.TabPage13.Controls.Add(Me.NudRepeatF7)
        Me.TabPage13.Controls.Add(Me.NudRepeatF6)
        Me.TabPage13.Controls.Add(Me.NudRepeatF5)
        Me.TabPage13.Controls.Add(Me.NudRepeatF4)
        Me.TabPage13.Controls.Add(Me.NudRepeatF3)
        Me.TabPage13.Controls.Add(Me.NudRepeatF2)
        Me.TabPage13.Controls.Add(Me.NudRepeatF1)
        Me.TabPage13.Controls.Add(Me.chkMp3)
        Me.TabPage13.Controls.Add(Me.TxtBeepMs)
        Me.TabPage13.Controls.Add(Me.TxtBeepHz)
        Me.TabPage13.Controls.Add(Me.ChkMonBeep)
        Me.TabPage13.Controls.Add(Me.Label320)
        Me.TabPage13.Controls.Add(Me.Label319)
        Me.TabPage13.Controls.Add(Me.Label318)
        Me.TabPage13.Controls.Add(Me.LblVolTx)
        Me.TabPage13.Controls.Add(Me.LblVolMonitor)
        Me.TabPage13.Controls.Add(Me.LblVolInput)
        Me.TabPage13.Controls.Add(Me.HScrVolTx)
        Me.TabPage13.Controls.Add(Me.HScrVolMonitor)
        Me.TabPage13.Controls.Add(Me.HScrVolInput)
        Me.TabPage13.Controls.Add(Me.ChkCATTx)
        Me.TabPage13.Controls.Add(Me.ChkPlayTxMonitor)
        Me.TabPage13.Controls.Add(Me.ChkFH2)
        Me.TabPage13.Controls.Add(Me.ChkPlayKeyer)
        Me.TabPage13.Controls.Add(Me.ChkRecPlaySave)
        Me.TabPage13.Controls.Add(Me.BtnLoad)
        Me.TabPage13.Controls.Add(Me.Label317)
        Me.TabPage13.Controls.Add(Me.Label316)
        Me.TabPage13.Controls.Add(Me.txtCatEnd)
        Me.TabPage13.Controls.Add(Me.txtCatStart)
        Me.TabPage13.Controls.Add(Me.Label310)
        Me.TabPage13.Controls.Add(Me.Label309)
        Me.TabPage13.Controls.Add(Me.BtKeyF12)
        Me.TabPage13.Controls.Add(Me.BtKeyF11)
        Me.TabPage13.Controls.Add(Me.BtKeyF10)
        Me.TabPage13.Controls.Add(Me.BtKeyF9)
        Me.TabPage13.Controls.Add(Me.BtKeyF8)
        Me.TabPage13.Controls.Add(Me.BtKeyF7)
        Me.TabPage13.Controls.Add(Me.BtKeyF6)
        Me.TabPage13.Controls.Add(Me.BtKeyF5)
        Me.TabPage13.Controls.Add(Me.BtKeyF4)
        Me.TabPage13.Controls.Add(Me.BtKeyF3)
        Me.TabPage13.Controls.Add(Me.BtKeyF2)
        Me.TabPage13.Controls.Add(Me.BtKeyF1)
        Me.TabPage13.Controls.Add(Me.btnSave)
        Me.TabPage13.Controls.Add(Me.btnPlayTx)
        Me.TabPage13.Controls.Add(Me.btnPlay)
        Me.TabPage13.Controls.Add(Me.btnRec)
        Me.TabPage13.Controls.Add(Me.Label308)
        Me.TabPage13.Controls.Add(Me.cmbTxOut)
        Me.TabPage13.Controls.Add(Me.Label307)
        Me.TabPage13.Controls.Add(Me.cmbMonitorOut)
        Me.TabPage13.Controls.Add(Me.Label306)
        Me.TabPage13.Controls.Add(Me.cmbInputRx)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(499, 305)
        Me.TabPage13.TabIndex = 14
        Me.TabPage13.Text = "KEY"
        Me.TabPage13.ToolTipText = "Audio I/O 3x KEYER SETUP"
        '
        'btnCLR
        '
        Me.btnCLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLR.ForeColor = System.Drawing.Color.Black
        Me.btnCLR.Location = New System.Drawing.Point(438, 161)
        Me.btnCLR.Name = "btnCLR"
        Me.btnCLR.Size = New System.Drawing.Size(50, 18)
        Me.btnCLR.TabIndex = 78
        Me.btnCLR.Text = "CLR REC"
        Me.ToolTip2.SetToolTip(Me.btnCLR, "Stop all audio operations and clear recorded memory (reset to startup state).")
        Me.btnCLR.UseVisualStyleBackColor = False
        '
        'BtOpenKeyerFolder
        '
        Me.BtOpenKeyerFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtOpenKeyerFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtOpenKeyerFolder.ForeColor = System.Drawing.Color.Black
        Me.BtOpenKeyerFolder.Location = New System.Drawing.Point(452, 2)
        Me.BtOpenKeyerFolder.Name = "BtOpenKeyerFolder"
        Me.BtOpenKeyerFolder.Size = New System.Drawing.Size(40, 25)
        Me.BtOpenKeyerFolder.TabIndex = 77
        Me.BtOpenKeyerFolder.Text = "DIR"
        Me.ToolTip2.SetToolTip(Me.BtOpenKeyerFolder, "Open the audio files folder (KeyF1.wav ... KeyF12.wav)")
        Me.BtOpenKeyerFolder.UseVisualStyleBackColor = False
        '
        'NudRepeatF12
        '
        Me.NudRepeatF12.DecimalPlaces = 1
        Me.NudRepeatF12.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF12.Location = New System.Drawing.Point(441, 273)
        Me.NudRepeatF12.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF12.Name = "NudRepeatF12"
        Me.NudRepeatF12.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF12.TabIndex = 76
        Me.ToolTip2.SetToolTip(Me.NudRepeatF12, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF11
        '
        Me.NudRepeatF11.DecimalPlaces = 1
        Me.NudRepeatF11.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF11.Location = New System.Drawing.Point(317, 273)
        Me.NudRepeatF11.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF11.Name = "NudRepeatF11"
        Me.NudRepeatF11.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF11.TabIndex = 75
        Me.ToolTip2.SetToolTip(Me.NudRepeatF11, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF10
        '
        Me.NudRepeatF10.DecimalPlaces = 1
        Me.NudRepeatF10.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF10.Location = New System.Drawing.Point(194, 273)
        Me.NudRepeatF10.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF10.Name = "NudRepeatF10"
        Me.NudRepeatF10.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF10.TabIndex = 74
        Me.ToolTip2.SetToolTip(Me.NudRepeatF10, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF9
        '
        Me.NudRepeatF9.DecimalPlaces = 1
        Me.NudRepeatF9.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF9.Location = New System.Drawing.Point(72, 273)
        Me.NudRepeatF9.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF9.Name = "NudRepeatF9"
        Me.NudRepeatF9.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF9.TabIndex = 73
        Me.ToolTip2.SetToolTip(Me.NudRepeatF9, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF8
        '
        Me.NudRepeatF8.DecimalPlaces = 1
        Me.NudRepeatF8.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF8.Location = New System.Drawing.Point(441, 242)
        Me.NudRepeatF8.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF8.Name = "NudRepeatF8"
        Me.NudRepeatF8.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF8.TabIndex = 72
        Me.ToolTip2.SetToolTip(Me.NudRepeatF8, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF7
        '
        Me.NudRepeatF7.DecimalPlaces = 1
        Me.NudRepeatF7.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF7.Location = New System.Drawing.Point(317, 242)
        Me.NudRepeatF7.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF7.Name = "NudRepeatF7"
        Me.NudRepeatF7.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF7.TabIndex = 71
        Me.ToolTip2.SetToolTip(Me.NudRepeatF7, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF6
        '
        Me.NudRepeatF6.DecimalPlaces = 1
        Me.NudRepeatF6.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF6.Location = New System.Drawing.Point(194, 242)
        Me.NudRepeatF6.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF6.Name = "NudRepeatF6"
        Me.NudRepeatF6.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF6.TabIndex = 70
        Me.ToolTip2.SetToolTip(Me.NudRepeatF6, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF5
        '
        Me.NudRepeatF5.DecimalPlaces = 1
        Me.NudRepeatF5.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF5.Location = New System.Drawing.Point(72, 242)
        Me.NudRepeatF5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF5.Name = "NudRepeatF5"
        Me.NudRepeatF5.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF5.TabIndex = 69
        Me.ToolTip2.SetToolTip(Me.NudRepeatF5, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF4
        '
        Me.NudRepeatF4.DecimalPlaces = 1
        Me.NudRepeatF4.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF4.Location = New System.Drawing.Point(441, 211)
        Me.NudRepeatF4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF4.Name = "NudRepeatF4"
        Me.NudRepeatF4.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF4.TabIndex = 68
        Me.ToolTip2.SetToolTip(Me.NudRepeatF4, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF3
        '
        Me.NudRepeatF3.DecimalPlaces = 1
        Me.NudRepeatF3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF3.Location = New System.Drawing.Point(317, 211)
        Me.NudRepeatF3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF3.Name = "NudRepeatF3"
        Me.NudRepeatF3.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF3.TabIndex = 67
        Me.ToolTip2.SetToolTip(Me.NudRepeatF3, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF2
        '
        Me.NudRepeatF2.DecimalPlaces = 1
        Me.NudRepeatF2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF2.Location = New System.Drawing.Point(194, 211)
        Me.NudRepeatF2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF2.Name = "NudRepeatF2"
        Me.NudRepeatF2.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF2.TabIndex = 66
        Me.ToolTip2.SetToolTip(Me.NudRepeatF2, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'NudRepeatF1
        '
        Me.NudRepeatF1.DecimalPlaces = 1
        Me.NudRepeatF1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudRepeatF1.Location = New System.Drawing.Point(72, 211)
        Me.NudRepeatF1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NudRepeatF1.Name = "NudRepeatF1"
        Me.NudRepeatF1.Size = New System.Drawing.Size(52, 20)
        Me.NudRepeatF1.TabIndex = 65
        Me.ToolTip2.SetToolTip(Me.NudRepeatF1, "REPEAT: sec. between Fkey TX (0 = single play - Reepeat OFF)")
        '
        'chkMp3
        '
        Me.chkMp3.AutoSize = True
        Me.chkMp3.ForeColor = System.Drawing.Color.DarkGray
        Me.chkMp3.Location = New System.Drawing.Point(424, 183)
        Me.chkMp3.Name = "chkMp3"
        Me.chkMp3.Size = New System.Drawing.Size(78, 17)
        Me.chkMp3.TabIndex = 64
        Me.chkMp3.Text = "MP3/WAV"
        Me.ToolTip2.SetToolTip(Me.chkMp3, "Check for MP3 instead WAV")
        Me.chkMp3.UseVisualStyleBackColor = True
        '
        'TxtBeepMs
        '
        Me.TxtBeepMs.Location = New System.Drawing.Point(383, 4)
        Me.TxtBeepMs.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TxtBeepMs.Name = "TxtBeepMs"
        Me.TxtBeepMs.Size = New System.Drawing.Size(55, 20)
        Me.TxtBeepMs.TabIndex = 63
        Me.ToolTip2.SetToolTip(Me.TxtBeepMs, "Beep tone ms (0-1000ms)")
        Me.TxtBeepMs.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'TxtBeepHz
        '
        Me.TxtBeepHz.Location = New System.Drawing.Point(323, 4)
        Me.TxtBeepHz.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.TxtBeepHz.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.TxtBeepHz.Name = "TxtBeepHz"
        Me.TxtBeepHz.Size = New System.Drawing.Size(50, 20)
        Me.TxtBeepHz.TabIndex = 62
        Me.ToolTip2.SetToolTip(Me.TxtBeepHz, "Beep tone Hz (400-4000Hz)")
        Me.TxtBeepHz.Value = New Decimal(New Integer() {2500, 0, 0, 0})
        '
        'ChkMonBeep
        '
        Me.ChkMonBeep.AutoSize = True
        Me.ChkMonBeep.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkMonBeep.Location = New System.Drawing.Point(196, 6)
        Me.ChkMonBeep.Name = "ChkMonBeep"
        Me.ChkMonBeep.Size = New System.Drawing.Size(122, 17)
        Me.ChkMonBeep.TabIndex = 59
        Me.ChkMonBeep.Text = "Monitor Fkey 'BEEP'"
        Me.ToolTip2.SetToolTip(Me.ChkMonBeep, "If checked, send BEEP to AUDIO MONITOR")
        Me.ChkMonBeep.UseVisualStyleBackColor = True
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.ForeColor = System.Drawing.Color.DarkGray
        Me.Label320.Location = New System.Drawing.Point(271, 84)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(47, 13)
        Me.Label320.TabIndex = 58
        Me.Label320.Text = "VOL I/O"
        Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.ForeColor = System.Drawing.Color.DarkGray
        Me.Label319.Location = New System.Drawing.Point(271, 57)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(47, 13)
        Me.Label319.TabIndex = 57
        Me.Label319.Text = "VOL I/O"
        Me.Label319.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.ForeColor = System.Drawing.Color.DarkGray
        Me.Label318.Location = New System.Drawing.Point(271, 30)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(47, 13)
        Me.Label318.TabIndex = 56
        Me.Label318.Text = "VOL I/O"
    End Sub

End Class
