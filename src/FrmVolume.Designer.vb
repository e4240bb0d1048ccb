<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVolume
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVolume))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trackRecordingVolume = New System.Windows.Forms.TrackBar()
        Me.trackPlaybackVolume = New System.Windows.Forms.TrackBar()
        Me.lblRecordingVolume = New System.Windows.Forms.Label()
        Me.lblPlaybackVolume = New System.Windows.Forms.Label()
        Me.cboRecordingDevices = New System.Windows.Forms.ComboBox()
        Me.cboPlaybackDevices = New System.Windows.Forms.ComboBox()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.trackRecordingVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackPlaybackVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(7, 59)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox1.TabIndex = 17
        Me.CheckBox1.Text = "AlwaysOnTop"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "RECORD    RX"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "PLAYBACK  TX"
        '
        'trackRecordingVolume
        '
        Me.trackRecordingVolume.Location = New System.Drawing.Point(385, 37)
        Me.trackRecordingVolume.Maximum = 100
        Me.trackRecordingVolume.Name = "trackRecordingVolume"
        Me.trackRecordingVolume.Size = New System.Drawing.Size(155, 45)
        Me.trackRecordingVolume.TabIndex = 14
        '
        'trackPlaybackVolume
        '
        Me.trackPlaybackVolume.Location = New System.Drawing.Point(385, 5)
        Me.trackPlaybackVolume.Maximum = 100
        Me.trackPlaybackVolume.Name = "trackPlaybackVolume"
        Me.trackPlaybackVolume.Size = New System.Drawing.Size(155, 45)
        Me.trackPlaybackVolume.TabIndex = 13
        '
        'lblRecordingVolume
        '
        Me.lblRecordingVolume.AutoSize = True
        Me.lblRecordingVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRecordingVolume.Location = New System.Drawing.Point(342, 41)
        Me.lblRecordingVolume.Name = "lblRecordingVolume"
        Me.lblRecordingVolume.Size = New System.Drawing.Size(39, 13)
        Me.lblRecordingVolume.TabIndex = 12
        Me.lblRecordingVolume.Text = "Label1"
        '
        'lblPlaybackVolume
        '
        Me.lblPlaybackVolume.AutoSize = True
        Me.lblPlaybackVolume.ForeColor = System.Drawing.Color.Red
        Me.lblPlaybackVolume.Location = New System.Drawing.Point(342, 10)
        Me.lblPlaybackVolume.Name = "lblPlaybackVolume"
        Me.lblPlaybackVolume.Size = New System.Drawing.Size(39, 13)
        Me.lblPlaybackVolume.TabIndex = 11
        Me.lblPlaybackVolume.Text = "Label1"
        '
        'cboRecordingDevices
        '
        Me.cboRecordingDevices.FormattingEnabled = True
        Me.cboRecordingDevices.Location = New System.Drawing.Point(111, 34)
        Me.cboRecordingDevices.Name = "cboRecordingDevices"
        Me.cboRecordingDevices.Size = New System.Drawing.Size(222, 21)
        Me.cboRecordingDevices.TabIndex = 10
        '
        'cboPlaybackDevices
        '
        Me.cboPlaybackDevices.FormattingEnabled = True
        Me.cboPlaybackDevices.Location = New System.Drawing.Point(111, 8)
        Me.cboPlaybackDevices.Name = "cboPlaybackDevices"
        Me.cboPlaybackDevices.Size = New System.Drawing.Size(222, 21)
        Me.cboPlaybackDevices.TabIndex = 9
        '
        'FrmVolume
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 79)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.trackRecordingVolume)
        Me.Controls.Add(Me.trackPlaybackVolume)
        Me.Controls.Add(Me.lblRecordingVolume)
        Me.Controls.Add(Me.lblPlaybackVolume)
        Me.Controls.Add(Me.cboRecordingDevices)
        Me.Controls.Add(Me.cboPlaybackDevices)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "Volume", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.Volume
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVolume"
        Me.Text = "Setup Audio Volume <TX RX> PC-TRANSCEIVER Plugin v1.0 by radio.op@mail.example"
        CType(Me.trackRecordingVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackPlaybackVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents trackRecordingVolume As TrackBar
    Friend WithEvents trackPlaybackVolume As TrackBar
    Friend WithEvents lblRecordingVolume As Label
    Friend WithEvents lblPlaybackVolume As Label
    Friend WithEvents cboRecordingDevices As ComboBox
    Friend WithEvents cboPlaybackDevices As ComboBox
    Friend WithEvents BindingSource1 As BindingSource
End Class
