Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCAT))
        Me.InfoToolStripMenuItem.Text = "MENU"
        Me.Wlog2000newsToolStripMenuItem.Name = "Wlog2000newsToolStripMenuItem"
        Me.Wlog2000newsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.Wlog2000newsToolStripMenuItem.Text = "Wlog2000 NEWS"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(185, 22)
        Me.ToolStripMenuItem2.Text = "NEW DxClusterClick"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(182, 6)
        Me.FTdx101NewsToolStripMenuItem.Name = "FTdx101NewsToolStripMenuItem"
        Me.FTdx101NewsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.FTdx101NewsToolStripMenuItem.Text = "FTdx CAT HOME"
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.HistoryToolStripMenuItem.Text = "History && news"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(185, 22)
        Me.ToolStripMenuItem1.Text = "F.A.Q"
        Me.AppForumToolStripMenuItem.Name = "AppForumToolStripMenuItem"
        Me.AppForumToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AppForumToolStripMenuItem.Text = "App FORUM"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.UpdateToolStripMenuItem.Text = "Check for UPDATE"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
        Me.RegisterToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.RegisterToolStripMenuItem.Text = "REGISTER"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(182, 6)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.ChkOnTop.AutoSize = True
        Me.ChkOnTop.ForeColor = System.Drawing.Color.DarkGray
        Me.ChkOnTop.Location = New System.Drawing.Point(5, 313)
        Me.ChkOnTop.Name = "ChkOnTop"
        Me.ChkOnTop.Size = New System.Drawing.Size(92, 17)
        Me.ChkOnTop.TabIndex = 34
        Me.ChkOnTop.Text = "AlwaysOnTop"
        Me.ChkOnTop.UseVisualStyleBackColor = True
        Me.RichTextBox1.Location = New System.Drawing.Point(294, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.Size = New System.Drawing.Size(202, 210)
        Me.RichTextBox1.TabIndex = 38
        Me.RichTextBox1.Text = ""
        Me.LblQrgA.BackColor = System.Drawing.Color.Black
        Me.LblQrgA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQrgA.Font = New System.Drawing.Font("Microsoft Sans Serif", 23.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQrgA.ForeColor = System.Drawing.Color.Aqua
        Me.LblQrgA.Location = New System.Drawing.Point(19, 66)
        Me.LblQrgA.Name = "LblQrgA"
        Me.LblQrgA.Size = New System.Drawing.Size(241, 58)
        Me.LblQrgA.TabIndex = 45
        Me.LblQrgA.Text = "A:  ---------------"
        Me.Timer1.Interval = 400
        Me.PB1.BackColor = System.Drawing.Color.Black
        Me.PB1.ForeColor = System.Drawing.Color.Blue
        Me.PB1.Location = New System.Drawing.Point(19, 148)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(80, 10)
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 61
        Me.PB2.BackColor = System.Drawing.Color.Black
        Me.PB2.ForeColor = System.Drawing.Color.Blue
        Me.PB2.Location = New System.Drawing.Point(152, 148)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(80, 10)
        Me.PB2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB2.TabIndex = 62
        Me.LblModeMain.BackColor = System.Drawing.Color.Black
        Me.LblModeMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblModeMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModeMain.ForeColor = System.Drawing.Color.Aqua
        Me.LblModeMain.Location = New System.Drawing.Point(263, 66)
        Me.LblModeMain.Name = "LblModeMain"
        Me.LblModeMain.Size = New System.Drawing.Size(65, 27)
        Me.LblModeMain.TabIndex = 63
        Me.LblModeMain.Text = "MAIN"
        Me.LblModeMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblQrgB.BackColor = System.Drawing.Color.Black
        Me.LblQrgB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblQrgB.Font = New System.Drawing.Font("Microsoft Sans Serif", 23.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQrgB.ForeColor = System.Drawing.Color.DarkGray
        Me.LblQrgB.Location = New System.Drawing.Point(19, 193)
        Me.LblQrgB.Name = "LblQrgB"
        Me.LblQrgB.Size = New System.Drawing.Size(241, 58)
        Me.LblQrgB.TabIndex = 64
        Me.LblQrgB.Text = "B:  ---------------"
        Me.Button2.BackColor = System.Drawing.Color.DarkGray
        Me.Button2.Location = New System.Drawing.Point(6, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 21)
        Me.Button2.TabIndex = 65
        Me.Button2.Text = "CW MEM"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button3.BackColor = System.Drawing.Color.DarkGray
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button3.Location = New System.Drawing.Point(6, 27)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 21)
        Me.Button3.TabIndex = 66
        Me.Button3.Text = "MENU EX"
        Me.Button3.UseVisualStyleBackColor = False
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(331, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(507, 331)
        Me.TabControl1.TabIndex = 67
        Me.TabPage5.BackColor = System.Drawing.Color.Black
        Me.TabPage5.Controls.Add(Me.ChkSpacePTT)
        Me.TabPage5.Controls.Add(Me.Label292)
        Me.TabPage5.Controls.Add(Me.Label291)
        Me.TabPage5.Controls.Add(Me.Label290)
        Me.TabPage5.Controls.Add(Me.RadioButtonRtsPTT)
        Me.TabPage5.Controls.Add(Me.RadioButtonDtrPTT)
        Me.TabPage5.Controls.Add(Me.Label289)
        Me.TabPage5.Controls.Add(Me.CmbPortPTT)
        Me.TabPage5.Controls.Add(Me.Label288)
        Me.TabPage5.Controls.Add(Me.TextBox16)
        Me.TabPage5.Controls.Add(Me.Label244)
        Me.TabPage5.Controls.Add(Me.Label239)
        Me.TabPage5.Controls.Add(Me.Label221)
        Me.TabPage5.Controls.Add(Me.TxtPollingMS)
        Me.TabPage5.Controls.Add(Me.ChkPolling)
        Me.TabPage5.Controls.Add(Me.Label217)
        Me.TabPage5.Controls.Add(Me.Label216)
        Me.TabPage5.Controls.Add(Me.Label215)
        Me.TabPage5.Controls.Add(Me.Label214)
        Me.TabPage5.Controls.Add(Me.Label213)
        Me.TabPage5.Controls.Add(Me.ChkAutostart)
        Me.TabPage5.Controls.Add(Me.Label212)
        Me.TabPage5.Controls.Add(Me.ChkCatFreq)
        Me.TabPage5.Controls.Add(Me.CbSWRpwr)
        Me.TabPage5.Controls.Add(Me.ChkRTS)
        Me.TabPage5.Controls.Add(Me.CmbCatFormat2)
        Me.TabPage5.Controls.Add(Me.CmbCatFormat1)
        Me.TabPage5.Controls.Add(Me.CmbPort3)
        Me.TabPage5.Controls.Add(Me.CmbParity3)
        Me.TabPage5.Controls.Add(Me.CmbStopBit3)
        Me.TabPage5.Controls.Add(Me.CmbDataBits3)
        Me.TabPage5.Controls.Add(Me.CmbBaud3)
        Me.TabPage5.Controls.Add(Me.Button145)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.CmbParity2)
        Me.TabPage5.Controls.Add(Me.CmbStopBit2)
        Me.TabPage5.Controls.Add(Me.CmbDataBits2)
        Me.TabPage5.Controls.Add(Me.LblDMP)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.CmbBaud2)
        Me.TabPage5.Controls.Add(Me.CmbBaud1)
        Me.TabPage5.Controls.Add(Me.Button50)
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Controls.Add(Me.PictureBox1)
        Me.TabPage5.Controls.Add(Me.Button6)
        Me.TabPage5.Controls.Add(Me.CmbPort2)
        Me.TabPage5.Controls.Add(Me.CmbPort)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.Label1)
        Me.TabPage5.Controls.Add(Me.CbSWR)
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.Label287)
        Me.TabPage5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(499, 305)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Tag = ""
        Me.TabPage5.Text = "CFG"
        Me.TabPage5.ToolTipText = "GENERAL START RADIO CONFIG"
        Me.ChkSpacePTT.AutoSize = True
        Me.ChkSpacePTT.Location = New System.Drawing.Point(339, 162)
        Me.ChkSpacePTT.Name = "ChkSpacePTT"
        Me.ChkSpacePTT.Size = New System.Drawing.Size(15, 14)
        Me.ChkSpacePTT.TabIndex = 504
        Me.ChkSpacePTT.UseVisualStyleBackColor = True
        Me.Label292.AutoSize = True
        Me.Label292.BackColor = System.Drawing.Color.Black
        Me.Label292.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label292.ForeColor = System.Drawing.Color.Azure
        Me.Label292.Location = New System.Drawing.Point(358, 163)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(128, 13)
        Me.Label292.TabIndex = 503
        Me.Label292.Text = "<SPACE> toogles RX/TX"
        Me.Label292.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label291.BackColor = System.Drawing.Color.Red
        Me.Label291.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.ForeColor = System.Drawing.Color.White
        Me.Label291.Location = New System.Drawing.Point(148, 188)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(350, 1)
        Me.Label291.TabIndex = 502
        Me.Label290.BackColor = System.Drawing.Color.Red
        Me.Label290.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label290.ForeColor = System.Drawing.Color.White
        Me.Label290.Location = New System.Drawing.Point(146, 124)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(1, 180)
        Me.Label290.TabIndex = 501
        Me.RadioButtonRtsPTT.AutoSize = True
        Me.RadioButtonRtsPTT.ForeColor = System.Drawing.Color.Azure
        Me.RadioButtonRtsPTT.Location = New System.Drawing.Point(217, 161)
        Me.RadioButtonRtsPTT.Name = "RadioButtonRtsPTT"
        Me.RadioButtonRtsPTT.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonRtsPTT.TabIndex = 500
        Me.RadioButtonRtsPTT.TabStop = True
        Me.RadioButtonRtsPTT.Text = "RTS"
        Me.RadioButtonRtsPTT.UseVisualStyleBackColor = True
        Me.RadioButtonDtrPTT.AutoSize = True
        Me.RadioButtonDtrPTT.ForeColor = System.Drawing.Color.Azure
        Me.RadioButtonDtrPTT.Location = New System.Drawing.Point(268, 161)
        Me.RadioButtonDtrPTT.Name = "RadioButtonDtrPTT"
        Me.RadioButtonDtrPTT.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonDtrPTT.TabIndex = 499
        Me.RadioButtonDtrPTT.TabStop = True
        Me.RadioButtonDtrPTT.Text = "DTR"
        Me.RadioButtonDtrPTT.UseVisualStyleBackColor = True
        Me.Label289.AutoSize = True
        Me.Label289.BackColor = System.Drawing.Color.Black
        Me.Label289.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label289.ForeColor = System.Drawing.Color.Azure
        Me.Label289.Location = New System.Drawing.Point(150, 140)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(274, 13)
        Me.Label289.TabIndex = 498
        Me.Label289.Text = "Switch MAIN RX/TX KEY via <CAT> or <COM>"
        Me.Label289.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CmbPortPTT.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbPortPTT.FormattingEnabled = True
        Me.CmbPortPTT.Location = New System.Drawing.Point(152, 159)
        Me.CmbPortPTT.Name = "CmbPortPTT"
        Me.CmbPortPTT.Size = New System.Drawing.Size(61, 21)
        Me.CmbPortPTT.TabIndex = 497
        Me.CmbPortPTT.Text = "CAT"
        Me.Label288.AutoSize = True
        Me.Label288.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label288.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label288.Location = New System.Drawing.Point(98, 5)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(386, 13)
        Me.Label288.TabIndex = 496
        Me.Label288.Text = "AUTO-CHECKING FOR UPDATES ON SERVER... PLEASE WAIT..."
        Me.Label288.Visible = False
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(4, 257)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(35, 18)
        Me.TextBox16.TabIndex = 494
        Me.TextBox16.Text = "38"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label244.BackColor = System.Drawing.Color.Black
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.ForeColor = System.Drawing.Color.Lime
        Me.Label244.Location = New System.Drawing.Point(14, 87)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(60, 36)
        Me.Label244.TabIndex = 493
        Me.Label244.Text = "START CAT " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WITH KEY ON/OFF"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label239.AutoSize = True
        Me.Label239.BackColor = System.Drawing.Color.Black
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.ForeColor = System.Drawing.Color.Azure
        Me.Label239.Location = New System.Drawing.Point(377, 25)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(81, 13)
        Me.Label239.TabIndex = 478
        Me.Label239.Text = "EXT2 - EXT3"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.Black
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label221.Location = New System.Drawing.Point(42, 238)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(78, 13)
        Me.Label221.TabIndex = 477
        Me.Label221.Text = "CAT Polling ms"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtPollingMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPollingMS.Location = New System.Drawing.Point(4, 235)
        Me.TxtPollingMS.Name = "TxtPollingMS"
        Me.TxtPollingMS.Size = New System.Drawing.Size(35, 18)
        Me.TxtPollingMS.TabIndex = 476
        Me.TxtPollingMS.Text = "400"
        Me.TxtPollingMS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ChkPolling.AutoSize = True
        Me.ChkPolling.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChkPolling.Location = New System.Drawing.Point(4, 216)
        Me.ChkPolling.Name = "ChkPolling"
        Me.ChkPolling.Size = New System.Drawing.Size(124, 17)
        Me.ChkPolling.TabIndex = 475
        Me.ChkPolling.Text = "CAT polling ON/OFF"
        Me.ChkPolling.UseVisualStyleBackColor = True
        Me.Label217.BackColor = System.Drawing.Color.Red
        Me.Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.ForeColor = System.Drawing.Color.White
        Me.Label217.Location = New System.Drawing.Point(330, 24)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(1, 102)
        Me.Label217.TabIndex = 474
        Me.Label216.BackColor = System.Drawing.Color.Red
        Me.Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.White
        Me.Label216.Location = New System.Drawing.Point(206, 24)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(1, 102)
        Me.Label216.TabIndex = 473
        Me.Label215.BackColor = System.Drawing.Color.Red
        Me.Label215.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.ForeColor = System.Drawing.Color.White
        Me.Label215.Location = New System.Drawing.Point(6, 125)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(325, 1)
        Me.Label215.TabIndex = 472
        Me.Label214.BackColor = System.Drawing.Color.Red
        Me.Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.ForeColor = System.Drawing.Color.White
        Me.Label214.Location = New System.Drawing.Point(6, 24)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(325, 1)
        Me.Label214.TabIndex = 471
        Me.Label213.BackColor = System.Drawing.Color.Red
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.White
        Me.Label213.Location = New System.Drawing.Point(6, 24)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(1, 102)
        Me.Label213.TabIndex = 470
        Me.ChkAutostart.AutoSize = True
        Me.ChkAutostart.Checked = True
        Me.ChkAutostart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAutostart.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChkAutostart.Location = New System.Drawing.Point(4, 199)
        Me.ChkAutostart.Name = "ChkAutostart"
        Me.ChkAutostart.Size = New System.Drawing.Size(146, 17)
        Me.ChkAutostart.TabIndex = 469
        Me.ChkAutostart.Text = "Check Power OFF TEMP"
        Me.ChkAutostart.UseVisualStyleBackColor = True
        Me.Label212.BackColor = System.Drawing.Color.Red
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.White
        Me.Label212.Location = New System.Drawing.Point(81, 24)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(1, 102)
        Me.Label212.TabIndex = 468
        Me.ChkCatFreq.AutoSize = True
        Me.ChkCatFreq.Checked = True
        Me.ChkCatFreq.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCatFreq.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChkCatFreq.Location = New System.Drawing.Point(4, 182)
        Me.ChkCatFreq.Name = "ChkCatFreq"
        Me.ChkCatFreq.Size = New System.Drawing.Size(100, 17)
        Me.ChkCatFreq.TabIndex = 257
        Me.ChkCatFreq.Text = "TX freq. to CAT"
        Me.ChkCatFreq.UseVisualStyleBackColor = True
        Me.CbSWRpwr.AutoSize = True
        Me.CbSWRpwr.Checked = True
        Me.CbSWRpwr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbSWRpwr.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CbSWRpwr.Location = New System.Drawing.Point(4, 165)
        Me.CbSWRpwr.Name = "CbSWRpwr"
        Me.CbSWRpwr.Size = New System.Drawing.Size(147, 17)
        Me.CbSWRpwr.TabIndex = 256
        Me.CbSWRpwr.Text = "SWR > OFF power/audio"
        Me.CbSWRpwr.UseVisualStyleBackColor = True
        Me.ChkRTS.AutoSize = True
        Me.ChkRTS.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ChkRTS.Location = New System.Drawing.Point(4, 131)
        Me.ChkRTS.Name = "ChkRTS"
        Me.ChkRTS.Size = New System.Drawing.Size(72, 17)
        Me.ChkRTS.TabIndex = 255
        Me.ChkRTS.Text = "CAT RTS"
        Me.ChkRTS.UseVisualStyleBackColor = True
        Me.CmbCatFormat2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbCatFormat2.Enabled = False
        Me.CmbCatFormat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCatFormat2.FormattingEnabled = True
        Me.CmbCatFormat2.Items.AddRange(New Object() {"YAESU"})
        Me.CmbCatFormat2.Location = New System.Drawing.Point(274, 101)
        Me.CmbCatFormat2.Name = "CmbCatFormat2"
        Me.CmbCatFormat2.Size = New System.Drawing.Size(52, 20)
        Me.CmbCatFormat2.TabIndex = 254
        Me.CmbCatFormat2.Text = "YAESU"
        Me.CmbCatFormat2.Visible = False
        Me.CmbCatFormat1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbCatFormat1.Enabled = False
        Me.CmbCatFormat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCatFormat1.FormattingEnabled = True
        Me.CmbCatFormat1.Items.AddRange(New Object() {"YAESU"})
        Me.CmbCatFormat1.Location = New System.Drawing.Point(150, 101)
        Me.CmbCatFormat1.Name = "CmbCatFormat1"
        Me.CmbCatFormat1.Size = New System.Drawing.Size(52, 20)
        Me.CmbCatFormat1.TabIndex = 253
        Me.CmbCatFormat1.Text = "YAESU"
        Me.CmbCatFormat1.Visible = False
        Me.CmbPort3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbPort3.FormattingEnabled = True
        Me.CmbPort3.Location = New System.Drawing.Point(211, 41)
        Me.CmbPort3.Name = "CmbPort3"
        Me.CmbPort3.Size = New System.Drawing.Size(61, 21)
        Me.CmbPort3.TabIndex = 251
        Me.CmbPort3.Text = "COM"
        Me.CmbParity3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbParity3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbParity3.FormattingEnabled = True
        Me.CmbParity3.Items.AddRange(New Object() {"0 NONE", "1 ODD", "2 EVEN", "3 MARK", "4 SPACE"})
        Me.CmbParity3.Location = New System.Drawing.Point(274, 81)
        Me.CmbParity3.Name = "CmbParity3"
        Me.CmbParity3.Size = New System.Drawing.Size(52, 20)
        Me.CmbParity3.TabIndex = 250
        Me.CmbParity3.Text = "0 None"
        Me.CmbStopBit3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbStopBit3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStopBit3.FormattingEnabled = True
        Me.CmbStopBit3.ItemHeight = 12
        Me.CmbStopBit3.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.CmbStopBit3.Location = New System.Drawing.Point(274, 61)
        Me.CmbStopBit3.Name = "CmbStopBit3"
        Me.CmbStopBit3.Size = New System.Drawing.Size(52, 20)
        Me.CmbStopBit3.TabIndex = 249
        Me.CmbStopBit3.Text = "1"
        Me.CmbDataBits3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbDataBits3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDataBits3.FormattingEnabled = True
        Me.CmbDataBits3.ItemHeight = 12
        Me.CmbDataBits3.Items.AddRange(New Object() {"8", "7"})
        Me.CmbDataBits3.Location = New System.Drawing.Point(274, 41)
        Me.CmbDataBits3.Name = "CmbDataBits3"
        Me.CmbDataBits3.Size = New System.Drawing.Size(52, 20)
        Me.CmbDataBits3.TabIndex = 248
        Me.CmbDataBits3.Text = "8"
        Me.CmbBaud3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbBaud3.FormattingEnabled = True
        Me.CmbBaud3.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
        Me.CmbBaud3.Location = New System.Drawing.Point(211, 64)
        Me.CmbBaud3.Name = "CmbBaud3"
        Me.CmbBaud3.Size = New System.Drawing.Size(61, 21)
        Me.CmbBaud3.TabIndex = 247
        Me.CmbBaud3.Text = "38400"
        Me.Button145.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button145.ForeColor = System.Drawing.Color.Black
        Me.Button145.Location = New System.Drawing.Point(211, 86)
        Me.Button145.Name = "Button145"
        Me.Button145.Size = New System.Drawing.Size(61, 36)
        Me.Button145.TabIndex = 245
        Me.Button145.Text = "OPEN " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "COM"
        Me.Button145.UseVisualStyleBackColor = False
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Azure
        Me.Label10.Location = New System.Drawing.Point(207, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 13)
        Me.Label10.TabIndex = 246
        Me.Label10.Text = "PC -> to EXT/CAT 3"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CmbParity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbParity2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbParity2.FormattingEnabled = True
        Me.CmbParity2.Items.AddRange(New Object() {"0 NONE", "1 ODD", "2 EVEN", "3 MARK", "4 SPACE"})
        Me.CmbParity2.Location = New System.Drawing.Point(150, 81)
        Me.CmbParity2.Name = "CmbParity2"
        Me.CmbParity2.Size = New System.Drawing.Size(52, 20)
        Me.CmbParity2.TabIndex = 242
        Me.CmbParity2.Text = "0 None"
        Me.CmbStopBit2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbStopBit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStopBit2.FormattingEnabled = True
        Me.CmbStopBit2.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.CmbStopBit2.Location = New System.Drawing.Point(150, 61)
        Me.CmbStopBit2.Name = "CmbStopBit2"
        Me.CmbStopBit2.Size = New System.Drawing.Size(52, 20)
        Me.CmbStopBit2.TabIndex = 241
        Me.CmbStopBit2.Text = "1"
        Me.CmbDataBits2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbDataBits2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDataBits2.FormattingEnabled = True
        Me.CmbDataBits2.Items.AddRange(New Object() {"8", "7"})
        Me.CmbDataBits2.Location = New System.Drawing.Point(150, 41)
        Me.CmbDataBits2.Name = "CmbDataBits2"
        Me.CmbDataBits2.Size = New System.Drawing.Size(52, 20)
        Me.CmbDataBits2.TabIndex = 240
        Me.CmbDataBits2.Text = "8"
        Me.LblDMP.AutoSize = True
        Me.LblDMP.BackColor = System.Drawing.Color.Black
        Me.LblDMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDMP.ForeColor = System.Drawing.Color.Red
        Me.LblDMP.Location = New System.Drawing.Point(5, 4)
        Me.LblDMP.Name = "LblDMP"
        Me.LblDMP.Size = New System.Drawing.Size(87, 15)
        Me.LblDMP.TabIndex = 237
        Me.LblDMP.Text = "DETECT RTX"
        Me.LblDMP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(359, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 21)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "FOR COM EXT MODE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EXT<to>PC COM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CmbBaud2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbBaud2.FormattingEnabled = True
        Me.CmbBaud2.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
        Me.CmbBaud2.Location = New System.Drawing.Point(87, 64)
        Me.CmbBaud2.Name = "CmbBaud2"
        Me.CmbBaud2.Size = New System.Drawing.Size(61, 21)
        Me.CmbBaud2.TabIndex = 152
        Me.CmbBaud2.Text = "38400"
        Me.CmbBaud1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.CmbBaud1.FormattingEnabled = True
        Me.CmbBaud1.Items.AddRange(New Object() {"38400", "19200", "9600", "4800"})
        Me.CmbBaud1.Location = New System.Drawing.Point(13, 64)
        Me.CmbBaud1.Name = "CmbBaud1"
        Me.CmbBaud1.Size = New System.Drawing.Size(61, 21)
        Me.CmbBaud1.TabIndex = 151
        Me.CmbBaud1.Text = "38400"
        Me.Button50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.Location = New System.Drawing.Point(3, 278)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(47, 24)
        Me.Button50.TabIndex = 3
        Me.Button50.Text = "SAVE"
        Me.Button50.UseVisualStyleBackColor = False
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(368, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 29)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = "USE DB9 M to DB9 F NULL MODEM"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(336, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(158, 112)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 149
        Me.PictureBox1.TabStop = False
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(87, 86)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(61, 36)
        Me.Button6.TabIndex = 147
        Me.Button6.Text = "OPEN COM"
        Me.Button6.UseVisualStyleBackColor = False
        Me.CmbPort2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmbPort2.FormattingEnabled = True
        Me.CmbPort2.Location = New System.Drawing.Point(87, 41)
        Me.CmbPort2.Name = "CmbPort2"
        Me.CmbPort2.Size = New System.Drawing.Size(61, 21)
        Me.CmbPort2.TabIndex = 37
        Me.CmbPort2.Text = "COM"
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Azure
        Me.Label3.Location = New System.Drawing.Point(9, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "RTX CAT 1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Azure
        Me.Label1.Location = New System.Drawing.Point(84, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 144
        Me.Label1.Text = "PC -> to EXT/CAT 2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CbSWR.AutoSize = True
        Me.CbSWR.Checked = True
        Me.CbSWR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbSWR.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CbSWR.Location = New System.Drawing.Point(4, 148)
        Me.CbSWR.Name = "CbSWR"
        Me.CbSWR.Size = New System.Drawing.Size(92, 17)
        Me.CbSWR.TabIndex = 158
        Me.CbSWR.Text = "SWR ALARM"
        Me.CbSWR.UseVisualStyleBackColor = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.IndianRed
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Location = New System.Drawing.Point(150, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(346, 108)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label287.AutoSize = True
        Me.Label287.BackColor = System.Drawing.Color.Black
        Me.Label287.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label287.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label287.Location = New System.Drawing.Point(38, 259)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(97, 13)
        Me.Label287.TabIndex = 495
        Me.Label287.Text = "°C MIN TEMP OFF"
        Me.Label287.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TabPage6.BackColor = System.Drawing.Color.Black
        Me.TabPage6.Controls.Add(Me.PictureBox6)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.Button195)
        Me.TabPage6.Controls.Add(Me.Button194)
        Me.TabPage6.Controls.Add(Me.Button193)
        Me.TabPage6.Controls.Add(Me.Button192)
        Me.TabPage6.Controls.Add(Me.Button191)
        Me.TabPage6.Controls.Add(Me.Button190)
        Me.TabPage6.Controls.Add(Me.Label245)
        Me.TabPage6.Controls.Add(Me.Label224)
        Me.TabPage6.Controls.Add(Me.Label223)
        Me.TabPage6.Controls.Add(Me.HScrollBar47)
        Me.TabPage6.Controls.Add(Me.Label218)
        Me.TabPage6.Controls.Add(Me.Label220)
        Me.TabPage6.Controls.Add(Me.TxtRPTsec)
        Me.TabPage6.Controls.Add(Me.CmbKeyer)
        Me.TabPage6.Controls.Add(Me.ChkRPT)
        Me.TabPage6.Controls.Add(Me.HScrollBar42)
        Me.TabPage6.Controls.Add(Me.Label54)
        Me.TabPage6.Controls.Add(Me.Button158)
        Me.TabPage6.Controls.Add(Me.Button157)
        Me.TabPage6.Controls.Add(Me.Label85)
        Me.TabPage6.Controls.Add(Me.Label147)
        Me.TabPage6.Controls.Add(Me.Label162)
        Me.TabPage6.Controls.Add(Me.Label157)
        Me.TabPage6.Controls.Add(Me.Label156)
        Me.TabPage6.Controls.Add(Me.Label155)
        Me.TabPage6.Controls.Add(Me.BtMemPhone2)
        Me.TabPage6.Controls.Add(Me.BtMemData2)
        Me.TabPage6.Controls.Add(Me.Label154)
        Me.TabPage6.Controls.Add(Me.Label152)
        Me.TabPage6.Controls.Add(Me.Label151)
        Me.TabPage6.Controls.Add(Me.Label150)
        Me.TabPage6.Controls.Add(Me.Label149)
        Me.TabPage6.Controls.Add(Me.Label148)
        Me.TabPage6.Controls.Add(Me.Label146)
        Me.TabPage6.Controls.Add(Me.BtMemData)
        Me.TabPage6.Controls.Add(Me.BtMemPhone)
        Me.TabPage6.Controls.Add(Me.Label143)
        Me.TabPage6.Controls.Add(Me.Label142)
        Me.TabPage6.Controls.Add(Me.Label74)
        Me.TabPage6.Controls.Add(Me.Label141)
        Me.TabPage6.Controls.Add(Me.Label138)
        Me.TabPage6.Controls.Add(Me.HScrollBar22)
        Me.TabPage6.Controls.Add(Me.Label137)
        Me.TabPage6.Controls.Add(Me.HScrollBar21)
        Me.TabPage6.Controls.Add(Me.Label105)
        Me.TabPage6.Controls.Add(Me.Label136)
        Me.TabPage6.Controls.Add(Me.Label135)
        Me.TabPage6.Controls.Add(Me.Label117)
        Me.TabPage6.Controls.Add(Me.Label116)
        Me.TabPage6.Controls.Add(Me.Label114)
        Me.TabPage6.Controls.Add(Me.Label113)
        Me.TabPage6.Controls.Add(Me.Label112)
        Me.TabPage6.Controls.Add(Me.Label111)
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Controls.Add(Me.Label95)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.Label87)
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.Label76)
        Me.TabPage6.Controls.Add(Me.Label110)
        Me.TabPage6.Controls.Add(Me.Label109)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.Label106)
        Me.TabPage6.Controls.Add(Me.Label104)
        Me.TabPage6.Controls.Add(Me.Label103)
        Me.TabPage6.Controls.Add(Me.Label102)
        Me.TabPage6.Controls.Add(Me.Label101)
        Me.TabPage6.Controls.Add(Me.Label100)
        Me.TabPage6.Controls.Add(Me.Label99)
        Me.TabPage6.Controls.Add(Me.Label98)
        Me.TabPage6.Controls.Add(Me.Label97)
        Me.TabPage6.Controls.Add(Me.Label96)
        Me.TabPage6.Controls.Add(Me.Label94)
        Me.TabPage6.Controls.Add(Me.Label93)
        Me.TabPage6.Controls.Add(Me.Label92)
        Me.TabPage6.Controls.Add(Me.Label91)
        Me.TabPage6.Controls.Add(Me.Label90)
        Me.TabPage6.Controls.Add(Me.Label86)
        Me.TabPage6.Controls.Add(Me.Label83)
        Me.TabPage6.Controls.Add(Me.Label82)
        Me.TabPage6.Controls.Add(Me.Label81)
        Me.TabPage6.Controls.Add(Me.Label80)
        Me.TabPage6.Controls.Add(Me.Label79)
        Me.TabPage6.Controls.Add(Me.Label78)
        Me.TabPage6.Controls.Add(Me.Label77)
        Me.TabPage6.Controls.Add(Me.Label75)
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Controls.Add(Me.Label72)
        Me.TabPage6.Controls.Add(Me.Label71)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.Label66)
        Me.TabPage6.Controls.Add(Me.Label65)
        Me.TabPage6.Controls.Add(Me.Label64)
        Me.TabPage6.Controls.Add(Me.Label63)
        Me.TabPage6.Controls.Add(Me.Label62)
        Me.TabPage6.Controls.Add(Me.Label61)
        Me.TabPage6.Controls.Add(Me.Label60)
        Me.TabPage6.Controls.Add(Me.Label59)
        Me.TabPage6.Controls.Add(Me.Label58)
        Me.TabPage6.Controls.Add(Me.Label57)
        Me.TabPage6.Controls.Add(Me.Label56)
        Me.TabPage6.Controls.Add(Me.Label55)
        Me.TabPage6.Controls.Add(Me.Label134)
        Me.TabPage6.Controls.Add(Me.Label133)
        Me.TabPage6.Controls.Add(Me.Label132)
        Me.TabPage6.Controls.Add(Me.Label131)
        Me.TabPage6.Controls.Add(Me.Label130)
        Me.TabPage6.Controls.Add(Me.Label129)
        Me.TabPage6.Controls.Add(Me.Label128)
        Me.TabPage6.Controls.Add(Me.Label127)
        Me.TabPage6.Controls.Add(Me.Label126)
        Me.TabPage6.Controls.Add(Me.Label125)
        Me.TabPage6.Controls.Add(Me.Label124)
        Me.TabPage6.Controls.Add(Me.Label123)
        Me.TabPage6.Controls.Add(Me.Label122)
        Me.TabPage6.Controls.Add(Me.Label121)
        Me.TabPage6.Controls.Add(Me.Label120)
        Me.TabPage6.Controls.Add(Me.Label119)
        Me.TabPage6.Controls.Add(Me.Label118)
        Me.TabPage6.Controls.Add(Me.Label115)
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.PBswr)
        Me.TabPage6.Controls.Add(Me.PBalc)
        Me.TabPage6.Controls.Add(Me.PBs2)
        Me.TabPage6.Controls.Add(Me.Button150)
        Me.TabPage6.Controls.Add(Me.Button151)
        Me.TabPage6.Controls.Add(Me.Button152)
        Me.TabPage6.Controls.Add(Me.Button153)
        Me.TabPage6.Controls.Add(Me.Button154)
        Me.TabPage6.Controls.Add(Me.Button155)
        Me.TabPage6.Controls.Add(Me.Label47)
        Me.TabPage6.Controls.Add(Me.Label46)
        Me.TabPage6.Controls.Add(Me.Button140)
        Me.TabPage6.Controls.Add(Me.BtShiftB)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.Button139)
        Me.TabPage6.Controls.Add(Me.HScrollBar16)
        Me.TabPage6.Controls.Add(Me.BtWidthB)
        Me.TabPage6.Controls.Add(Me.HScrollBar19)
        Me.TabPage6.Controls.Add(Me.HScrollBar20)
        Me.TabPage6.Controls.Add(Me.BtShiftA)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Button138)
        Me.TabPage6.Controls.Add(Me.Button68)
        Me.TabPage6.Controls.Add(Me.BtWidthA)
        Me.TabPage6.Controls.Add(Me.Button69)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.HScrollBar18)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.HScrollBar1)
        Me.TabPage6.Controls.Add(Me.Button137)
        Me.TabPage6.Controls.Add(Me.HScrollBar6)
        Me.TabPage6.Controls.Add(Me.HScrollBar2)
        Me.TabPage6.Controls.Add(Me.HScrollBar17)
        Me.TabPage6.Controls.Add(Me.LblS2)
        Me.TabPage6.Controls.Add(Me.Button136)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.LblTEMP)
        Me.TabPage6.Controls.Add(Me.BtVDD)
        Me.TabPage6.Controls.Add(Me.PBtemp)
        Me.TabPage6.Controls.Add(Me.Button135)
        Me.TabPage6.Controls.Add(Me.BtID)
        Me.TabPage6.Controls.Add(Me.BtALC)
        Me.TabPage6.Controls.Add(Me.LblPower)
        Me.TabPage6.Controls.Add(Me.BtSWR)
        Me.TabPage6.Controls.Add(Me.LblVDD)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.PBs1)
        Me.TabPage6.Controls.Add(Me.BtTEMP)
        Me.TabPage6.Controls.Add(Me.BtCOMP)
        Me.TabPage6.Controls.Add(Me.BtPO)
        Me.TabPage6.Controls.Add(Me.LblID)
        Me.TabPage6.Controls.Add(Me.PBvdd)
        Me.TabPage6.Controls.Add(Me.LblCOMP)
        Me.TabPage6.Controls.Add(Me.LblS1)
        Me.TabPage6.Controls.Add(Me.LblALC)
        Me.TabPage6.Controls.Add(Me.PBid)
        Me.TabPage6.Controls.Add(Me.PBpo)
        Me.TabPage6.Controls.Add(Me.LblSWR)
        Me.TabPage6.Controls.Add(Me.LblPO)
        Me.TabPage6.Controls.Add(Me.PBcomp)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.Label50)
        Me.TabPage6.Controls.Add(Me.Label49)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.LblPwr)
        Me.TabPage6.Controls.Add(Me.LblPROC)
        Me.TabPage6.Controls.Add(Me.LblMG)
        Me.TabPage6.Controls.Add(Me.LblAMC)
        Me.TabPage6.Controls.Add(Me.Label140)
        Me.TabPage6.Controls.Add(Me.Label139)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.Label21)
        Me.TabPage6.Controls.Add(Me.Label22)
        Me.TabPage6.Controls.Add(Me.Label23)
        Me.TabPage6.Controls.Add(Me.Label24)
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.Label182)
        Me.TabPage6.Controls.Add(Me.Preset4)
        Me.TabPage6.Controls.Add(Me.Preset3)
        Me.TabPage6.Controls.Add(Me.Preset2)
        Me.TabPage6.Controls.Add(Me.Preset1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(499, 305)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "MTR"
        Me.TabPage6.ToolTipText = "REALTIME MAIN SUB METERs"
        Me.PictureBox6.Image = My.Resources.Resources.sound
        Me.PictureBox6.Location = New System.Drawing.Point(123, 236)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 507
        Me.PictureBox6.TabStop = False
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label13.Location = New System.Drawing.Point(316, 195)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 249
        Me.Label13.Text = "RF Power:"
        Me.Button195.AutoSize = True
        Me.Button195.BackColor = System.Drawing.Color.Red
        Me.Button195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button195.ForeColor = System.Drawing.Color.Black
        Me.Button195.Location = New System.Drawing.Point(447, 196)
        Me.Button195.Name = "Button195"
        Me.Button195.Size = New System.Drawing.Size(13, 12)
        Me.Button195.TabIndex = 505
        Me.Button195.UseVisualStyleBackColor = False
        Me.Button194.AutoSize = True
        Me.Button194.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button194.ForeColor = System.Drawing.Color.Black
        Me.Button194.Location = New System.Drawing.Point(434, 196)
        Me.Button194.Name = "Button194"
        Me.Button194.Size = New System.Drawing.Size(13, 12)
        Me.Button194.TabIndex = 504
        Me.Button194.UseVisualStyleBackColor = False
        Me.Button193.AutoSize = True
        Me.Button193.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button193.ForeColor = System.Drawing.Color.Black
        Me.Button193.Location = New System.Drawing.Point(421, 196)
        Me.Button193.Name = "Button193"
        Me.Button193.Size = New System.Drawing.Size(13, 12)
        Me.Button193.TabIndex = 503
        Me.Button193.UseVisualStyleBackColor = False
        Me.Button192.AutoSize = True
        Me.Button192.BackColor = System.Drawing.Color.Lime
        Me.Button192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button192.ForeColor = System.Drawing.Color.Black
        Me.Button192.Location = New System.Drawing.Point(408, 196)
        Me.Button192.Name = "Button192"
        Me.Button192.Size = New System.Drawing.Size(13, 12)
        Me.Button192.TabIndex = 502
        Me.Button192.UseVisualStyleBackColor = False
        Me.Button191.AutoSize = True
        Me.Button191.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button191.ForeColor = System.Drawing.Color.Black
        Me.Button191.Location = New System.Drawing.Point(395, 196)
        Me.Button191.Name = "Button191"
        Me.Button191.Size = New System.Drawing.Size(13, 12)
        Me.Button191.TabIndex = 501
        Me.Button191.UseVisualStyleBackColor = False
        Me.Button190.AutoSize = True
        Me.Button190.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button190.ForeColor = System.Drawing.Color.Black
        Me.Button190.Location = New System.Drawing.Point(382, 196)
        Me.Button190.Name = "Button190"
        Me.Button190.Size = New System.Drawing.Size(13, 12)
        Me.Button190.TabIndex = 500
        Me.Button190.UseVisualStyleBackColor = False
        Me.Label245.AutoSize = True
        Me.Label245.BackColor = System.Drawing.Color.Black
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.ForeColor = System.Drawing.Color.DarkGray
        Me.Label245.Location = New System.Drawing.Point(5, 115)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(47, 12)
        Me.Label245.TabIndex = 493
        Me.Label245.Text = "PRESET"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label224.AutoSize = True
        Me.Label224.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label224.Location = New System.Drawing.Point(334, 254)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(44, 13)
        Me.Label224.TabIndex = 490
        Me.Label224.Text = "1050Hz"
    End Sub

End Class
