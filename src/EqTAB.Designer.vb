<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EqTAB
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
        Me.components = New System.ComponentModel.Container()
        Me.TmrRedraw = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TmrRedraw
        '
        Me.TmrRedraw.Interval = 500
        '
        'EqTAB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.equalizzatore31
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(460, 260)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "EQtab", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = My.MySettings.Default.EQtab
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EqTAB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "EQ CHART"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TmrRedraw As Timer
End Class
