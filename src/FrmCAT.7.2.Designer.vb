Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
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
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Black
        Me.TabPage7.Controls.Add(Me.Button173)
        Me.TabPage7.Controls.Add(Me.CmbTimerScanCH)
        Me.TabPage7.Controls.Add(Me.LblCH)
        Me.TabPage7.Controls.Add(Me.LblCH6)
        Me.TabPage7.Controls.Add(Me.LblSubCHMode)
        Me.TabPage7.Controls.Add(Me.LblSubCH6)
        Me.TabPage7.Controls.Add(Me.LblMainCHMode)
        Me.TabPage7.Controls.Add(Me.LblMainCH6)
        Me.TabPage7.Controls.Add(Me.ChkMemScanCH6)
        Me.TabPage7.Controls.Add(Me.BtMrtx6)
        Me.TabPage7.Controls.Add(Me.BtChExit)
        Me.TabPage7.Controls.Add(Me.BtChCTCSS)
        Me.TabPage7.Controls.Add(Me.BtChScan)
        Me.TabPage7.Controls.Add(Me.BtChSave)
        Me.TabPage7.Controls.Add(Me.BtChLoad)
        Me.TabPage7.Controls.Add(Me.BtMrtx5)
        Me.TabPage7.Controls.Add(Me.BtMrtx4)
        Me.TabPage7.Controls.Add(Me.BtMrtx3)
        Me.TabPage7.Controls.Add(Me.BtMrtx2)
        Me.TabPage7.Controls.Add(Me.BtMrtx1)
        Me.TabPage7.Controls.Add(Me.CmbCodeCH5)
        Me.TabPage7.Controls.Add(Me.CmbCodeCH4)
        Me.TabPage7.Controls.Add(Me.CmbCodeCH3)
        Me.TabPage7.Controls.Add(Me.CmbCodeCH2)
        Me.TabPage7.Controls.Add(Me.Label161)
        Me.TabPage7.Controls.Add(Me.CmbCodeCH1)
        Me.TabPage7.Controls.Add(Me.Label160)
        Me.TabPage7.Controls.Add(Me.Label159)
        Me.TabPage7.Controls.Add(Me.TxtRxCH5)
        Me.TabPage7.Controls.Add(Me.TxtRxCH4)
        Me.TabPage7.Controls.Add(Me.TxtRxCH3)
        Me.TabPage7.Controls.Add(Me.TxtRxCH2)
        Me.TabPage7.Controls.Add(Me.TxtRxCH1)
        Me.TabPage7.Controls.Add(Me.Label158)
        Me.TabPage7.Controls.Add(Me.LblCH5)
        Me.TabPage7.Controls.Add(Me.LblCH4)
        Me.TabPage7.Controls.Add(Me.LblCH3)
        Me.TabPage7.Controls.Add(Me.LblCH2)
        Me.TabPage7.Controls.Add(Me.LblCH1)
        Me.TabPage7.Controls.Add(Me.TxtTxCH5)
        Me.TabPage7.Controls.Add(Me.TxtTxCH4)
        Me.TabPage7.Controls.Add(Me.TxtTxCH3)
        Me.TabPage7.Controls.Add(Me.TxtTxCH2)
        Me.TabPage7.Controls.Add(Me.TxtTxCH1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(499, 305)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "RPT"
        Me.TabPage7.ToolTipText = "FM REPEATER"
        '
        'Button173
        '
        Me.Button173.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button173.ForeColor = System.Drawing.Color.Black
        Me.Button173.Location = New System.Drawing.Point(387, 32)
        Me.Button173.Name = "Button173"
        Me.Button173.Size = New System.Drawing.Size(79, 22)
        Me.Button173.TabIndex = 347
        Me.Button173.Text = "FM-N"
        Me.Button173.UseVisualStyleBackColor = False
        '
        'CmbTimerScanCH
        '
        Me.CmbTimerScanCH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTimerScanCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTimerScanCH.FormattingEnabled = True
        Me.CmbTimerScanCH.Items.AddRange(New Object() {"0.5", "1.0", "1.5", "2.0", "2.5", "3.0", "3.5", "4.0", "4.5", "5.0"})
        Me.CmbTimerScanCH.Location = New System.Drawing.Point(130, 233)
        Me.CmbTimerScanCH.Name = "CmbTimerScanCH"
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
    End Sub

End Class
