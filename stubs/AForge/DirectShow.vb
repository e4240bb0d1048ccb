' Stand-in for the AForge.NET library (namespace AForge.Video.DirectShow) and a video-capture
' device, for running this program under Mono. There is no DirectShow here: the machine has
' one stand-in capture device that draws its own moving picture.

Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Threading
Imports AForge.Video

Namespace AForge.Video.DirectShow

    Public NotInheritable Class FilterCategory
        ''' <summary>The DirectShow category of video input devices.</summary>
        Public Shared ReadOnly VideoInputDevice As New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")

        Private Sub New()
        End Sub
    End Class

    ''' <summary>One device: a display name and the moniker that opens it.</summary>
    Public Class FilterInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String

        Public Sub New(name As String, monikerString As String)
            Me.Name = name
            Me.MonikerString = monikerString
        End Sub
    End Class

    ''' <summary>The devices of one category present on this machine.</summary>
    Public Class FilterInfoCollection
        Inherits ReadOnlyCollection(Of FilterInfo)

        Public Sub New(category As Guid)
            MyBase.New(StandInDevices.List(category))
        End Sub
    End Class

    ''' <summary>One mode a device can deliver.</summary>
    Public Class VideoCapabilities
        Public ReadOnly Property FrameSize As Size
        Public ReadOnly Property AverageFrameRate As Integer

        Friend Sub New(frameSize As Size, frameRate As Integer)
            Me.FrameSize = frameSize
            AverageFrameRate = frameRate
        End Sub
    End Class

    ''' <summary>The machine's capture hardware: one stand-in device.</summary>
    Friend Module StandInDevices
        Friend Const DeviceName As String = "Stand-in capture device"
        Friend Const DeviceMoniker As String = "@device:standin:video-capture-0"
        Friend Const FrameRate As Integer = 12

        Friend Function List(category As Guid) As IList(Of FilterInfo)
            Dim found As New List(Of FilterInfo)
            If category = FilterCategory.VideoInputDevice Then found.Add(New FilterInfo(DeviceName, DeviceMoniker))
            Return found
        End Function

        Friend Function Modes(moniker As String) As VideoCapabilities()
            If moniker <> DeviceMoniker Then Return Nothing
            Return {New VideoCapabilities(New Size(640, 480), FrameRate),
                    New VideoCapabilities(New Size(800, 600), FrameRate),
                    New VideoCapabilities(New Size(1024, 768), FrameRate)}
        End Function
    End Module

    ''' <summary>Opens a capture device by moniker and delivers its frames on a background thread.</summary>
    Public Class VideoCaptureDevice
        Implements IVideoSource

        Public Event NewFrame As NewFrameEventHandler Implements IVideoSource.NewFrame

        Private ReadOnly _capabilities As VideoCapabilities()
        Private ReadOnly _sync As New Object
        Private _worker As Thread
        Private _stop As ManualResetEvent
        Private _framesDone As Long

        Public Sub New(deviceMoniker As String)
            _capabilities = StandInDevices.Modes(deviceMoniker)
            If _capabilities Is Nothing Then
                Throw New ArgumentException("No video capture device has the moniker '" & deviceMoniker & "'.", NameOf(deviceMoniker))
            End If
        End Sub

        Public ReadOnly Property VideoCapabilities As VideoCapabilities()
            Get
                Return CType(_capabilities.Clone(), VideoCapabilities())
            End Get
        End Property

        ''' <summary>The frame size asked for; taken on the next Start. A size the device does
        ''' not offer falls back to its first mode.</summary>
        Public Property DesiredFrameSize As Size

        Public ReadOnly Property IsRunning As Boolean Implements IVideoSource.IsRunning
            Get
                Dim t = _worker
                Return t IsNot Nothing AndAlso t.IsAlive
            End Get
        End Property

        Public Sub Start() Implements IVideoSource.Start
            SyncLock _sync
                If IsRunning Then Return
                Dim mode = _capabilities(0)
                For Each c In _capabilities
                    If c.FrameSize = DesiredFrameSize Then mode = c
                Next
                Dim stopSignal As New ManualResetEvent(False)
                _stop = stopSignal
                _worker = New Thread(Sub() Capture(mode, stopSignal)) With {.IsBackground = True, .Name = "Stand-in video capture"}
                _worker.Start()
            End SyncLock
        End Sub

        Public Sub SignalToStop() Implements IVideoSource.SignalToStop
            SyncLock _sync
                If _stop IsNot Nothing Then _stop.Set()
            End SyncLock
        End Sub

        Public Sub WaitForStop() Implements IVideoSource.WaitForStop
            Dim t As Thread
            SyncLock _sync
                t = _worker
            End SyncLock
            If t Is Nothing OrElse t Is Thread.CurrentThread Then Return
            t.Join()
            SyncLock _sync
                If _worker Is t Then _worker = Nothing : _stop = Nothing
            End SyncLock
        End Sub

        Private Sub Capture(mode As VideoCapabilities, stopSignal As ManualResetEvent)
            Dim period = TimeSpan.FromMilliseconds(1000.0 / mode.AverageFrameRate)
            Dim clock = Diagnostics.Stopwatch.StartNew()
            Dim nextAt = TimeSpan.Zero
            Dim w = mode.FrameSize.Width, h = mode.FrameSize.Height
            Using font As New Font(FontFamily.GenericSansSerif, Math.Max(10, h \ 24), FontStyle.Bold, GraphicsUnit.Pixel)
                Do Until stopSignal.WaitOne(0)
                    Dim n = Interlocked.Increment(_framesDone)
                    Using frame As New Bitmap(w, h, PixelFormat.Format24bppRgb)
                        DrawPicture(frame, n, font)
                        Try
                            RaiseEvent NewFrame(Me, New NewFrameEventArgs(frame))
                        Catch ex As Exception
                            ' A failing receiver must not end the capture thread (and the process).
                            Diagnostics.Trace.WriteLine("Stand-in capture device: frame handler failed: " & ex.Message)
                        End Try
                    End Using
                    nextAt += period
                    Dim wait = nextAt - clock.Elapsed
                    If wait < TimeSpan.Zero Then nextAt = clock.Elapsed : wait = TimeSpan.Zero
                    If stopSignal.WaitOne(wait) Then Exit Do
                Loop
            End Using
        End Sub

        ''' <summary>A moving test picture: drifting colour bars, a sweeping trace, a bouncing
        ''' spot, and the frame number, size and time.</summary>
        Private Shared Sub DrawPicture(frame As Bitmap, n As Long, font As Font)
            Dim w = frame.Width, h = frame.Height
            Dim colours = {Color.White, Color.Yellow, Color.Cyan, Color.Lime, Color.Magenta, Color.Red, Color.Blue, Color.DimGray}
            Using g = Graphics.FromImage(frame)
                g.SmoothingMode = SmoothingMode.AntiAlias
                Using bg As New LinearGradientBrush(New Rectangle(0, 0, w, h), Color.FromArgb(0, 0, 60), Color.Black, LinearGradientMode.Vertical)
                    g.FillRectangle(bg, 0, 0, w, h)
                End Using
                ' A light band on top, where a receiver may write its own caption.
                Dim band = Math.Max(60, h \ 8)
                g.FillRectangle(Brushes.Gainsboro, 0, 0, w, band)
                ' Colour bars in the lower third, drifting right 4 pixels a frame.
                Dim barW = w \ colours.Length, shift = CInt((n * 4) Mod w)
                For i = 0 To colours.Length
                    Using b As New SolidBrush(colours(i Mod colours.Length))
                        g.FillRectangle(b, (i * barW + shift) Mod (w + barW) - barW, h * 2 \ 3, barW, h \ 3)
                    End Using
                Next
                ' A trace like a spectrum, its peak wandering with the frame number.
                Dim pts(w \ 4) As PointF
                Dim peak = w * (0.5 + 0.4 * Math.Sin(n / 20.0))
                For i = 0 To pts.Length - 1
                    Dim x = i * 4.0
                    Dim y = h * 0.6 - h * 0.35 * Math.Exp(-((x - peak) / (w / 20.0)) ^ 2) - h * 0.03 * Math.Sin(x / 9 + n)
                    pts(i) = New PointF(CSng(x), CSng(y))
                Next
                g.DrawLines(Pens.Lime, pts)
                ' A spot bouncing round the upper part.
                Dim r = h \ 16
                Dim bx = Bounce(n * 7, w - 2 * r), by = Bounce(n * 5, h * 2 \ 3 - band - 2 * r)
                g.FillEllipse(Brushes.Orange, bx, by + band, 2 * r, 2 * r)
                g.DrawString(DeviceName & vbCrLf & "Frame " & n & "   " & w & "x" & h & "   " & DateTime.Now.ToString("HH:mm:ss.f"),
                             font, Brushes.White, font.Size * 0.5F, band + font.Size * 0.5F)
            End Using
        End Sub

        Private Shared Function Bounce(t As Long, span As Integer) As Integer
            If span <= 0 Then Return 0
            Dim p = CInt(t Mod (2 * span))
            Return If(p < span, p, 2 * span - p)
        End Function
    End Class

    ''' <summary>The device chooser window. Nothing here chooses; it is an empty form.</summary>
    Public Class VideoCaptureDeviceForm
        Inherits Form

        Public Sub New()
            Text = "Video capture device"
        End Sub
    End Class

End Namespace
