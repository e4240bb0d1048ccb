<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTune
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
        Me.BtnTune = New System.Windows.Forms.Button()
        Me.LblMode = New System.Windows.Forms.Label()
        Me.LblPower = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnTune
        '
        Me.BtnTune.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTune.Location = New System.Drawing.Point(2, 1)
        Me.BtnTune.Name = "BtnTune"
        Me.BtnTune.Size = New System.Drawing.Size(107, 44)
        Me.BtnTune.TabIndex = 0
        Me.BtnTune.Text = "TUNE ON"
        Me.BtnTune.UseVisualStyleBackColor = True
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.Location = New System.Drawing.Point(3, 47)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(39, 13)
        Me.LblMode.TabIndex = 1
        Me.LblMode.Text = "MODE"
        '
        'LblPower
        '
        Me.LblPower.AutoSize = True
        Me.LblPower.Location = New System.Drawing.Point(59, 47)
        Me.LblPower.Name = "LblPower"
        Me.LblPower.Size = New System.Drawing.Size(48, 13)
        Me.LblPower.TabIndex = 2
        Me.LblPower.Text = "POWER"
        '
        'FrmTune
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(109, 46)
        Me.Controls.Add(Me.LblPower)
        Me.Controls.Add(Me.LblMode)
        Me.Controls.Add(Me.BtnTune)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTune"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "TUNE BUTTON"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnTune As Button
    Friend WithEvents LblMode As Label
    Friend WithEvents LblPower As Label
End Class
