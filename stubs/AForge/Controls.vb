' Stand-in for the AForge.NET library (namespace AForge.Controls) and a video-capture device,
' for running this program under Mono. A control that shows the frames of a video source.

Imports AForge.Video

Namespace AForge.Controls

    ''' <summary>Raised on the capture thread for each frame before it is shown; a handler may draw on
    ''' the image or replace it.</summary>
    Public Delegate Sub NewFrameHandler(sender As Object, ByRef image As Bitmap)

    Public Class VideoSourcePlayer
        Inherits Control

        Public Event NewFrame As NewFrameHandler

        Private _source As IVideoSource
        Private _frame As Bitmap            ' latest frame shown; guarded by _frameLock
        Private ReadOnly _frameLock As New Object

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Black
            ForeColor = Color.White
        End Sub

        ''' <summary>The source shown. Setting it does not start or stop anything.</summary>
        Public Property VideoSource As IVideoSource
            Get
                Return _source
            End Get
            Set(value As IVideoSource)
                If value Is _source Then Return
                If _source IsNot Nothing Then RemoveHandler _source.NewFrame, AddressOf OnSourceFrame
                _source = value
                If _source IsNot Nothing Then AddHandler _source.NewFrame, AddressOf OnSourceFrame
                SetFrame(Nothing)
                Invalidate()
            End Set
        End Property

        Public Sub Start()
            If _source Is Nothing Then Return
            SetFrame(Nothing)
            _source.Start()
        End Sub

        Public Sub SignalToStop()
            If _source IsNot Nothing Then _source.SignalToStop()
        End Sub

        Public Sub WaitForStop()
            If _source IsNot Nothing Then _source.WaitForStop()
        End Sub

        ' Capture thread: copy the frame, let handlers draw on it, keep it, ask the UI thread to repaint.
        Private Sub OnSourceFrame(sender As Object, e As NewFrameEventArgs)
            If sender IsNot _source OrElse e.Frame Is Nothing Then Return
            Dim image = CType(e.Frame.Clone(), Bitmap)
            RaiseEvent NewFrame(Me, image)
            SetFrame(image)
            If IsHandleCreated AndAlso Not IsDisposed Then
                Try
                    BeginInvoke(New MethodInvoker(AddressOf Invalidate))
                Catch ex As InvalidOperationException   ' handle went away meanwhile (includes disposed)
                End Try
            End If
        End Sub

        Private Sub SetFrame(image As Bitmap)
            Dim old As Bitmap
            SyncLock _frameLock
                old = _frame
                _frame = image
            End SyncLock
            If old IsNot Nothing AndAlso old IsNot image Then old.Dispose()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            SyncLock _frameLock
                If _frame IsNot Nothing Then
                    g.DrawImage(_frame, ClientRectangle)
                Else
                    g.Clear(BackColor)
                    If _source Is Nothing Then
                        Using b As New SolidBrush(ForeColor)
                            g.DrawString("Not connected", Font, b, 5, 5)
                        End Using
                    End If
                End If
            End SyncLock
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If _source IsNot Nothing Then
                    RemoveHandler _source.NewFrame, AddressOf OnSourceFrame
                    _source.SignalToStop()
                    _source = Nothing
                End If
                SetFrame(Nothing)
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A WinForms PictureBox (with its ISupportInitialize) under the library's name.</summary>
    Public Class PictureBox
        Inherits System.Windows.Forms.PictureBox
    End Class

End Namespace
