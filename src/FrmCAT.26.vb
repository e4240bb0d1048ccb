' Turns clicks on the radio form into CAT command strings sent through SafeWrite, chosen by the
' model text in IDrtx and by the foreground colors of Button32, Button33, Button1 and Button171,
' and it also drives a webcam view through AForge DirectShow. Video setup runs as a chain:
' EnumerateVideoDevices fills the source list, selecting a source builds videoDevice and calls
' EnumerateVideoModes, and CameraStart later applies the chosen frame size before starting
' VideoSourcePlayer1. Most handlers use On Error Resume Next, so a failing statement is skipped
' and the rest still runs. The source, mode and TextBox1 handlers save settings through
' SaveSettings2 unless isLoading is set.
Imports System.Threading
Imports NAudio
Imports NAudio.Wave
Imports AForge.Video
Imports AForge.Video.DirectShow


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DirectShow input devices found by EnumerateVideoDevices, in the same order as the
    ''' ComboBoxSources entries, so a combo index selects the matching device.
    ''' </summary>
    Dim videoDevices As FilterInfoCollection
    ''' <summary>
    ''' Capabilities from the last mode enumeration; Nothing until then, which CameraStart checks
    ''' before reading a frame size.
    ''' </summary>
    Dim videoCapabilities As VideoCapabilities()

    ''' <summary>
    ''' Position in the five-step cycle of MonitorSPEED, kept across calls and shared by all three
    ''' prefix branches, so changing prefix continues from the current step.
    ''' </summary>
    Dim IDspeed As Integer


    ''' <summary>
    ''' Each call sends one command and moves IDspeed one step, 0 to 1 to 2 to 3 to 4 and back to 0.
    ''' The fifth character of the sent string equals the new step: from 2 the code sends SS0030000;
    ''' or SS1030000; and stores 3. A value outside 0 to 4 is reset to 0 with nothing sent.
    ''' </summary>
    Public Sub MonitorSPEED()
        On Error Resume Next
        ' A red Button32 selects the SS0 prefix. Otherwise the SS1 prefix is used when the model
        ' ID starts with FTDX101; other models take SS0, as in the span list.
        If Button32.ForeColor = Color.Red Then
            If IDspeed = 0 Then
                SafeWrite("SS0010000;")
                IDspeed = 1
            Else
                If IDspeed = 1 Then
                    SafeWrite("SS0020000;")
                    IDspeed = 2
                Else
                    If IDspeed = 2 Then
                        SafeWrite("SS0030000;")
                        IDspeed = 3
                    Else
                        If IDspeed = 3 Then
                            SafeWrite("SS0040000;")
                            IDspeed = 4
                        Else
                            If IDspeed = 4 Then
                                SafeWrite("SS0000000;")
                                IDspeed = 0
                            Else
                                IDspeed = 0
                            End If
                        End If
                    End If
                End If
            End If
            '----------------------------
        Else
            If Mid(IDrtx, 1, 7) = "FTDX101" Then
                If IDspeed = 0 Then
                    SafeWrite("SS1010000;")
                    IDspeed = 1
                Else
                    If IDspeed = 1 Then
                        SafeWrite("SS1020000;")
                        IDspeed = 2
                    Else
                        If IDspeed = 2 Then
                            SafeWrite("SS1030000;")
                            IDspeed = 3
                        Else
                            If IDspeed = 3 Then
                                SafeWrite("SS1040000;")
                                IDspeed = 4
                            Else
                                If IDspeed = 4 Then
                                    SafeWrite("SS1000000;")
                                    IDspeed = 0
                                Else
                                    IDspeed = 0
                                End If
                            End If
                        End If
                    End If
                End If
                '-----------------------
            Else
                ' This branch is reached only when the model is not an FTDX101, so the SS0 prefix
                ' is used.
                If Button33.ForeColor = Color.Red Or Mid(IDrtx, 1, 7) <> "FTDX101" Then
                    If IDspeed = 0 Then
                        SafeWrite("SS0010000;")
                        IDspeed = 1
                    Else
                        If IDspeed = 1 Then
                            SafeWrite("SS0020000;")
                            IDspeed = 2
                        Else
                            If IDspeed = 2 Then
                                SafeWrite("SS0030000;")
                                IDspeed = 3
                            Else
                                If IDspeed = 3 Then
                                    SafeWrite("SS0040000;")
                                    IDspeed = 4
                                Else
                                    If IDspeed = 4 Then
                                        SafeWrite("SS0000000;")
                                        IDspeed = 0
                                    Else
                                        IDspeed = 0
                                    End If
                                End If
                            End If
                        End If
                    End If
                Else
                    'nulla
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delegates to MonitorDNFClick, so callers outside the form can trigger the same action as the
    ''' click.
    ''' </summary>
    Public Sub MonitorDNF()
        MonitorDNFClick()
    End Sub

    ''' <summary>
    ''' Returns at once, so the handler adds nothing to the control's own painting.
    ''' </summary>
    Private Sub PictureBox3_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox3.Paint
        On Error Resume Next
        Exit Sub
    End Sub

    Private Sub PictureBox5_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox5.Paint
        On Error Resume Next
        Exit Sub
    End Sub

    Private Sub PictureBox4_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox4.Paint
        On Error Resume Next
        Exit Sub
    End Sub

    ''' <summary>
    ''' The first character of the selected text, a digit d, becomes the sixth character of the
    ''' command, so "3" sends SS0530000; or SS1530000;. Text that is empty or starts with a
    ''' non-digit sends nothing. The three checks are independent, and the list is hidden again
    ''' after the choice.
    ''' </summary>
    Private Sub CmbSPAN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSPAN.SelectedIndexChanged
        On Error Resume Next
        If Button32.ForeColor = Color.Red Then
            Select Case Mid(CmbSPAN.Text, 1, 1)
                Case Is = "0" : SafeWrite("SS0500000;")
                Case Is = "1" : SafeWrite("SS0510000;")
                Case Is = "2" : SafeWrite("SS0520000;")
                Case Is = "3" : SafeWrite("SS0530000;")
                Case Is = "4" : SafeWrite("SS0540000;")
                Case Is = "5" : SafeWrite("SS0550000;")
                Case Is = "6" : SafeWrite("SS0560000;")
                Case Is = "7" : SafeWrite("SS0570000;")
                Case Is = "8" : SafeWrite("SS0580000;")
                Case Is = "9" : SafeWrite("SS0590000;")
            End Select
            '-----------------------------------------        
        End If

        ' With Button33 red, FTDX101 models take the SS1 prefix here and other models take SS0 in
        ' the next block.
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) = "FTDX101" Then
            Select Case Mid(CmbSPAN.Text, 1, 1)
                Case Is = "0" : SafeWrite("SS1500000;")
                Case Is = "1" : SafeWrite("SS1510000;")
                Case Is = "2" : SafeWrite("SS1520000;")
                Case Is = "3" : SafeWrite("SS1530000;")
                Case Is = "4" : SafeWrite("SS1540000;")
                Case Is = "5" : SafeWrite("SS1550000;")
                Case Is = "6" : SafeWrite("SS1560000;")
                Case Is = "7" : SafeWrite("SS1570000;")
                Case Is = "8" : SafeWrite("SS1580000;")
                Case Is = "9" : SafeWrite("SS1590000;")
            End Select
            '-----------------------------------------

        End If

        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) <> "FTDX101" Then
            Select Case Mid(CmbSPAN.Text, 1, 1)
                Case Is = "0" : SafeWrite("SS0500000;")
                Case Is = "1" : SafeWrite("SS0510000;")
                Case Is = "2" : SafeWrite("SS0520000;")
                Case Is = "3" : SafeWrite("SS0530000;")
                Case Is = "4" : SafeWrite("SS0540000;")
                Case Is = "5" : SafeWrite("SS0550000;")
                Case Is = "6" : SafeWrite("SS0560000;")
                Case Is = "7" : SafeWrite("SS0570000;")
                Case Is = "8" : SafeWrite("SS0580000;")
                Case Is = "9" : SafeWrite("SS0590000;")
            End Select
        End If
        CmbSPAN.Visible = False

    End Sub

    ''' <summary>
    ''' Same digit-to-command mapping as CmbSPAN, always with the SS0 prefix and without checking
    ''' buttons or model.
    ''' </summary>
    Private Sub CmbSPAN2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSPAN2.SelectedIndexChanged

        On Error Resume Next

        Select Case Mid(CmbSPAN2.Text, 1, 1)
            Case Is = "0" : SafeWrite("SS0500000;")
            Case Is = "1" : SafeWrite("SS0510000;")
            Case Is = "2" : SafeWrite("SS0520000;")
            Case Is = "3" : SafeWrite("SS0530000;")
            Case Is = "4" : SafeWrite("SS0540000;")
            Case Is = "5" : SafeWrite("SS0550000;")
            Case Is = "6" : SafeWrite("SS0560000;")
            Case Is = "7" : SafeWrite("SS0570000;")
            Case Is = "8" : SafeWrite("SS0580000;")
            Case Is = "9" : SafeWrite("SS0590000;")
        End Select
        CmbSPAN2.Visible = False
    End Sub

    ''' <summary>
    ''' Models whose ID starts with FT991 or FT710, and the exact ID FTX1, get no action here; every
    ''' other model goes to BottoneHOLD.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        If IDrtx.StartsWith("FT991") = True Or IDrtx = "FTX1" Then

        Else
            If IDrtx.StartsWith("FT710") Then
            Else
                BottoneHOLD()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses with a message when the CAT port is closed or Button13 reads OFF. Only FTDX10 and
    ''' models starting with FTDX101 get commands; all others are ignored silently.
    ''' </summary>
    Public Sub BottoneHOLD()
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Hold)")
            Exit Sub
        End If
        If IDrtx = "FTDX10" Or Mid(IDrtx, 1, 7) = "FTDX101" Then
            ' The current color of Button1 picks the value sent, and this method does not change
            ' that color; SS08; follows in both cases.
            If Button1.ForeColor = Color.Black Then
                SafeWrite("SS0810000;")
                SafeWrite("SS08;")
            Else
                SafeWrite("SS0800000;")
                SafeWrite("SS08;")
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Exits silently when the CAT link is down, then saves through BottoneRossoSave for every
    ''' model before warning non-FTDX101 users.
    ''' </summary>
    Private Sub ChkAutostart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAutostart.CheckedChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        BottoneRossoSave()
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            MsgBox("TEMPERATURE COMMAND AVAILABLE ONLY FOR FTDX101D and FTDX101MP!")
        End If
    End Sub


    ''' <summary>
    ''' Forwards clicks on the video picture to ClickMonitorMouse.
    ''' </summary>
    Private Sub VideoSourcePlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoSourcePlayer1.Click
        ClickMonitorMouse()
    End Sub


    ''' <summary>
    ''' Clears TopMost and unticks ChkOnTop before AccendiMonitor runs, then stores the current
    ''' settings.
    ''' </summary>
    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click

        On Error Resume Next

        If ChkOnTop.Checked = True Then
            Me.TopMost = False
            ChkOnTop.Checked = False
        End If
        AccendiMonitor()
        SaveSettings2()

    End Sub

    '''********  AForge
    Private Sub CameraStart()
        On Error Resume Next
        ' The frame size is applied only when capabilities exist and are non-empty; this keeps the
        ' "Not supported" placeholder, added only for an empty list, from being cast to a Size.
        If (videoDevice IsNot Nothing) Then
            If videoCapabilities Is Nothing Then

            Else

                If (videoCapabilities.Length() <> 0) Then
                    videoDevice.DesiredFrameSize = CType(ComboBoxModes.SelectedItem, System.Drawing.Size)

                End If

            End If
            VideoSourcePlayer1.VideoSource = videoDevice
            VideoSourcePlayer1.Start()

        End If

    End Sub

    ''' <summary>
    ''' SignalToStop asks the capture to end and WaitForStop blocks until it has, so the source is
    ''' detached only after frames stop arriving.
    ''' </summary>
    Private Sub CameraStop()

        On Error Resume Next

        If (VideoSourcePlayer1.VideoSource IsNot Nothing) Then
            VideoSourcePlayer1.SignalToStop()
            VideoSourcePlayer1.WaitForStop()
            VideoSourcePlayer1.VideoSource = Nothing

        End If
    End Sub
    '''************************************************************************
    Private Sub EnumerateVideoDevices()
        ' Building the collection queries DirectShow for video input devices; an empty result adds
        ' a placeholder entry instead of names.
        On Error Resume Next
        videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)

        If (videoDevices.Count <> 0) Then
            For Each device As FilterInfo In videoDevices

                ComboBoxSources.Items.Add(device.Name)
            Next
        Else
            ComboBoxSources.Items.Add("No DirectShow devices found")
        End If
        ' Moving the selection to 0 raises ComboBoxSources_SelectedIndexChanged, which creates the
        ' device and lists its modes.
        ComboBoxSources.SelectedIndex = 0

    End Sub
    '''***************************************************************
    Private Sub EnumerateVideoModes(ByVal device As VideoCaptureDevice)
        ' Capabilities are read from the videoDevice field, which
        ' ComboBoxSources_SelectedIndexChanged assigns just before calling here.
        Me.Cursor = Cursors.WaitCursor

        ComboBoxModes.Items.Clear()

        Try
            videoCapabilities = videoDevice.VideoCapabilities

            For Each capabilty As VideoCapabilities In videoCapabilities
                ' Several capabilities can share a frame size, so each size is added once.
                If Not ComboBoxModes.Items.Contains(capabilty.FrameSize) Then
                    ComboBoxModes.Items.Add(capabilty.FrameSize)
                End If
            Next

            If videoCapabilities.Length() = 0 Then
                ComboBoxModes.Items.Add("Not supported")
            End If

            ' Selects the first mode, or the placeholder when no capability exists. The Finally
            ' block restores the cursor even when reading capabilities throws, and the exception
            ' then reaches the caller.
            ComboBoxModes.SelectedIndex = 0
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ComboBoxSources_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSources.SelectedIndexChanged
        On Error Resume Next

        ' The count check keeps the placeholder entry from being used as a device index.
        If (videoDevices.Count <> 0) Then

            videoDevice = New VideoCaptureDevice(videoDevices(ComboBoxSources.SelectedIndex).MonikerString)
            EnumerateVideoModes(videoDevice)
        End If
        ' During loading the device and modes are still built, but saving is skipped so restored
        ' values are not written back while they are being set.
        If isLoading = True Then

            Exit Sub
        End If
        SaveSettings2()
    End Sub


    Private Sub ComboBoxModes_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxModes.SelectedValueChanged
        If isLoading = True Then
            Exit Sub
        End If
        SaveSettings2()
    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If isLoading = True Then
            Exit Sub
        End If
        SaveSettings2()
    End Sub

    '''******* Aforge END

    Private Sub VideoSourcePlayer1_Paint(sender As Object, e As PaintEventArgs) Handles VideoSourcePlayer1.Paint
        On Error Resume Next
        Exit Sub
    End Sub

    ''' <summary>
    ''' Closes COM4 if it is open, reopens it with DTR and RTS off, then pulses DTR low, high and
    ''' low with a CatGapMs pause after each step. The pauses block the form's thread for three
    ''' gaps, and any port error is shown in a message box.
    ''' </summary>
    Private Sub Button174_Click(sender As Object, e As EventArgs) Handles Button174.Click

        Try
            If SerialPort4.IsOpen = True Then
                SerialPort4.Close()
            End If
            With SerialPort4
                .PortName = "COM4"
                .DtrEnable = False
                .RtsEnable = False
                .Open()
                .DtrEnable = False
                System.Threading.Thread.Sleep(CatGapMs)
                .DtrEnable = True
                System.Threading.Thread.Sleep(CatGapMs)
                .DtrEnable = False
                System.Threading.Thread.Sleep(CatGapMs)


            End With
        Catch ex As Exception
            MsgBox("COM ERROR: " & ex.Message)
        End Try

    End Sub

    Private Sub ChkSplit_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSplit.CheckedChanged
        Dim CTheCombo As Integer
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        ' FT991 models get MD0; alone; other models get MD0; and MD1;.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite("MD0;")
        Else

            SafeWrite("MD0;MD1;")
        End If
        ' Only a green Button171 goes on to the split: AB; is sent, then VFO B is set to the TX A
        ' frequency plus an offset picked by the button text.
        If Button171.ForeColor <> Color.Green Then Exit Sub
        SafeWrite("AB;")
        Select Case Button171.Text
            Case Is = "SPLIT+5"
                ' The string literals convert implicitly to the Integer offset. Text matching no
                ' case, or SPLIT+2 in a mode other than CW or RTTY, leaves the offset at 0, so B
                ' gets the TX A frequency unchanged.
                CTheCombo = "10000"
            Case Is = "SPLIT+2"
                '''CW
                If ModeX = "CW-U" Or ModeX = "CW-L" Then
                    CTheCombo = "1000"
                End If
                '''RTTY
                If ModeX = "RTTY-U" Or ModeX = "RTTY-L" Then
                    CTheCombo = "4000"
                End If
            Case Is = "SPLIT+1"
                CTheCombo = "2000"

            Case Is = "SPLIT+10"
                CTheCombo = "5000"
            Case Is = "SPLIT+4"
                CTheCombo = "2000"

        End Select
        Dim TheFrequency As String
        ' Example with SPLIT+1 and FrequenzaTXA 14025000: the offset 2000 gives 14027000, eight
        ' characters, so the loop runs once and the command sent is FB014027000;.
        TheFrequency = Val(Val(FrequenzaTXA) + CTheCombo)
        If Len(TheFrequency) < 10 Then
            Dim x1 As Integer = 0
            For x1 = 1 To 9 - Len(TheFrequency)
                TheFrequency = "0" + TheFrequency
            Next x1
        End If


        SafeWrite("FB" + TheFrequency + ";")

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the radio being cleared as well as the one being set, so the
    ''' Checked test limits the RRF call to the new choice; the panel closes either way.
    ''' </summary>
    Private Sub RF300_CheckedChanged(sender As Object, e As EventArgs) Handles RF300.CheckedChanged
        On Error Resume Next
        If RF300.Checked = True Then
            RRF300A()
        End If

        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF600_CheckedChanged(sender As Object, e As EventArgs) Handles RF600.CheckedChanged
        On Error Resume Next
        If RF600.Checked = True Then
            RRF600A()
        End If

        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF1200_CheckedChanged(sender As Object, e As EventArgs) Handles RF1200.CheckedChanged
        On Error Resume Next
        If RF1200.Checked = True Then
            RRF1200A()
        End If

        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF3000_CheckedChanged(sender As Object, e As EventArgs) Handles RF3000.CheckedChanged
        On Error Resume Next
        If RF3000.Checked = True Then
            RRF3000A()
        End If

        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF12000_CheckedChanged(sender As Object, e As EventArgs) Handles RF12000.CheckedChanged
        On Error Resume Next
        If RF12000.Checked = True Then
            RRF12000A()
        End If

        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    ''' <summary>
    ''' Sends SH0; without touching the RF radio buttons, then closes the panel.
    ''' </summary>
    Private Sub Button176_Click(sender As Object, e As EventArgs) Handles Button176.Click
        On Error Resume Next
        SafeWrite("SH0;") 'resettiamo rf
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    ''' <summary>
    ''' Clicking the option that is already checked raises no CheckedChanged, so this click handler
    ''' is what closes the panel in that case.
    ''' </summary>
    Private Sub RF300_Click(sender As Object, e As EventArgs) Handles RF300.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF600_Click(sender As Object, e As EventArgs) Handles RF600.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF1200_Click(sender As Object, e As EventArgs) Handles RF1200.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF3000_Click(sender As Object, e As EventArgs) Handles RF3000.Click
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF12000_Click(sender As Object, e As EventArgs) Handles RF12000.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub
End Class
