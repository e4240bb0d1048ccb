' Stand-in for the AForge.NET library (namespace AForge.Video) and a video-capture device,
' for running this program under Mono. What a video source offers to a player.

Namespace AForge.Video

    ''' <summary>Carries one captured frame. The frame belongs to the source and is disposed
    ''' after the handlers return; keep a copy (Clone) to hold on to it.</summary>
    Public Class NewFrameEventArgs
        Inherits EventArgs

        Private ReadOnly _frame As Bitmap

        Public Sub New(frame As Bitmap)
            _frame = frame
        End Sub

        Public ReadOnly Property Frame As Bitmap
            Get
                Return _frame
            End Get
        End Property
    End Class

    Public Delegate Sub NewFrameEventHandler(sender As Object, eventArgs As NewFrameEventArgs)

    ''' <summary>A source of frames, raised on its own thread.</summary>
    Public Interface IVideoSource
        Event NewFrame As NewFrameEventHandler
        ReadOnly Property IsRunning As Boolean
        Sub Start()
        Sub SignalToStop()
        Sub WaitForStop()
    End Interface

End Namespace
