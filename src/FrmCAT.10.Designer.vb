Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form. 
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Me.CmbTimerScanCH.Size = New System.Drawing.Size(49, 24)
        Me.CmbTimerScanCH.TabIndex = 345
        '
        'LblCH
        '
        Me.LblCH.BackColor = System.Drawing.Color.LightGray
        Me.LblCH.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH.ForeColor = System.Drawing.Color.Red
        Me.LblCH.Location = New System.Drawing.Point(3, 232)
        Me.LblCH.Name = "LblCH"
        Me.LblCH.Size = New System.Drawing.Size(53, 26)
        Me.LblCH.TabIndex = 344
        Me.LblCH.Text = "SCN"
        Me.LblCH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCH.Visible = False
        '
        'LblCH6
        '
        Me.LblCH6.AutoSize = True
        Me.LblCH6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH6.Location = New System.Drawing.Point(11, 264)
        Me.LblCH6.Name = "LblCH6"
        Me.LblCH6.Size = New System.Drawing.Size(55, 22)
        Me.LblCH6.TabIndex = 343
        Me.LblCH6.Text = "VFO"
        Me.LblCH6.UseVisualStyleBackColor = False
        '
        'LblSubCHMode
        '
        Me.LblSubCHMode.BackColor = System.Drawing.Color.Black
        Me.LblSubCHMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSubCHMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubCHMode.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblSubCHMode.Location = New System.Drawing.Point(301, 264)
        Me.LblSubCHMode.Name = "LblSubCHMode"
        Me.LblSubCHMode.Size = New System.Drawing.Size(70, 22)
        Me.LblSubCHMode.TabIndex = 342
        Me.LblSubCHMode.Text = "MODE"
        Me.LblSubCHMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSubCH6
        '
        Me.LblSubCH6.BackColor = System.Drawing.Color.Black
        Me.LblSubCH6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblSubCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubCH6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblSubCH6.Location = New System.Drawing.Point(224, 264)
        Me.LblSubCH6.Name = "LblSubCH6"
        Me.LblSubCH6.Size = New System.Drawing.Size(70, 22)
        Me.LblSubCH6.TabIndex = 341
        Me.LblSubCH6.Text = "SUB"
        Me.LblSubCH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMainCHMode
        '
        Me.LblMainCHMode.BackColor = System.Drawing.Color.Black
        Me.LblMainCHMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMainCHMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMainCHMode.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMainCHMode.Location = New System.Drawing.Point(148, 264)
        Me.LblMainCHMode.Name = "LblMainCHMode"
        Me.LblMainCHMode.Size = New System.Drawing.Size(70, 22)
        Me.LblMainCHMode.TabIndex = 340
        Me.LblMainCHMode.Text = "MODE"
        Me.LblMainCHMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMainCH6
        '
        Me.LblMainCH6.BackColor = System.Drawing.Color.Black
        Me.LblMainCH6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMainCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMainCH6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblMainCH6.Location = New System.Drawing.Point(72, 264)
        Me.LblMainCH6.Name = "LblMainCH6"
        Me.LblMainCH6.Size = New System.Drawing.Size(70, 22)
        Me.LblMainCH6.TabIndex = 339
        Me.LblMainCH6.Text = "MAIN"
        Me.LblMainCH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkMemScanCH6
        '
        Me.ChkMemScanCH6.AutoSize = True
        Me.ChkMemScanCH6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChkMemScanCH6.Location = New System.Drawing.Point(441, 268)
        Me.ChkMemScanCH6.Name = "ChkMemScanCH6"
        Me.ChkMemScanCH6.Size = New System.Drawing.Size(51, 17)
        Me.ChkMemScanCH6.TabIndex = 304
        Me.ChkMemScanCH6.Text = "Scan"
        Me.ChkMemScanCH6.UseVisualStyleBackColor = True
        '
        'BtMrtx6
        '
        Me.BtMrtx6.BackColor = System.Drawing.Color.Salmon
        Me.BtMrtx6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMrtx6.Location = New System.Drawing.Point(377, 264)
        Me.BtMrtx6.Name = "BtMrtx6"
        Me.BtMrtx6.Size = New System.Drawing.Size(60, 23)
        Me.BtMrtx6.TabIndex = 338
        Me.BtMrtx6.Text = "RETURN"
        Me.BtMrtx6.UseVisualStyleBackColor = False
        '
        'BtChExit
        '
        Me.BtChExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtChExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtChExit.Location = New System.Drawing.Point(387, 232)
        Me.BtChExit.Name = "BtChExit"
        Me.BtChExit.Size = New System.Drawing.Size(79, 26)
        Me.BtChExit.TabIndex = 331
        Me.BtChExit.Text = "EXIT CODE"
        Me.BtChExit.UseVisualStyleBackColor = False
        '
        'BtChCTCSS
        '
        Me.BtChCTCSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtChCTCSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtChCTCSS.Location = New System.Drawing.Point(293, 232)
        Me.BtChCTCSS.Name = "BtChCTCSS"
        Me.BtChCTCSS.Size = New System.Drawing.Size(89, 26)
        Me.BtChCTCSS.TabIndex = 330
        Me.BtChCTCSS.Text = "CTCSS OFF"
        Me.BtChCTCSS.UseVisualStyleBackColor = False
        '
        'BtChScan
        '
        Me.BtChScan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtChScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtChScan.Location = New System.Drawing.Point(73, 232)
        Me.BtChScan.Name = "BtChScan"
        Me.BtChScan.Size = New System.Drawing.Size(55, 26)
        Me.BtChScan.TabIndex = 329
        Me.BtChScan.Text = "SCAN"
        Me.BtChScan.UseVisualStyleBackColor = False
        '
        'BtChSave
        '
        Me.BtChSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtChSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtChSave.Location = New System.Drawing.Point(237, 232)
        Me.BtChSave.Name = "BtChSave"
        Me.BtChSave.Size = New System.Drawing.Size(55, 26)
        Me.BtChSave.TabIndex = 328
        Me.BtChSave.Text = "SAVE"
        Me.BtChSave.UseVisualStyleBackColor = False
        '
        'BtChLoad
        '
        Me.BtChLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtChLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtChLoad.Location = New System.Drawing.Point(181, 232)
        Me.BtChLoad.Name = "BtChLoad"
        Me.BtChLoad.Size = New System.Drawing.Size(55, 26)
        Me.BtChLoad.TabIndex = 327
        Me.BtChLoad.Text = "LOAD"
        Me.BtChLoad.UseVisualStyleBackColor = False
        '
        'BtMrtx5
        '
        Me.BtMrtx5.BackColor = System.Drawing.Color.Salmon
        Me.BtMrtx5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMrtx5.Location = New System.Drawing.Point(387, 198)
        Me.BtMrtx5.Name = "BtMrtx5"
        Me.BtMrtx5.Size = New System.Drawing.Size(79, 26)
        Me.BtMrtx5.TabIndex = 326
        Me.BtMrtx5.Text = "CH5>RTX"
        Me.BtMrtx5.UseVisualStyleBackColor = False
        '
        'BtMrtx4
        '
        Me.BtMrtx4.BackColor = System.Drawing.Color.Salmon
        Me.BtMrtx4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMrtx4.Location = New System.Drawing.Point(387, 165)
        Me.BtMrtx4.Name = "BtMrtx4"
        Me.BtMrtx4.Size = New System.Drawing.Size(79, 26)
        Me.BtMrtx4.TabIndex = 325
        Me.BtMrtx4.Text = "CH4>RTX"
        Me.BtMrtx4.UseVisualStyleBackColor = False
        '
        'BtMrtx3
        '
        Me.BtMrtx3.BackColor = System.Drawing.Color.Salmon
        Me.BtMrtx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMrtx3.Location = New System.Drawing.Point(387, 129)
        Me.BtMrtx3.Name = "BtMrtx3"
        Me.BtMrtx3.Size = New System.Drawing.Size(79, 26)
        Me.BtMrtx3.TabIndex = 324
        Me.BtMrtx3.Text = "CH3>RTX"
        Me.BtMrtx3.UseVisualStyleBackColor = False
        '
        'BtMrtx2
        '
        Me.BtMrtx2.BackColor = System.Drawing.Color.Salmon
        Me.BtMrtx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMrtx2.Location = New System.Drawing.Point(387, 92)
        Me.BtMrtx2.Name = "BtMrtx2"
        Me.BtMrtx2.Size = New System.Drawing.Size(79, 26)
        Me.BtMrtx2.TabIndex = 323
        Me.BtMrtx2.Text = "CH2>RTX"
        Me.BtMrtx2.UseVisualStyleBackColor = False
        '
        'BtMrtx1
        '
        Me.BtMrtx1.BackColor = System.Drawing.Color.Salmon
        Me.BtMrtx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMrtx1.Location = New System.Drawing.Point(387, 58)
        Me.BtMrtx1.Name = "BtMrtx1"
        Me.BtMrtx1.Size = New System.Drawing.Size(79, 26)
        Me.BtMrtx1.TabIndex = 304
        Me.BtMrtx1.Text = "CH1>RTX"
        Me.BtMrtx1.UseVisualStyleBackColor = False
        '
        'CmbCodeCH5
        '
        Me.CmbCodeCH5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCodeCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCodeCH5.FormattingEnabled = True
        Me.CmbCodeCH5.Items.AddRange(New Object() {"000 67.0", "001 69.3", "002 71.9", "003 74.4", "004 77.0", "005 79.7", "006 82.5", "007 85.4", "008 88.5", "009 91.5", "010 94.8", "011 97.4", "012 100.0", "013 103.5", "014 107.2", "015 110.9", "016 114.8", "017 118.8", "018 123.0", "019 127.3", "020 131.8", "021 136.5", "022 141.3", "023 146.2", "024 151.4", "025 156.7", "026 159.8", "027 162.2", "028 165.5", "029 167.9", "030 171.3", "031 173.8", "032 177.3", "033 179.9", "034 183.5", "035 186.2", "036 189.9", "037 192.8", "038 196.6", "039 199.5", "040 203.5", "041 206.5", "042 210.7", "043 218.1", "044 225.7", "045 229.1", "046 233.6", "047 241.8", "048 250.3", "049 254.1"})
        Me.CmbCodeCH5.Location = New System.Drawing.Point(267, 198)
        Me.CmbCodeCH5.Name = "CmbCodeCH5"
        Me.CmbCodeCH5.Size = New System.Drawing.Size(114, 26)
        Me.CmbCodeCH5.TabIndex = 322
        '
        'CmbCodeCH4
        '
        Me.CmbCodeCH4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCodeCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCodeCH4.FormattingEnabled = True
        Me.CmbCodeCH4.Items.AddRange(New Object() {"000 67.0", "001 69.3", "002 71.9", "003 74.4", "004 77.0", "005 79.7", "006 82.5", "007 85.4", "008 88.5", "009 91.5", "010 94.8", "011 97.4", "012 100.0", "013 103.5", "014 107.2", "015 110.9", "016 114.8", "017 118.8", "018 123.0", "019 127.3", "020 131.8", "021 136.5", "022 141.3", "023 146.2", "024 151.4", "025 156.7", "026 159.8", "027 162.2", "028 165.5", "029 167.9", "030 171.3", "031 173.8", "032 177.3", "033 179.9", "034 183.5", "035 186.2", "036 189.9", "037 192.8", "038 196.6", "039 199.5", "040 203.5", "041 206.5", "042 210.7", "043 218.1", "044 225.7", "045 229.1", "046 233.6", "047 241.8", "048 250.3", "049 254.1"})
        Me.CmbCodeCH4.Location = New System.Drawing.Point(267, 164)
        Me.CmbCodeCH4.Name = "CmbCodeCH4"
        Me.CmbCodeCH4.Size = New System.Drawing.Size(114, 26)
        Me.CmbCodeCH4.TabIndex = 321
        '
        'CmbCodeCH3
        '
        Me.CmbCodeCH3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCodeCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCodeCH3.FormattingEnabled = True
        Me.CmbCodeCH3.Items.AddRange(New Object() {"000 67.0", "001 69.3", "002 71.9", "003 74.4", "004 77.0", "005 79.7", "006 82.5", "007 85.4", "008 88.5", "009 91.5", "010 94.8", "011 97.4", "012 100.0", "013 103.5", "014 107.2", "015 110.9", "016 114.8", "017 118.8", "018 123.0", "019 127.3", "020 131.8", "021 136.5", "022 141.3", "023 146.2", "024 151.4", "025 156.7", "026 159.8", "027 162.2", "028 165.5", "029 167.9", "030 171.3", "031 173.8", "032 177.3", "033 179.9", "034 183.5", "035 186.2", "036 189.9", "037 192.8", "038 196.6", "039 199.5", "040 203.5", "041 206.5", "042 210.7", "043 218.1", "044 225.7", "045 229.1", "046 233.6", "047 241.8", "048 250.3", "049 254.1"})
        Me.CmbCodeCH3.Location = New System.Drawing.Point(267, 129)
        Me.CmbCodeCH3.Name = "CmbCodeCH3"
        Me.CmbCodeCH3.Size = New System.Drawing.Size(114, 26)
        Me.CmbCodeCH3.TabIndex = 320
        '
        'CmbCodeCH2
        '
        Me.CmbCodeCH2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCodeCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCodeCH2.FormattingEnabled = True
        Me.CmbCodeCH2.Items.AddRange(New Object() {"000 67.0", "001 69.3", "002 71.9", "003 74.4", "004 77.0", "005 79.7", "006 82.5", "007 85.4", "008 88.5", "009 91.5", "010 94.8", "011 97.4", "012 100.0", "013 103.5", "014 107.2", "015 110.9", "016 114.8", "017 118.8", "018 123.0", "019 127.3", "020 131.8", "021 136.5", "022 141.3", "023 146.2", "024 151.4", "025 156.7", "026 159.8", "027 162.2", "028 165.5", "029 167.9", "030 171.3", "031 173.8", "032 177.3", "033 179.9", "034 183.5", "035 186.2", "036 189.9", "037 192.8", "038 196.6", "039 199.5", "040 203.5", "041 206.5", "042 210.7", "043 218.1", "044 225.7", "045 229.1", "046 233.6", "047 241.8", "048 250.3", "049 254.1"})
        Me.CmbCodeCH2.Location = New System.Drawing.Point(267, 91)
        Me.CmbCodeCH2.Name = "CmbCodeCH2"
        Me.CmbCodeCH2.Size = New System.Drawing.Size(114, 26)
        Me.CmbCodeCH2.TabIndex = 319
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label161.Location = New System.Drawing.Point(264, 42)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(66, 13)
        Me.Label161.TabIndex = 318
        Me.Label161.Text = "CTCSS Hz"
        '
        'CmbCodeCH1
        '
        Me.CmbCodeCH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCodeCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCodeCH1.FormattingEnabled = True
        Me.CmbCodeCH1.Items.AddRange(New Object() {"000 67.0", "001 69.3", "002 71.9", "003 74.4", "004 77.0", "005 79.7", "006 82.5", "007 85.4", "008 88.5", "009 91.5", "010 94.8", "011 97.4", "012 100.0", "013 103.5", "014 107.2", "015 110.9", "016 114.8", "017 118.8", "018 123.0", "019 127.3", "020 131.8", "021 136.5", "022 141.3", "023 146.2", "024 151.4", "025 156.7", "026 159.8", "027 162.2", "028 165.5", "029 167.9", "030 171.3", "031 173.8", "032 177.3", "033 179.9", "034 183.5", "035 186.2", "036 189.9", "037 192.8", "038 196.6", "039 199.5", "040 203.5", "041 206.5", "042 210.7", "043 218.1", "044 225.7", "045 229.1", "046 233.6", "047 241.8", "048 250.3", "049 254.1"})
        Me.CmbCodeCH1.Location = New System.Drawing.Point(267, 57)
        Me.CmbCodeCH1.Name = "CmbCodeCH1"
        Me.CmbCodeCH1.Size = New System.Drawing.Size(114, 26)
        Me.CmbCodeCH1.TabIndex = 258
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label160.Location = New System.Drawing.Point(70, 42)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(85, 13)
        Me.Label160.TabIndex = 317
        Me.Label160.Text = "RX MAIN kHz"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label159.Location = New System.Drawing.Point(168, 42)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(78, 13)
        Me.Label159.TabIndex = 316
        Me.Label159.Text = "TX SUB kHz"
        '
        'TxtRxCH5
        '
        Me.TxtRxCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRxCH5.Location = New System.Drawing.Point(73, 198)
        Me.TxtRxCH5.Name = "TxtRxCH5"
        Me.TxtRxCH5.Size = New System.Drawing.Size(80, 26)
        Me.TxtRxCH5.TabIndex = 315
        Me.TxtRxCH5.Text = "29600"
        Me.TxtRxCH5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRxCH4
        '
        Me.TxtRxCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRxCH4.Location = New System.Drawing.Point(73, 164)
        Me.TxtRxCH4.Name = "TxtRxCH4"
        Me.TxtRxCH4.Size = New System.Drawing.Size(80, 26)
        Me.TxtRxCH4.TabIndex = 314
        Me.TxtRxCH4.Text = "29680"
        Me.TxtRxCH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRxCH3
        '
        Me.TxtRxCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRxCH3.Location = New System.Drawing.Point(73, 129)
        Me.TxtRxCH3.Name = "TxtRxCH3"
        Me.TxtRxCH3.Size = New System.Drawing.Size(80, 26)
        Me.TxtRxCH3.TabIndex = 313
        Me.TxtRxCH3.Text = "29660"
        Me.TxtRxCH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRxCH2
        '
        Me.TxtRxCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRxCH2.Location = New System.Drawing.Point(73, 91)
        Me.TxtRxCH2.Name = "TxtRxCH2"
        Me.TxtRxCH2.Size = New System.Drawing.Size(80, 26)
        Me.TxtRxCH2.TabIndex = 312
        Me.TxtRxCH2.Text = "29640"
        Me.TxtRxCH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRxCH1
        '
        Me.TxtRxCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRxCH1.Location = New System.Drawing.Point(73, 57)
        Me.TxtRxCH1.Name = "TxtRxCH1"
        Me.TxtRxCH1.Size = New System.Drawing.Size(80, 26)
        Me.TxtRxCH1.TabIndex = 311
        Me.TxtRxCH1.Text = "29620"
        Me.TxtRxCH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Black
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label158.Location = New System.Drawing.Point(44, 3)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(403, 25)
        Me.Label158.TabIndex = 310
        Me.Label158.Text = "FM REPEATER CHANNEL SCANNER"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCH5
        '
        Me.LblCH5.BackColor = System.Drawing.Color.Black
        Me.LblCH5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblCH5.Location = New System.Drawing.Point(3, 198)
        Me.LblCH5.Name = "LblCH5"
        Me.LblCH5.Size = New System.Drawing.Size(53, 26)
        Me.LblCH5.TabIndex = 309
        Me.LblCH5.Text = "CH5"
        Me.LblCH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCH4
        '
        Me.LblCH4.BackColor = System.Drawing.Color.Black
        Me.LblCH4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblCH4.Location = New System.Drawing.Point(3, 164)
        Me.LblCH4.Name = "LblCH4"
        Me.LblCH4.Size = New System.Drawing.Size(53, 26)
        Me.LblCH4.TabIndex = 308
        Me.LblCH4.Text = "CH4"
        Me.LblCH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCH3
        '
        Me.LblCH3.BackColor = System.Drawing.Color.Black
        Me.LblCH3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblCH3.Location = New System.Drawing.Point(3, 129)
        Me.LblCH3.Name = "LblCH3"
        Me.LblCH3.Size = New System.Drawing.Size(53, 26)
        Me.LblCH3.TabIndex = 307
        Me.LblCH3.Text = "CH3"
        Me.LblCH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCH2
        '
        Me.LblCH2.BackColor = System.Drawing.Color.Black
        Me.LblCH2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblCH2.Location = New System.Drawing.Point(3, 92)
        Me.LblCH2.Name = "LblCH2"
        Me.LblCH2.Size = New System.Drawing.Size(53, 24)
        Me.LblCH2.TabIndex = 306
        Me.LblCH2.Text = "CH2"
        Me.LblCH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCH1
        '
        Me.LblCH1.BackColor = System.Drawing.Color.Black
        Me.LblCH1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCH1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblCH1.Location = New System.Drawing.Point(3, 57)
        Me.LblCH1.Name = "LblCH1"
        Me.LblCH1.Size = New System.Drawing.Size(53, 26)
        Me.LblCH1.TabIndex = 304
        Me.LblCH1.Text = "CH1"
        Me.LblCH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtTxCH5
        '
        Me.TxtTxCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTxCH5.Location = New System.Drawing.Point(171, 198)
        Me.TxtTxCH5.Name = "TxtTxCH5"
        Me.TxtTxCH5.Size = New System.Drawing.Size(80, 26)
        Me.TxtTxCH5.TabIndex = 305
        Me.TxtTxCH5.Text = "29600"
        Me.TxtTxCH5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTxCH4
        '
        Me.TxtTxCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTxCH4.Location = New System.Drawing.Point(171, 164)
        Me.TxtTxCH4.Name = "TxtTxCH4"
        Me.TxtTxCH4.Size = New System.Drawing.Size(80, 26)
        Me.TxtTxCH4.TabIndex = 304
        Me.TxtTxCH4.Text = "29580"
        Me.TxtTxCH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTxCH3
        '
        Me.TxtTxCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTxCH3.Location = New System.Drawing.Point(171, 129)
        Me.TxtTxCH3.Name = "TxtTxCH3"
        Me.TxtTxCH3.Size = New System.Drawing.Size(80, 26)
        Me.TxtTxCH3.TabIndex = 303
        Me.TxtTxCH3.Text = "29560"
        Me.TxtTxCH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTxCH2
        '
        Me.TxtTxCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTxCH2.Location = New System.Drawing.Point(171, 91)
        Me.TxtTxCH2.Name = "TxtTxCH2"
        Me.TxtTxCH2.Size = New System.Drawing.Size(80, 26)
        Me.TxtTxCH2.TabIndex = 302
        Me.TxtTxCH2.Text = "29540"
        Me.TxtTxCH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTxCH1
        '
        Me.TxtTxCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTxCH1.Location = New System.Drawing.Point(171, 57)
        Me.TxtTxCH1.Name = "TxtTxCH1"
        Me.TxtTxCH1.Size = New System.Drawing.Size(80, 26)
        Me.TxtTxCH1.TabIndex = 301
        Me.TxtTxCH1.Text = "29520"
        Me.TxtTxCH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Black
        Me.TabPage3.Controls.Add(Me.Button207)
        Me.TabPage3.Controls.Add(Me.BtExport)
        Me.TabPage3.Controls.Add(Me.Button149)
        Me.TabPage3.Controls.Add(Me.Button147)
        Me.TabPage3.Controls.Add(Me.Button146)
        Me.TabPage3.Controls.Add(Me.RichTextBox2)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.TxtCatTXtx)
        Me.TabPage3.Controls.Add(Me.TxtCatTX)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.CbScrollSPE)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.TxtCAT)
        Me.TabPage3.Controls.Add(Me.Button46)
        Me.TabPage3.Controls.Add(Me.Button25)
        Me.TabPage3.Controls.Add(Me.Button23)
        Me.TabPage3.Controls.Add(Me.Button22)
        Me.TabPage3.Controls.Add(Me.CbScrollCMD)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.RichTextBox1)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(499, 305)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "CMD"
        Me.TabPage3.ToolTipText = "PERSONAL CAT INFO I/O"
        '
        'Button207
        '
        Me.Button207.BackColor = System.Drawing.Color.DarkGray
        Me.Button207.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button207.Location = New System.Drawing.Point(6, 6)
        Me.Button207.Name = "Button207"
        Me.Button207.Size = New System.Drawing.Size(89, 21)
        Me.Button207.TabIndex = 306
        Me.Button207.Text = "RESET CAT"
        Me.Button207.UseVisualStyleBackColor = False
        '
        'BtExport
        '
        Me.BtExport.BackColor = System.Drawing.Color.DarkGray
        Me.BtExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtExport.Location = New System.Drawing.Point(387, 215)
        Me.BtExport.Name = "BtExport"
        Me.BtExport.Size = New System.Drawing.Size(59, 21)
        Me.BtExport.TabIndex = 305
        Me.BtExport.Tag = "test"
        Me.BtExport.Text = "EXPORT"
        Me.BtExport.UseVisualStyleBackColor = False
        '
        'Button149
        '
        Me.Button149.BackColor = System.Drawing.Color.DarkGray
        Me.Button149.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button149.Location = New System.Drawing.Point(310, 275)
        Me.Button149.Name = "Button149"
        Me.Button149.Size = New System.Drawing.Size(34, 21)
        Me.Button149.TabIndex = 304
        Me.Button149.Tag = "test"
        Me.Button149.Text = "CLR"
        Me.Button149.UseVisualStyleBackColor = False
        '
        'Button147
        '
        Me.Button147.BackColor = System.Drawing.Color.DarkGray
        Me.Button147.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button147.Location = New System.Drawing.Point(101, 215)
        Me.Button147.Name = "Button147"
        Me.Button147.Size = New System.Drawing.Size(45, 21)
        Me.Button147.TabIndex = 303
        Me.Button147.Tag = "test"
        Me.Button147.Text = "CLR"
        Me.Button147.UseVisualStyleBackColor = False
        '
        'Button146
        '
        Me.Button146.BackColor = System.Drawing.Color.DarkGray
        Me.Button146.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button146.Location = New System.Drawing.Point(452, 215)
        Me.Button146.Name = "Button146"
        Me.Button146.Size = New System.Drawing.Size(45, 21)
        Me.Button146.TabIndex = 302
        Me.Button146.Tag = "test"
        Me.Button146.Text = "CLR"
        Me.Button146.UseVisualStyleBackColor = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(101, 3)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox2.Size = New System.Drawing.Size(187, 210)
        Me.RichTextBox2.TabIndex = 140
        Me.RichTextBox2.Text = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label37.Location = New System.Drawing.Point(179, 227)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(213, 16)
        Me.Label37.TabIndex = 139
        Me.Label37.Text = "Read CAT for this commands:"
        '
        'TxtCatTXtx
        '
        Me.TxtCatTXtx.BackColor = System.Drawing.Color.DarkGray
        Me.TxtCatTXtx.Location = New System.Drawing.Point(350, 275)
        Me.TxtCatTXtx.Name = "TxtCatTXtx"
        Me.TxtCatTXtx.Size = New System.Drawing.Size(31, 21)
        Me.TxtCatTXtx.TabIndex = 138
        Me.TxtCatTXtx.Text = "TX"
        Me.TxtCatTXtx.UseVisualStyleBackColor = False
        '
        'TxtCatTX
        '
        Me.TxtCatTX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCatTX.Location = New System.Drawing.Point(387, 275)
        Me.TxtCatTX.Name = "TxtCatTX"
        Me.TxtCatTX.Size = New System.Drawing.Size(110, 20)
        Me.TxtCatTX.TabIndex = 137
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label36.Location = New System.Drawing.Point(179, 279)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 13)
        Me.Label36.TabIndex = 136
        Me.Label36.Text = "TX CAT command:"
        '
        'CbScrollSPE
        '
        Me.CbScrollSPE.AutoSize = True
        Me.CbScrollSPE.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CbScrollSPE.Location = New System.Drawing.Point(6, 134)
        Me.CbScrollSPE.Name = "CbScrollSPE"
        Me.CbScrollSPE.Size = New System.Drawing.Size(94, 17)
        Me.CbScrollSPE.TabIndex = 135
        Me.CbScrollSPE.Text = "CAT TO EXTx"
        Me.CbScrollSPE.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label19.Location = New System.Drawing.Point(179, 254)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(187, 13)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "RX CAT monitor for >1chr CMD:"
        '
        'TxtCAT
        '
        Me.TxtCAT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCAT.Location = New System.Drawing.Point(387, 250)
        Me.TxtCAT.Name = "TxtCAT"
        Me.TxtCAT.Size = New System.Drawing.Size(110, 20)
        Me.TxtCAT.TabIndex = 72
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.Color.DarkGray
        Me.Button46.Location = New System.Drawing.Point(6, 90)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(89, 21)
        Me.Button46.TabIndex = 71
        Me.Button46.Text = "PSK MEM"
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.DarkGray
        Me.Button25.Location = New System.Drawing.Point(6, 69)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(89, 21)
        Me.Button25.TabIndex = 70
        Me.Button25.Text = "RTTY MEM"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.DarkGray
        Me.Button23.Location = New System.Drawing.Point(6, 184)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(54, 21)
        Me.Button23.TabIndex = 69
        Me.Button23.Text = "AI OFF"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.DarkGray
        Me.Button22.Location = New System.Drawing.Point(6, 157)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(54, 21)
        Me.Button22.TabIndex = 68
        Me.Button22.Text = "AI ON"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'CbScrollCMD
        '
        Me.CbScrollCMD.AutoSize = True
        Me.CbScrollCMD.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CbScrollCMD.Location = New System.Drawing.Point(6, 118)
        Me.CbScrollCMD.Name = "CbScrollCMD"
        Me.CbScrollCMD.Size = New System.Drawing.Size(69, 17)
        Me.CbScrollCMD.TabIndex = 67
        Me.CbScrollCMD.Text = "ALL CAT"
        Me.CbScrollCMD.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Black
        Me.TabPage1.Controls.Add(Me.TxtCat28)
        Me.TabPage1.Controls.Add(Me.TxtCat27)
        Me.TabPage1.Controls.Add(Me.TxtCat26)
        Me.TabPage1.Controls.Add(Me.TxtCat25)
        Me.TabPage1.Controls.Add(Me.TxtCat24)
        Me.TabPage1.Controls.Add(Me.TxtCat23)
        Me.TabPage1.Controls.Add(Me.TxtCat22)
        Me.TabPage1.Controls.Add(Me.TxtCat21)
        Me.TabPage1.Controls.Add(Me.TxtCat20)
        Me.TabPage1.Controls.Add(Me.TxtCat19)
        Me.TabPage1.Controls.Add(Me.TxtCat18)
        Me.TabPage1.Controls.Add(Me.TxtCat17)
        Me.TabPage1.Controls.Add(Me.TxtCat16)
        Me.TabPage1.Controls.Add(Me.TxtCat15)
        Me.TabPage1.Controls.Add(Me.TxtCat14)
        Me.TabPage1.Controls.Add(Me.TxtCat13)
        Me.TabPage1.Controls.Add(Me.TxtCat12)
        Me.TabPage1.Controls.Add(Me.TxtCat11)
        Me.TabPage1.Controls.Add(Me.TxtCat10)
        Me.TabPage1.Controls.Add(Me.TxtCat9)
        Me.TabPage1.Controls.Add(Me.TxtCat8)
        Me.TabPage1.Controls.Add(Me.TxtCat7)
        Me.TabPage1.Controls.Add(Me.TxtCat6)
        Me.TabPage1.Controls.Add(Me.TxtCat5)
        Me.TabPage1.Controls.Add(Me.TxtCat4)
        Me.TabPage1.Controls.Add(Me.TxtCat3)
        Me.TabPage1.Controls.Add(Me.TxtCat2)
        Me.TabPage1.Controls.Add(Me.Label145)
        Me.TabPage1.Controls.Add(Me.Label144)
        Me.TabPage1.Controls.Add(Me.TxtCat1)
        Me.TabPage1.Controls.Add(Me.ChkCATactive)
        Me.TabPage1.Controls.Add(Me.TXTcatOI)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.TXTcatIF)
        Me.TabPage1.Controls.Add(Me.TxtCatResult28)
        Me.TabPage1.Controls.Add(Me.TxtCatResult27)
        Me.TabPage1.Controls.Add(Me.TxtCatResult26)
        Me.TabPage1.Controls.Add(Me.TxtCatResult25)
        Me.TabPage1.Controls.Add(Me.TxtCatResult24)
        Me.TabPage1.Controls.Add(Me.TxtCatResult23)
        Me.TabPage1.Controls.Add(Me.TxtCatResult22)
        Me.TabPage1.Controls.Add(Me.TxtCatResult21)
        Me.TabPage1.Controls.Add(Me.TxtCatResult20)
        Me.TabPage1.Controls.Add(Me.TxtCatResult19)
        Me.TabPage1.Controls.Add(Me.TxtCatResult18)
        Me.TabPage1.Controls.Add(Me.TxtCatResult17)
        Me.TabPage1.Controls.Add(Me.TxtCatResult16)
        Me.TabPage1.Controls.Add(Me.TxtCatResult15)
        Me.TabPage1.Controls.Add(Me.TxtCatResult14)
        Me.TabPage1.Controls.Add(Me.TxtCatResult13)
        Me.TabPage1.Controls.Add(Me.TxtCatResult12)
        Me.TabPage1.Controls.Add(Me.TxtCatResult11)
        Me.TabPage1.Controls.Add(Me.TxtCatResult10)
        Me.TabPage1.Controls.Add(Me.TxtCatResult9)
        Me.TabPage1.Controls.Add(Me.TxtCatResult8)
        Me.TabPage1.Controls.Add(Me.TxtCatResult7)
        Me.TabPage1.Controls.Add(Me.TxtCatResult6)
        Me.TabPage1.Controls.Add(Me.TxtCatResult5)
        Me.TabPage1.Controls.Add(Me.TxtCatResult4)
        Me.TabPage1.Controls.Add(Me.TxtCatResult3)
        Me.TabPage1.Controls.Add(Me.TxtCatResult2)
        Me.TabPage1.Controls.Add(Me.TxtCatResult1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(499, 305)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "FLD"
        Me.TabPage1.ToolTipText = "CAT COMMAND FIELD realtime monitor"
        '
        'TxtCat28
        '
        Me.TxtCat28.BackColor = System.Drawing.Color.Gold
        Me.TxtCat28.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat28.Location = New System.Drawing.Point(378, 192)
        Me.TxtCat28.Name = "TxtCat28"
        Me.TxtCat28.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat28.TabIndex = 300
        Me.TxtCat28.Text = "FT"
        Me.TxtCat28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat27
        '
        Me.TxtCat27.BackColor = System.Drawing.Color.Gold
        Me.TxtCat27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat27.Location = New System.Drawing.Point(378, 167)
        Me.TxtCat27.Name = "TxtCat27"
        Me.TxtCat27.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat27.TabIndex = 299
        Me.TxtCat27.Text = "MX"
        Me.TxtCat27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat26
        '
        Me.TxtCat26.BackColor = System.Drawing.Color.Gold
        Me.TxtCat26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat26.Location = New System.Drawing.Point(378, 142)
        Me.TxtCat26.Name = "TxtCat26"
        Me.TxtCat26.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat26.TabIndex = 298
        Me.TxtCat26.Text = "TX"
        Me.TxtCat26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat25
        '
        Me.TxtCat25.BackColor = System.Drawing.Color.Gold
        Me.TxtCat25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat25.Location = New System.Drawing.Point(378, 117)
        Me.TxtCat25.Name = "TxtCat25"
        Me.TxtCat25.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat25.TabIndex = 297
        Me.TxtCat25.Text = "PC"
        Me.TxtCat25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat24
        '
        Me.TxtCat24.BackColor = System.Drawing.Color.Gold
        Me.TxtCat24.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat24.Location = New System.Drawing.Point(378, 92)
        Me.TxtCat24.Name = "TxtCat24"
        Me.TxtCat24.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat24.TabIndex = 296
        Me.TxtCat24.Text = "AG1"
        Me.TxtCat24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat23
        '
        Me.TxtCat23.BackColor = System.Drawing.Color.Gold
        Me.TxtCat23.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat23.Location = New System.Drawing.Point(379, 67)
        Me.TxtCat23.Name = "TxtCat23"
        Me.TxtCat23.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat23.TabIndex = 295
        Me.TxtCat23.Text = "AG0"
        Me.TxtCat23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat22
        '
        Me.TxtCat22.BackColor = System.Drawing.Color.Gold
        Me.TxtCat22.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat22.Location = New System.Drawing.Point(379, 42)
        Me.TxtCat22.Name = "TxtCat22"
        Me.TxtCat22.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat22.TabIndex = 294
        Me.TxtCat22.Text = "MC"
        Me.TxtCat22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat21
        '
        Me.TxtCat21.BackColor = System.Drawing.Color.Gold
        Me.TxtCat21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat21.Location = New System.Drawing.Point(254, 192)
        Me.TxtCat21.Name = "TxtCat21"
        Me.TxtCat21.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat21.TabIndex = 293
        Me.TxtCat21.Text = "MD1"
        Me.TxtCat21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat20
        '
        Me.TxtCat20.BackColor = System.Drawing.Color.Gold
        Me.TxtCat20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat20.Location = New System.Drawing.Point(254, 167)
        Me.TxtCat20.Name = "TxtCat20"
        Me.TxtCat20.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat20.TabIndex = 292
        Me.TxtCat20.Text = "MD0"
        Me.TxtCat20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat19
        '
        Me.TxtCat19.BackColor = System.Drawing.Color.Gold
        Me.TxtCat19.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat19.Location = New System.Drawing.Point(254, 142)
        Me.TxtCat19.Name = "TxtCat19"
        Me.TxtCat19.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat19.TabIndex = 291
        Me.TxtCat19.Text = "ID"
        Me.TxtCat19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat18
        '
        Me.TxtCat18.BackColor = System.Drawing.Color.Gold
        Me.TxtCat18.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat18.Location = New System.Drawing.Point(254, 117)
        Me.TxtCat18.Name = "TxtCat18"
        Me.TxtCat18.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat18.TabIndex = 290
        Me.TxtCat18.Text = "CF101"
        Me.TxtCat18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat17
        '
        Me.TxtCat17.BackColor = System.Drawing.Color.Gold
        Me.TxtCat17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat17.Location = New System.Drawing.Point(254, 92)
        Me.TxtCat17.Name = "TxtCat17"
        Me.TxtCat17.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat17.TabIndex = 289
        Me.TxtCat17.Text = "CF001"
        Me.TxtCat17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat16
        '
        Me.TxtCat16.BackColor = System.Drawing.Color.Gold
        Me.TxtCat16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat16.Location = New System.Drawing.Point(255, 67)
        Me.TxtCat16.Name = "TxtCat16"
        Me.TxtCat16.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat16.TabIndex = 288
        Me.TxtCat16.Text = "CF1"
        Me.TxtCat16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat15
        '
        Me.TxtCat15.BackColor = System.Drawing.Color.Gold
        Me.TxtCat15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat15.Location = New System.Drawing.Point(255, 42)
        Me.TxtCat15.Name = "TxtCat15"
        Me.TxtCat15.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat15.TabIndex = 287
        Me.TxtCat15.Text = "CF0"
        Me.TxtCat15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat14
        '
        Me.TxtCat14.BackColor = System.Drawing.Color.Gold
        Me.TxtCat14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat14.Location = New System.Drawing.Point(129, 192)
        Me.TxtCat14.Name = "TxtCat14"
        Me.TxtCat14.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat14.TabIndex = 286
        Me.TxtCat14.Text = "XT"
        Me.TxtCat14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat13
        '
        Me.TxtCat13.BackColor = System.Drawing.Color.Gold
        Me.TxtCat13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat13.Location = New System.Drawing.Point(129, 167)
        Me.TxtCat13.Name = "TxtCat13"
        Me.TxtCat13.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat13.TabIndex = 285
        Me.TxtCat13.Text = "RM9"
        Me.TxtCat13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat12
        '
        Me.TxtCat12.BackColor = System.Drawing.Color.Gold
        Me.TxtCat12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat12.Location = New System.Drawing.Point(129, 142)
        Me.TxtCat12.Name = "TxtCat12"
        Me.TxtCat12.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat12.TabIndex = 284
        Me.TxtCat12.Text = "RM8"
        Me.TxtCat12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat11
        '
        Me.TxtCat11.BackColor = System.Drawing.Color.Gold
        Me.TxtCat11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat11.Location = New System.Drawing.Point(129, 117)
        Me.TxtCat11.Name = "TxtCat11"
        Me.TxtCat11.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat11.TabIndex = 283
        Me.TxtCat11.Text = "RM7"
        Me.TxtCat11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat10
        '
        Me.TxtCat10.BackColor = System.Drawing.Color.Gold
        Me.TxtCat10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat10.Location = New System.Drawing.Point(129, 92)
        Me.TxtCat10.Name = "TxtCat10"
        Me.TxtCat10.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat10.TabIndex = 282
        Me.TxtCat10.Text = "RM6"
        Me.TxtCat10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat9
        '
        Me.TxtCat9.BackColor = System.Drawing.Color.Gold
        Me.TxtCat9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat9.Location = New System.Drawing.Point(129, 67)
        Me.TxtCat9.Name = "TxtCat9"
        Me.TxtCat9.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat9.TabIndex = 281
        Me.TxtCat9.Text = "RM5"
        Me.TxtCat9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat8
        '
        Me.TxtCat8.BackColor = System.Drawing.Color.Gold
        Me.TxtCat8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat8.Location = New System.Drawing.Point(129, 42)
        Me.TxtCat8.Name = "TxtCat8"
        Me.TxtCat8.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat8.TabIndex = 280
        Me.TxtCat8.Text = "RM4"
        Me.TxtCat8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat7
        '
        Me.TxtCat7.BackColor = System.Drawing.Color.Gold
        Me.TxtCat7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat7.Location = New System.Drawing.Point(3, 192)
        Me.TxtCat7.Name = "TxtCat7"
        Me.TxtCat7.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat7.TabIndex = 279
        Me.TxtCat7.Text = "RM3"
        Me.TxtCat7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat6
        '
        Me.TxtCat6.BackColor = System.Drawing.Color.Gold
        Me.TxtCat6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat6.Location = New System.Drawing.Point(3, 167)
        Me.TxtCat6.Name = "TxtCat6"
        Me.TxtCat6.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat6.TabIndex = 278
        Me.TxtCat6.Text = "RM2"
        Me.TxtCat6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat5
        '
        Me.TxtCat5.BackColor = System.Drawing.Color.Gold
        Me.TxtCat5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat5.Location = New System.Drawing.Point(3, 142)
        Me.TxtCat5.Name = "TxtCat5"
        Me.TxtCat5.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat5.TabIndex = 277
        Me.TxtCat5.Text = "RM1"
        Me.TxtCat5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat4
        '
        Me.TxtCat4.BackColor = System.Drawing.Color.Gold
        Me.TxtCat4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat4.Location = New System.Drawing.Point(3, 117)
        Me.TxtCat4.Name = "TxtCat4"
        Me.TxtCat4.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat4.TabIndex = 276
        Me.TxtCat4.Text = "RM0"
        Me.TxtCat4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat3
        '
        Me.TxtCat3.BackColor = System.Drawing.Color.Gold
        Me.TxtCat3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat3.Location = New System.Drawing.Point(3, 92)
        Me.TxtCat3.Name = "TxtCat3"
        Me.TxtCat3.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat3.TabIndex = 275
        Me.TxtCat3.Text = "FT"
        Me.TxtCat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCat2
        '
        Me.TxtCat2.BackColor = System.Drawing.Color.Gold
        Me.TxtCat2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat2.Location = New System.Drawing.Point(3, 67)
        Me.TxtCat2.Name = "TxtCat2"
        Me.TxtCat2.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat2.TabIndex = 274
        Me.TxtCat2.Text = "FB"
        Me.TxtCat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Red
        Me.Label145.Location = New System.Drawing.Point(5, 277)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(420, 13)
        Me.Label145.TabIndex = 273
        Me.Label145.Text = "NOTE: for your CAT COMMAND, pse check the FTDX101 CAT MANUAL!"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Black
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label144.Location = New System.Drawing.Point(1, 7)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(413, 25)
        Me.Label144.TabIndex = 272
        Me.Label144.Text = "30x MULTI REALTIME CAT CONTROL"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCat1
        '
        Me.TxtCat1.BackColor = System.Drawing.Color.Gold
        Me.TxtCat1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCat1.Location = New System.Drawing.Point(3, 42)
        Me.TxtCat1.Name = "TxtCat1"
        Me.TxtCat1.Size = New System.Drawing.Size(40, 20)
        Me.TxtCat1.TabIndex = 147
        Me.TxtCat1.Text = "FA"
        Me.TxtCat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkCATactive
        '
        Me.ChkCATactive.AutoSize = True
        Me.ChkCATactive.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkCATactive.Location = New System.Drawing.Point(7, 249)
        Me.ChkCATactive.Name = "ChkCATactive"
        Me.ChkCATactive.Size = New System.Drawing.Size(142, 17)
        Me.ChkCATactive.TabIndex = 146
        Me.ChkCATactive.Text = "CAT MONITOR ACTIVE"
        Me.ChkCATactive.UseVisualStyleBackColor = True
        '
        'TXTcatOI
        '
        Me.TXTcatOI.Location = New System.Drawing.Point(288, 220)
        Me.TXTcatOI.Name = "TXTcatOI"
        Me.TXTcatOI.Size = New System.Drawing.Size(206, 20)
        Me.TXTcatOI.TabIndex = 71
        Me.TXTcatOI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightGray
        Me.Button5.Location = New System.Drawing.Point(253, 219)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 21)
        Me.Button5.TabIndex = 70
        Me.Button5.Text = "OI"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightGray
        Me.Button4.Location = New System.Drawing.Point(3, 219)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 21)
        Me.Button4.TabIndex = 69
        Me.Button4.Text = "IF"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TXTcatIF
        '
        Me.TXTcatIF.Location = New System.Drawing.Point(39, 220)
        Me.TXTcatIF.Name = "TXTcatIF"
        Me.TXTcatIF.Size = New System.Drawing.Size(205, 20)
        Me.TXTcatIF.TabIndex = 28
        Me.TXTcatIF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult28
        '
        Me.TxtCatResult28.Location = New System.Drawing.Point(419, 192)
        Me.TxtCatResult28.Name = "TxtCatResult28"
        Me.TxtCatResult28.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult28.TabIndex = 27
        Me.TxtCatResult28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult27
        '
        Me.TxtCatResult27.Location = New System.Drawing.Point(419, 167)
        Me.TxtCatResult27.Name = "TxtCatResult27"
        Me.TxtCatResult27.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult27.TabIndex = 26
        Me.TxtCatResult27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult26
        '
        Me.TxtCatResult26.Location = New System.Drawing.Point(419, 142)
        Me.TxtCatResult26.Name = "TxtCatResult26"
        Me.TxtCatResult26.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult26.TabIndex = 25
        Me.TxtCatResult26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult25
        '
        Me.TxtCatResult25.Location = New System.Drawing.Point(419, 117)
        Me.TxtCatResult25.Name = "TxtCatResult25"
        Me.TxtCatResult25.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult25.TabIndex = 24
        Me.TxtCatResult25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult24
        '
        Me.TxtCatResult24.Location = New System.Drawing.Point(419, 92)
        Me.TxtCatResult24.Name = "TxtCatResult24"
        Me.TxtCatResult24.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult24.TabIndex = 23
        Me.TxtCatResult24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult23
        '
        Me.TxtCatResult23.Location = New System.Drawing.Point(419, 67)
        Me.TxtCatResult23.Name = "TxtCatResult23"
        Me.TxtCatResult23.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult23.TabIndex = 22
        Me.TxtCatResult23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult22
        '
        Me.TxtCatResult22.Location = New System.Drawing.Point(419, 42)
        Me.TxtCatResult22.Name = "TxtCatResult22"
        Me.TxtCatResult22.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult22.TabIndex = 21
        Me.TxtCatResult22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult21
        '
        Me.TxtCatResult21.Location = New System.Drawing.Point(295, 192)
        Me.TxtCatResult21.Name = "TxtCatResult21"
        Me.TxtCatResult21.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult21.TabIndex = 20
        Me.TxtCatResult21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult20
        '
        Me.TxtCatResult20.Location = New System.Drawing.Point(295, 167)
        Me.TxtCatResult20.Name = "TxtCatResult20"
        Me.TxtCatResult20.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult20.TabIndex = 19
        Me.TxtCatResult20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult19
        '
        Me.TxtCatResult19.Location = New System.Drawing.Point(295, 142)
        Me.TxtCatResult19.Name = "TxtCatResult19"
        Me.TxtCatResult19.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult19.TabIndex = 18
        Me.TxtCatResult19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult18
        '
        Me.TxtCatResult18.Location = New System.Drawing.Point(295, 117)
        Me.TxtCatResult18.Name = "TxtCatResult18"
        Me.TxtCatResult18.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult18.TabIndex = 17
        Me.TxtCatResult18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult17
        '
        Me.TxtCatResult17.Location = New System.Drawing.Point(295, 92)
        Me.TxtCatResult17.Name = "TxtCatResult17"
        Me.TxtCatResult17.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult17.TabIndex = 16
        Me.TxtCatResult17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult16
        '
        Me.TxtCatResult16.Location = New System.Drawing.Point(295, 67)
        Me.TxtCatResult16.Name = "TxtCatResult16"
        Me.TxtCatResult16.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult16.TabIndex = 15
        Me.TxtCatResult16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult15
        '
        Me.TxtCatResult15.Location = New System.Drawing.Point(295, 42)
        Me.TxtCatResult15.Name = "TxtCatResult15"
        Me.TxtCatResult15.Size = New System.Drawing.Size(75, 20)
        Me.TxtCatResult15.TabIndex = 14
        Me.TxtCatResult15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCatResult14
        '
        Me.TxtCatResult14.Location = New System.Drawing.Point(169, 192)
        Me.TxtCatResult14.Name = "TxtCatResult14"
    End Sub
End Class
