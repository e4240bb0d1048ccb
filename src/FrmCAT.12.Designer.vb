Imports System.ComponentModel
Imports System.IO.MemoryMappedFiles
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports NAudio.CoreAudioApi
Imports NAudio.Wave
Imports AForge.Video.DirectShow
Imports AForge.Video
Imports System.Drawing.Imaging
Imports NAudio.Lame

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCAT))
        Me.RadioButton10.Location = New System.Drawing.Point(271, 161)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton10.TabIndex = 510
        Me.RadioButton10.Text = "x500Hz"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label271.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label271.Location = New System.Drawing.Point(20, 176)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(15, 12)
        Me.Label271.TabIndex = 511
        Me.Label271.Text = "00"
        '
        'Timer7
        '
        Me.Timer7.Interval = 500
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label282.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label282.Location = New System.Drawing.Point(55, 176)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(15, 12)
        Me.Label282.TabIndex = 512
        Me.Label282.Text = "00"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label283.ForeColor = System.Drawing.Color.Azure
        Me.Label283.Location = New System.Drawing.Point(0, 161)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(77, 12)
        Me.Label283.TabIndex = 513
        Me.Label283.Text = "WIFI ANTENNA:"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label222.Location = New System.Drawing.Point(38, 176)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(15, 12)
        Me.Label222.TabIndex = 514
        Me.Label222.Text = "00"
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'Label286
        '
        Me.Label286.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label286.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label286.Location = New System.Drawing.Point(2, 126)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(258, 65)
        Me.Label286.TabIndex = 515
        Me.Label286.Text = "AUTO POWER OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CHECK (0/4s) FOR HIGH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TEMPERATURE: 37°C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label286.Visible = False
        '
        'SerialPort4
        '
        Me.SerialPort4.BaudRate = 38400
        Me.SerialPort4.PortName = "COM4"
        '
        'FrmCAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(839, 335)
        Me.Controls.Add(Me.Label222)
        Me.Controls.Add(Me.Label219)
        Me.Controls.Add(Me.Label283)
        Me.Controls.Add(Me.Label282)
        Me.Controls.Add(Me.Label271)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.LblModeSub)
        Me.Controls.Add(Me.RadioButton10)
        Me.Controls.Add(Me.Label250)
        Me.Controls.Add(Me.Label249)
        Me.Controls.Add(Me.ChkSplit)
        Me.Controls.Add(Me.Label248)
        Me.Controls.Add(Me.Button174)
        Me.Controls.Add(Me.Label247)
        Me.Controls.Add(Me.Label246)
        Me.Controls.Add(Me.LblClarRxSub)
        Me.Controls.Add(Me.LblClarRxMain)
        Me.Controls.Add(Me.Button171)
        Me.Controls.Add(Me.Button170)
        Me.Controls.Add(Me.LblAgcSub)
        Me.Controls.Add(Me.LblAgc)
        Me.Controls.Add(Me.LblIpoSub)
        Me.Controls.Add(Me.LblIpo)
        Me.Controls.Add(Me.LblRFSub)
        Me.Controls.Add(Me.Button141)
        Me.Controls.Add(Me.LblRF)
        Me.Controls.Add(Me.LblAntSub)
        Me.Controls.Add(Me.LblAnt)
        Me.Controls.Add(Me.LblWidthSub)
        Me.Controls.Add(Me.LblShiftSub)
        Me.Controls.Add(Me.LblShift)
        Me.Controls.Add(Me.LblWidth)
        Me.Controls.Add(Me.LblFA2)
        Me.Controls.Add(Me.LblFA)
        Me.Controls.Add(Me.LblQrgAB)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Chk8chr2)
        Me.Controls.Add(Me.Button148)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.Button72)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.Button76)
        Me.Controls.Add(Me.LblS22)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.LblS11)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Button133)
        Me.Controls.Add(Me.Button132)
        Me.Controls.Add(Me.Button131)
        Me.Controls.Add(Me.Button130)
        Me.Controls.Add(Me.Button129)
        Me.Controls.Add(Me.Button128)
        Me.Controls.Add(Me.Button127)
        Me.Controls.Add(Me.Button126)
        Me.Controls.Add(Me.Button125)
        Me.Controls.Add(Me.Button124)
        Me.Controls.Add(Me.Button123)
        Me.Controls.Add(Me.Button122)
        Me.Controls.Add(Me.Button121)
        Me.Controls.Add(Me.Button120)
        Me.Controls.Add(Me.Button119)
        Me.Controls.Add(Me.Button118)
        Me.Controls.Add(Me.Button117)
        Me.Controls.Add(Me.Button116)
        Me.Controls.Add(Me.Button115)
        Me.Controls.Add(Me.Button114)
        Me.Controls.Add(Me.Button113)
        Me.Controls.Add(Me.Button112)
        Me.Controls.Add(Me.Button111)
        Me.Controls.Add(Me.Button110)
        Me.Controls.Add(Me.Button109)
        Me.Controls.Add(Me.Button108)
        Me.Controls.Add(Me.Button107)
        Me.Controls.Add(Me.Button106)
        Me.Controls.Add(Me.Button105)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LblModeMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Chk8chr)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.BTrxB)
        Me.Controls.Add(Me.BTtxA)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.BTrxA)
        Me.Controls.Add(Me.ChkOnTop)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BTtxB)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button56)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.LblQrgA)
        Me.Controls.Add(Me.LblQrgB)
        Me.Controls.Add(Me.Label286)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "Location", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = My.MySettings.Default.Location
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmCAT"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GbAPF.ResumeLayout(False)
        Me.GbAPF.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GbAntBCL.ResumeLayout(False)
        Me.GbAntBCL.PerformLayout()
        Me.GbMainSubTX.ResumeLayout(False)
        Me.GbMainSubTX.PerformLayout()
        Me.GbAnt4.ResumeLayout(False)
        Me.GbAnt4.PerformLayout()
        Me.GbAnt6.ResumeLayout(False)
        Me.GbAnt6.PerformLayout()
        Me.GbAnt10.ResumeLayout(False)
        Me.GbAnt10.PerformLayout()
        Me.GbAnt12.ResumeLayout(False)
        Me.GbAnt12.PerformLayout()
        Me.GbAnt15.ResumeLayout(False)
        Me.GbAnt15.PerformLayout()
        Me.GbAnt17.ResumeLayout(False)
        Me.GbAnt17.PerformLayout()
        Me.GbAnt20.ResumeLayout(False)
        Me.GbAnt20.PerformLayout()
        Me.GbAnt30.ResumeLayout(False)
        Me.GbAnt30.PerformLayout()
        Me.GbAnt40.ResumeLayout(False)
        Me.GbAnt40.PerformLayout()
        Me.GbAnt60.ResumeLayout(False)
        Me.GbAnt60.PerformLayout()
        Me.GbAnt160.ResumeLayout(False)
        Me.GbAnt160.PerformLayout()
        Me.GbAnt80.ResumeLayout(False)
        Me.GbAnt80.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.NudRepeatF12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudRepeatF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBeepMs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBeepHz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
