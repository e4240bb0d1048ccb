' Shows a live DirectShow camera feed in a window that can stay on top of others. On load the form
' lists capture devices, restores the saved device and frame size from application settings, then
' starts the player. Picking a device builds a capture object and fills the mode list with its
' distinct frame sizes. Selection changes are written back to settings unless FrmCAT.isLoading is
' set. Stopping the feed means signalling the player, waiting for it, then detaching the source.
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Timers
Public Class frmMonitor

    Dim CAMERA As VideoCaptureDevice
    Dim Bmp As Bitmap

    ' list of video devices available
    Private videoDevices As FilterInfoCollection

    ' list of video devices' capabilities
    Private videoCapabilities As VideoCapabilities()


    ' current video device
    Private videoDevice As VideoCaptureDevice


    Private Sub FrmMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim device As New VideoCaptureDeviceForm
        Me.TopMost = True
        ' A window closed while minimized can come back off-screen; -32000 is the position Windows
        ' gives minimized windows, so both cases move the form to 200,200.
        If Me.WindowState = FormWindowState.Minimized Then
            MsgBox("Software window closed as minimized..." + vbCrLf + vbCrLf + "Restart location...")
            Me.Location = New Point(200, 200)
            Me.WindowState = FormWindowState.Normal
        End If
        If Me.Location.X = -32000 And Me.Location.Y = -32000 Then
            MsgBox("Soft Cat&Splitter was closed as minimized..." + vbCrLf + vbCrLf + "Restart location...", MsgBoxStyle.Information)
            Me.Location = New Point(200, 200)
            Me.WindowState = FormWindowState.Normal
            Me.Width = 640
            Me.Height = 480
        End If
        ' The title gets a suffix for Trial "0" or "1"; any other value leaves it unchanged.
        If FrmCAT.Trial = "0" Then
            Me.Text = Me.Text & " CAT & SPLITTER " & FrmCAT.Versione & " © Radio Author author@mail.example" & " <LIMITED DEMO TRIAL>"
        Else
            If FrmCAT.Trial = "1" Then
                Me.Text = Me.Text & " CAT & SPLITTER " & FrmCAT.Versione & " © Radio Author author@mail.example" & " <REGISTERED:  " & FrmCAT.NomeKey & ">"
            End If
        End If
        Dim toolTip1 As New ToolTip()
        toolTip1.SetToolTip(Me.CheckBox1, "Alway On Top!")
        ' Order matters: listing devices selects index 0, which creates videoDevice and fills the
        ' modes, and LoadSettings2 then reselects the saved indexes before CameraStart uses them.
        EnumerateVideoDevices()
        LoadSettings2()
        CameraStart()
        Application.DoEvents()
    End Sub


    ' Enumerate video devices
    Private Sub EnumerateVideoDevices()
        On Error GoTo esci

        ' enumerate video devices
        videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)

        ' With no devices a placeholder is still added, so setting index 0 below does not fail.
        If videoDevices.Count = 0 Then
            ComboBoxSources.Items.Add("No DirectShow devices found")
        Else
            For Each device As FilterInfo In videoDevices
                ComboBoxSources.Items.Add(device.Name)
            Next
        End If

        ComboBoxSources.SelectedIndex = 0
        Exit Sub
esci:
        If Err.Number = 424 Then Exit Sub
    End Sub


    ' Enumerate supported video modes
    Private Sub EnumerateVideoModes(device As VideoCaptureDevice)

        Cursor = Cursors.WaitCursor
        ComboBoxModes.Items.Clear()

        Try
            ' Reads the videoDevice field; the only caller passes that same object.
            videoCapabilities = videoDevice.VideoCapabilities

            ' add all device's video modes
            For Each capabilty As VideoCapabilities In videoCapabilities
                ' Several capabilities can share one frame size, so each size is listed once and
                ' an index in this list is not an index into videoCapabilities.
                If Not ComboBoxModes.Items.Contains(capabilty.FrameSize) Then
                    ComboBoxModes.Items.Add(capabilty.FrameSize)
                End If
            Next

            ' An empty capability list leaves a placeholder string, so index 0 stays valid and
            ' CameraStart skips setting the size.
            If videoCapabilities.Length = 0 Then
                ComboBoxModes.Items.Add("Not supported")
            End If

            ComboBoxModes.SelectedIndex = 0
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ' On "Video Source" combo box item selection changed
    Private Sub ComboBoxSources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSources.SelectedIndexChanged
        On Error Resume Next
        ' When no devices exist the selection is only the placeholder, so no capture object is
        ' created.
        If videoDevices.Count <> 0 Then
            ' create video device
            videoDevice = New VideoCaptureDevice(videoDevices(ComboBoxSources.SelectedIndex).MonikerString)

            ' enumerate supported modes
            EnumerateVideoModes(videoDevice)
        End If
        If FrmCAT.isLoading = True Then Exit Sub
        Me.SaveSettings2()
        Exit Sub
error_:
    End Sub

    Private Sub FrmMonitor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' The player must be stopped and detached before the form goes away so the capture stops
        ' with it.
        If Not (Me.VideoSourcePlayer1.VideoSource Is Nothing) Then
            Me.VideoSourcePlayer1.SignalToStop()
            Me.VideoSourcePlayer1.WaitForStop()
            Me.VideoSourcePlayer1.VideoSource = Nothing
        End If

        FrmCAT.Button175.ForeColor = Color.Black

        Exit Sub
error_:
        Exit Sub
    End Sub


    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        If Me.CheckBox1.Checked = False Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
        Exit Sub
error_:
    End Sub


    Private Sub CameraStart() ' To start the camera
        On Error Resume Next
        If Not videoDevice Is Nothing Then

            If Not (videoCapabilities Is Nothing) Then
                If videoCapabilities.Length <> 0 Then
                    ' check if it supports the requested video mode
                    videoDevice.DesiredFrameSize = ComboBoxModes.SelectedItem
                End If
            End If


            Me.VideoSourcePlayer1.VideoSource = videoDevice
            Me.VideoSourcePlayer1.Start()
            Application.DoEvents()
            Exit Sub
        End If
error_:
    End Sub

    Private Sub CameraStop() ' To stop the camera
        On Error Resume Next
        If Not (Me.VideoSourcePlayer1.VideoSource Is Nothing) Then
            Me.VideoSourcePlayer1.SignalToStop()
            Me.VideoSourcePlayer1.WaitForStop()
            Me.VideoSourcePlayer1.VideoSource = Nothing
        End If
        Application.DoEvents()
        Exit Sub
error_:
    End Sub

    Private Sub ComboBoxModes_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxModes.SelectedValueChanged
        If FrmCAT.isLoading = True Then Exit Sub
        Me.SaveSettings2()
    End Sub


    ''' <summary>
    ''' The frame is passed ByRef and drawn on before display, so every shown frame carries the text
    ''' at 10,10.
    ''' </summary>
    Private Sub VideoSourcePlayer1_NewFrame(sender As Object, ByRef image As Bitmap) Handles VideoSourcePlayer1.NewFrame
        On Error Resume Next
        Dim g As Graphics = Graphics.FromImage(image)
        Dim f As New Font("Arial", 16)
        g.DrawString("Augmented reality?", f, Brushes.Black, New Rectangle(10, 10, 200, 50))
        f.Dispose()
        g.Dispose()
        Application.DoEvents()
        Exit Sub
error_:
    End Sub

    Private Sub FrmMonitor_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        On Error Resume Next
        Dim X As Integer
        Dim Y As Integer
        ' Minimizing drops always-on-top and unchecks the box so it matches.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.CheckBox1.Checked = False
            Me.TopMost = False
        End If
        Y = Me.Height : X = Me.Width
        Y = Me.Height : X = Me.Width
        ' The player fills the form minus fixed margins, e.g. a 640x480 form gives a 622x438
        ' player.
        Me.VideoSourcePlayer1.Height = Y - 42
        Me.VideoSourcePlayer1.Width = X - 18
        Application.DoEvents()
        Exit Sub
error_:
    End Sub
    Public Sub LoadSettings2()
        On Error Resume Next
        Dim device As String = My.Settings.device
        Dim resolution As String = My.Settings.resolution
        Dim input As String = My.Settings.input

        If Not String.IsNullOrEmpty(device) Then
            ' Stored values are strings converted implicitly to indexes; setting the source index
            ' raises its change handler, which rebuilds the device and mode list before the
            ' resolution index is applied.
            ComboBoxSources.SelectedIndex = device
        End If

        If Not String.IsNullOrEmpty(resolution) Then
            ComboBoxModes.SelectedIndex = resolution
        End If

        If Not String.IsNullOrEmpty(input) Then
            TextBox1.Text = input
        End If
        Application.DoEvents()
        Exit Sub
error_:
        Exit Sub
    End Sub
    Public Sub SaveSettings2()
        ' Index 0 becomes an empty string, which the checks below do not write, so picking the
        ' first entry keeps whatever was stored before.
        Dim device As String = If(ComboBoxSources.SelectedIndex = 0, "", ComboBoxSources.SelectedIndex.ToString())
        Dim resolution As String = If(ComboBoxModes.SelectedIndex = 0, "", ComboBoxModes.SelectedIndex.ToString())
        Dim input As String = TextBox1.Text

        If Not String.IsNullOrEmpty(device) Then
            My.Settings.device = device
        End If

        If Not String.IsNullOrEmpty(resolution) Then
            My.Settings.resolution = resolution
        End If

        If Not String.IsNullOrEmpty(input) Then
            My.Settings.input = input
        End If

        ' Save writes all settings at once, including the text box value when it is not empty.
        My.Settings.Save()
        Application.DoEvents()
    End Sub
End Class
