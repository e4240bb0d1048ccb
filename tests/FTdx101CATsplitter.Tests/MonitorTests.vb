Imports System.Drawing
Imports System.Reflection

' The radio's screen from a video-capture device (the stand-in device of stubs/AForge) in the MON tab
' and in frmMonitor, and clicks on its hot-spots sending CAT commands.
<Collection("Program")>
Public Class MonitorTests

    ' Starts the program on the stand-in radio, in the MON tab.
    Private Shared Sub StartOnRadio()
        ' The program is started but not connected. The first test relies on this to see START
        ' refused before Connect.
        Devices.StartRadio()
        Program.Start("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "BAUD1=38400" & vbCrLf)
        UI(Sub() Form.TabControl1.SelectedTab = Form.TabPage10)
    End Sub

    ' What the player shows now.
    Private Shared Function Shot(player As Control) As Bitmap
        ' DrawToBitmap runs inside UI, on the form's thread, and copies the control as it is
        ' currently drawn.
        Return UI(Function()
                      Dim b As New Bitmap(player.Width, player.Height)
                      player.DrawToBitmap(b, New Rectangle(Point.Empty, player.Size))
                      Return b
                  End Function)
    End Function

    ' Pixels darker than the light caption band of the stand-in picture, in the band's left part.
    Private Shared Function DarkInBand(b As Bitmap) As Integer
        Dim n = 0
        ' Scans from row and column 2 to a tenth of the height and a third of the width. On a
        ' 640x480 shot that is rows 2–48 and columns 2–213, and a pixel counts as dark below
        ' brightness 0.3.
        For y = 2 To b.Height \ 10
            For x = 2 To b.Width \ 3
                If b.GetPixel(x, y).GetBrightness() < 0.3 Then n += 1
            Next
        Next
        Return n
    End Function

    Private Shared Function Differs(a As Bitmap, b As Bitmap) As Boolean
        ' Samples every fourth pixel in each direction and stops at the first one that differs.
        ' Both shots come from the same player, so they have the same size.
        For y = 0 To a.Height - 1 Step 4
            For x = 0 To a.Width - 1 Step 4
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub StartShowsTheDeviceAndAHotSpotClickSendsItsCommand()
        StartOnRadio()
        ' Before Connect, START is refused with a message and the button keeps its text.
        UI(Sub() Form.ButtonStart.PerformClick())
        Assert.True(Seen("PLEASE OPEN CAT RADIO COM (Ref:Monitor ON)"))
        Assert.Equal("START", UI(Function() Form.ButtonStart.Text))
        Program.Connect()
        Assert.Equal("FTDX101D", UI(Function() Form.IDrtx))
        Assert.Equal("Stand-in capture device", UI(Function() Form.ComboBoxSources.Text))
        UI(Sub() Form.ButtonStart.PerformClick())
        Assert.Equal("STOP", UI(Function() Form.ButtonStart.Text))
        Dim player = Form.VideoSourcePlayer1
        ' The pauses give the device time to deliver frames. Two shots 500 ms apart must differ
        ' for the picture to count as moving.
        Pause(1000)
        Dim first = Shot(player)
        Pause(500)
        Assert.True(Differs(first, Shot(player)), "the picture moves")
        Assert.Equal(0, DarkInBand(first))     ' no text overlay here (frmMonitor has one)

        ' ATT hot-spot of the FTDX101 screen (51,107 48x26): the command for the step after the one shown.
        Dim steps = {"ATT A", "-6db A", "-12db A", "-18db A"}
        ' RA0 holds the current step from 0 to 3, which indexes steps. Button73 must show that
        ' step before the click.
        Dim att = CInt(Devices.RadioState("RA0"))
        WaitFor(Function() UI(Function() Form.Button73.Text) = steps(att))
        UI(Sub()
               ' OnClick gets EventArgs.Empty with no coordinates, so the cursor is placed on the
               ' spot first. Point (70,118) lies inside x 51–99 and y 107–133.
               Cursor.Position = player.PointToScreen(New Point(70, 118))
               GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(player, {EventArgs.Empty})
           End Sub)
        ' The step wraps: from -18db (3), (3+1) Mod 4 gives 0.
        WaitFor(Function() Devices.RadioState("RA0") = CStr((att + 1) Mod 4), 5)

        UI(Sub() Form.ButtonStart.PerformClick())
        Assert.Equal("START", UI(Function() Form.ButtonStart.Text))
    End Sub

    <Fact>
    Public Sub ExtOpensFrmMonitorWithTheChosenModeAndItsOverlay()
        StartOnRadio()
        Program.Connect()
        UI(Sub()
               ' The asserts on MySettings below show that both choices reach the settings before
               ' frmMonitor opens. Mode index 1 then appears there as 800x600.
               Form.ComboBoxModes.SelectedIndex = 1
               Form.TextBox1.Text = "HDMI 2"
           End Sub)
        Assert.Equal("1", Global.FTdx101CATsplitter.My.MySettings.Default.resolution)
        Assert.Equal("HDMI 2", Global.FTdx101CATsplitter.My.MySettings.Default.input)
        UI(Sub() Form.Button175.PerformClick())
        Dim mon As frmMonitor = Nothing
        WaitFor(Function() UI(Function()
                                  mon = TryCast(Application.OpenForms("frmMonitor"), frmMonitor)
                                  Return mon IsNot Nothing AndAlso mon.Visible
                              End Function), 10)
        Assert.Equal(New Size(800, 600), UI(Function() CType(mon.ComboBoxModes.SelectedItem, Size)))
        Assert.Equal("HDMI 2", UI(Function() mon.TextBox1.Text))
        Pause(1000)
        Dim first = Shot(mon.VideoSourcePlayer1)
        Pause(500)
        Assert.True(Differs(first, Shot(mon.VideoSourcePlayer1)), "the picture moves")
        ' The same band test that gave 0 dark pixels in the MON tab must find more than 50 here.
        Assert.True(DarkInBand(first) > 50, "the text overlay is drawn")

        ' A second press of Button175 hides the frmMonitor that the first press opened.
        UI(Sub() Form.Button175.PerformClick())
        WaitFor(Function() UI(Function() Not mon.Visible), 10)
    End Sub
End Class
