<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitor))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.VideoSourcePlayer1 = New AForge.Controls.VideoSourcePlayer()
        Me.ComboBoxSources = New System.Windows.Forms.ComboBox()
        Me.ComboBoxModes = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(0, 1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 499
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'VideoSourcePlayer1
        '
        Me.VideoSourcePlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VideoSourcePlayer1.Location = New System.Drawing.Point(0, 2)
        Me.VideoSourcePlayer1.Name = "VideoSourcePlayer1"
        Me.VideoSourcePlayer1.Size = New System.Drawing.Size(800, 448)
        Me.VideoSourcePlayer1.TabIndex = 500
        Me.VideoSourcePlayer1.Text = "VideoSourcePlayer1"
        Me.VideoSourcePlayer1.VideoSource = Nothing
        '
        'ComboBoxSources
        '
        Me.ComboBoxSources.FormattingEnabled = True
        Me.ComboBoxSources.Location = New System.Drawing.Point(0, 22)
        Me.ComboBoxSources.Name = "ComboBoxSources"
        Me.ComboBoxSources.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxSources.TabIndex = 502
        Me.ComboBoxSources.Text = "USB Video HDMI capture"
        Me.ComboBoxSources.Visible = False
        '
        'ComboBoxModes
        '
        Me.ComboBoxModes.FormattingEnabled = True
        Me.ComboBoxModes.Location = New System.Drawing.Point(201, 22)
        Me.ComboBoxModes.Name = "ComboBoxModes"
        Me.ComboBoxModes.Size = New System.Drawing.Size(93, 21)
        Me.ComboBoxModes.TabIndex = 503
        Me.ComboBoxModes.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(296, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(96, 20)
        Me.TextBox1.TabIndex = 505
        Me.TextBox1.Visible = False
        '
        'frmMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = My.MySettings.Default.Size
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBoxModes)
        Me.Controls.Add(Me.ComboBoxSources)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.VideoSourcePlayer1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "Monitor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ClientSize", My.MySettings.Default, "Size", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = My.MySettings.Default.Monitor
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(80, 100)
        Me.Name = "frmMonitor"
        Me.Text = "YAESU MONITOR SCOPE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents VideoSourcePlayer1 As AForge.Controls.VideoSourcePlayer
    Friend WithEvents ComboBoxSources As ComboBox
    Friend WithEvents ComboBoxModes As ComboBox
    Friend WithEvents TextBox1 As TextBox
End Class
