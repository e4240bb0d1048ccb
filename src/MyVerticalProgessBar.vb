' Namespace condiviso tra file
''' <summary>
''' Vertical progress bar. The extra window style is applied when the handle is created.
''' </summary>
Public Class MyVerticalProgessBar
    Inherits System.Windows.Forms.ProgressBar
    'Inherit from the ProgessBar class

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            'get current createparams
            cp.Style = cp.Style Or &H4
            'add PBS_VERTICAL to the style
            Return cp
        End Get
    End Property

End Class
