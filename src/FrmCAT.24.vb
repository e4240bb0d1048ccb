' Drives the live picture of the radio's screen: it starts and stops the capture shown in
' VideoSourcePlayer1, toggles the separate frmMonitor window, and turns mouse clicks on the
' picture into CAT commands. AccendiMonitor and Button175_Click both need the CAT serial port open
' and Button13 not reading "OFF", and both reset ButtonStart and the control z-order when they
' stop a view. Starting the embedded view calls RiconosciMonitorRadio, which fills pBoxInfo with
' named hit rectangles for the model in IDrtx. ClickMonitorMouse later searches that list for the
' rectangle under the cursor and acts on its name, sending commands through SafeWrite.
Imports System.IO.Ports
Imports System.Threading
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports NAudio.CoreAudioApi
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports FTdx101CATsplitter.FrmCAT
Imports System.Net.WebRequestMethods
Imports NAudio.Wave
Imports System.Net.Http


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Capture device for the embedded view. Here it is only tested for Nothing; when it is
    ''' Nothing, AccendiMonitor's start path does nothing.
    ''' </summary>
    Private videoDevice As VideoCaptureDevice
    ''' <summary>
    ''' Text placed between "MS" and a single digit when the METER2 area is clicked, so the command
    ''' is built as "MS" &amp; MeterSW1 &amp; digit &amp; ";".
    ''' </summary>
    Public MeterSW1 As String

    ''' <summary>
    ''' Toggle for the embedded monitor. The checks run in a fixed order: an open frmMonitor is
    ''' closed first, a running embedded view is stopped next, and only if neither applies does a
    ''' new view start.
    ''' </summary>
    Private Sub AccendiMonitor()
        ' Any runtime error skips to the next statement, so a failed step does not stop the UI
        ' reset that follows it.
        On Error Resume Next
        ' Both conditions are evaluated because Or does not short-circuit; either one alone blocks
        ' the monitor.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor ON)")  'Errore
            Exit Sub
        End If
        ' When the separate window is open, this call closes it and stops both players instead of
        ' starting a new embedded view.
        If frmMonitor.Visible Then
            ' Each player is checked on its own, so CameraStop can run twice when both have a
            ' video source.
            If Not frmMonitor.VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            If Not VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            frmMonitor.Close()
            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black
            ' Restores the normal view by raising PictureBox2 and its labels above the video
            ' player and sending the span combo boxes behind.
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            ' Processes pending window messages so the z-order change is painted before the method
            ' returns.
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If
        ' ButtonStart's caption holds the running state: "STOP" means the embedded view is live.
        If ButtonStart.Text = "STOP" Then
            If Not VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            ButtonStart.ForeColor = Color.Black
            ButtonStart.Text = "START"
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If
        ' The hit rectangles are registered before CameraStart, so clicks can be mapped as soon as
        ' frames appear.
        If Not videoDevice Is Nothing Then
            VideoSourcePlayer1.BringToFront()
            RiconosciMonitorRadio()
            CameraStart()
            ButtonStart.Text = "STOP"
            ButtonStart.ForeColor = Color.Red
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Adds hit rectangles for the model in IDrtx to pBoxInfo. Coordinates are in
    ''' VideoSourcePlayer1 client space, which is where ClickMonitorMouse tests them. Entries are
    ''' appended and the list is not cleared here. Any other model adds nothing.
    ''' </summary>
    Public Sub RiconosciMonitorRadio()
        On Error Resume Next
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                ' Bottom row of eight 58x20 areas on the FTDX101 screen. For example,
                ' Rectangle(65, 262, 58, 20) covers x 65 to 122 and y 262 to 281.
                pBoxInfo.Add(New ClickInfo(New Rectangle(3, 262, 58, 20), "WF"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(65, 262, 58, 20), "SPAN"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(126, 262, 58, 20), "3DSS"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(187, 262, 58, 20), "MONO"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(249, 262, 58, 20), "MULTI"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(310, 262, 58, 20), "EXPAND"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(371, 262, 58, 20), "HOLD"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(432, 262, 58, 20), "MENU"))

                ' Two rows of receiver controls: main-band areas from x=1 and sub-band areas from
                ' x=253. The two mode areas sit just above them, at y=82.
                pBoxInfo.Add(New ClickInfo(New Rectangle(1, 107, 48, 26), "ANT"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(51, 107, 48, 26), "ATT"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(101, 107, 48, 26), "IPO"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(151, 107, 48, 26), "RFIL"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(201, 107, 48, 26), "AGC"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(253, 107, 48, 26), "ANTsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(303, 107, 48, 26), "ATTsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(353, 107, 48, 26), "IPOsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(403, 107, 48, 26), "RFILsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(453, 107, 48, 26), "AGCsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 82, 40, 25), "MonitorModeMain"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(250, 82, 40, 25), "MonitorModeSub"))

                ' The meter areas are the top-left 170x72 blocks of each half of the screen.
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 0, 170, 72), "METER1"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(250, 0, 170, 72), "METER2"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(381, 134, 37, 11), "SPEED"))

            ' FTDX10 and FT710 share one layout. Only the third area of the second row differs,
            ' and "SPEED", "SPEED1" and "SPEED2" all go to the same handler.
            Case "FTDX10", "FT710"
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 247, 80, 35), "WF"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(83, 247, 80, 35), "3DSS"))

                pBoxInfo.Add(New ClickInfo(New Rectangle(332, 247, 80, 35), "SPAN"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(416, 247, 80, 35), "SPEED"))

                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 65, 65, 40), "ATT"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(68, 65, 65, 40), "IPO"))
                ' The FT710 gets a "DNF" area at x=146 where the FTDX10 has "RFIL" at x=135.
                If IDrtx <> "FT710" Then
                    pBoxInfo.Add(New ClickInfo(New Rectangle(135, 65, 65, 40), "RFIL"))
                Else
                    pBoxInfo.Add(New ClickInfo(New Rectangle(146, 65, 65, 40), "DNF"))
                End If
                pBoxInfo.Add(New ClickInfo(New Rectangle(204, 65, 65, 40), "AGC"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(178, 0, 61, 45), "MonitorModeMain"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 3, 173, 55), "METER1"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(365, 105, 45, 15), "SPEED1"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(363, 62, 45, 15), "SPEED2"))
        End Select
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens or closes the separate frmMonitor window. Either branch first stops the embedded view
    ''' and restores the normal z-order, so only one of the two views runs at a time.
    ''' </summary>
    Private Sub Button175_Click(sender As Object, e As EventArgs) Handles Button175.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Bt175)")  'Errore
            Exit Sub
        End If
        ' Always-on-top is switched off for this form, and its checkbox cleared, before the window
        ' is toggled.
        If ChkOnTop.Checked Then
            Me.TopMost = False
            ChkOnTop.Checked = False
        End If
        ' Closing path: Button175 goes back to black.
        If frmMonitor.Visible Then
            If Not VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            frmMonitor.Close()
            ButtonStart.ForeColor = Color.Black
            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
        Else
            If Not VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop()
            End If
            ButtonStart.ForeColor = Color.Black
            ButtonStart.Text = "START"

            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            ' Opening path: Button175 turns green before frmMonitor.Show, and its colour then
            ' reflects whether the window is open.
            Button175.ForeColor = Color.Green
            frmMonitor.Show()
        End If
        ' Settings are saved after either branch.
        SaveSettings2()
    End Sub
    ''' <summary>
    ''' Maps the current cursor position to one entry in pBoxInfo and performs that entry's action.
    ''' The first matching rectangle in list order wins because each handled case leaves the loop.
    ''' </summary>
    Public Sub ClickMonitorMouse()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor Mouse)")  'Errore
            Exit Sub
        End If
        ' Mid$ takes the first five characters, so any model name starting with "FT991", and
        ' "FTX1", is ignored.
        If Mid$(IDrtx, 1, 5) = "FT991" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        For J = 0 To pBoxInfo.Count - 1
            ClickMonitor = 0
            ' The cursor is converted to player client coordinates before the test. For example, a
            ' click at (70, 270) falls inside Rectangle(65, 262, 58, 20), since Contains needs 65
            ' <= 70 < 123 and 262 <= 270 < 282, so on an FTDX101 it selects "SPAN".
            If pBoxInfo(J).Area.Contains(VideoSourcePlayer1.PointToClient(System.Windows.Forms.Control.MousePosition)) Then
                Select Case pBoxInfo(J).Msg
                    Case "WF"
                        MonitorWF()
                        Exit For
                    Case "SPAN"
                        MonitorSPAN()
                        Exit For
                    Case "3DSS"
                        Monitor3DSS()
                        Exit For
                    ' These areas only consume the click and stop the search; nothing is sent.
                    Case "MONO"
                        Exit For
                    Case "MULTI"
                        Exit For
                    Case "EXPAND"
                        Exit For
                    Case "HOLD"
                        MonitorHOLD()
                        Exit For
                    Case "MENU"
                        Exit For

                    ' Sends one command for each of Button155, Button154 and Button153 that is
                    ' shown red. If more than one is red, several commands go out in that order.
                    Case "ANT"
                        If Button155.ForeColor = Color.Red Then
                            SafeWrite("AN02;")
                        End If
                        If Button154.ForeColor = Color.Red Then
                            SafeWrite("AN03;")
                        End If
                        If Button153.ForeColor = Color.Red Then
                            SafeWrite("AN01;")
                        End If
                        ' After an antenna change, automatic detection restarts with its counters
                        ' zeroed when enabled; otherwise the matching status labels are set to
                        ' "OFF".
                        If ChkAntWiFi.Checked Then
                            NumeroAntennaWifiUguale = 0
                            AutoAntennaWiFi()
                        Else
                            LblDetectAntWifi.Text = "OFF"
                        End If
                        If ChkAntMain.Checked Then
                            NumeroAntennaUguale = 0
                            AutoAntenna()
                        Else
                            LblDetectAnt.Text = "OFF"
                            LblDetectAntSub.Text = "OFF"
                        End If
                        Exit For
                    Case "ATT"
                        MonitorATT()
                        Exit For
                    Case "IPO"
                        MonitorIPO()
                        Exit For
                    Case "RFIL"
                        MonitorRFIL()
                        Exit For
                    Case "AGC"
                        MonitorAGC()
                        Exit For
                    ' Same as "ANT", but for the sub receiver, using Button152, Button151 and
                    ' Button150 and their own command strings.
                    Case "ANTsub"
                        If Button152.ForeColor = Color.Red Then
                            SafeWrite("AN12;")
                        End If
                        If Button151.ForeColor = Color.Red Then
                            SafeWrite("AN13;")
                        End If
                        If Button150.ForeColor = Color.Red Then
                            SafeWrite("AN11;")
                        End If
                        If ChkAntWiFi.Checked Then
                            NumeroAntennaWifiUguale = 0
                            AutoAntennaWiFi()
                        Else
                            LblDetectAntWifi.Text = "OFF"
                        End If
                        If ChkAntMain.Checked Then
                            NumeroAntennaUguale = 0
                            AutoAntenna()
                        Else
                            LblDetectAnt.Text = "OFF"
                            LblDetectAntSub.Text = "OFF"
                        End If
                        Exit For
                    Case "ATTsub"
                        ATTsub()
                        Exit For
                    Case "IPOsub"
                        IPOsub()
                        Exit For
                    Case "RFILsub"

                        ' IDrtflSub steps through a cycle 1→2→3→4→5→1. Each step sends the RF1n
                        ' command for the new value and then an SH command chosen by LblModeSub:
                        ' one value for USB/LSB and another for all other modes. For example, at 3
                        ' it sends "RF14;", stores 4, then "SH1003;" in USB. Any value outside 1
                        ' to 5 sends nothing.
                        If IDrtflSub = 3 Then
                            SafeWrite("RF14;")
                            IDrtflSub = 4
                            Select Case LblModeSub.Text
                                Case "USB", "LSB"
                                    SafeWrite("SH1003;")
                                Case Else
                                    SafeWrite("SH1011;")
                            End Select
                        ElseIf IDrtflSub = 2 Then
                            SafeWrite("RF13;")
                            IDrtflSub = 3
                            Select Case LblModeSub.Text
                                Case "USB", "LSB"
                                    SafeWrite("SH1006;")
                                Case Else
                                    SafeWrite("SH1013;")
                            End Select
                        ElseIf IDrtflSub = 1 Then
                            SafeWrite("RF12;")
                            IDrtflSub = 2
                            Select Case LblModeSub.Text
                                Case "USB", "LSB"
                                    SafeWrite("SH1020;")
                                Case Else
                                    SafeWrite("SH1018;")
                            End Select
                        ElseIf IDrtflSub = 5 Then
                            SafeWrite("RF11;")
                            IDrtflSub = 1
                            Select Case LblModeSub.Text
                                Case "USB", "LSB"
                                    SafeWrite("SH1023;")
                                Case Else
                                    SafeWrite("SH1021;")
                            End Select
                        ElseIf IDrtflSub = 4 Then
                            SafeWrite("RF15;")
                            IDrtflSub = 5
                            Select Case LblModeSub.Text
                                Case "USB", "LSB"
                                    SafeWrite("SH1001;")
                                Case Else
                                    SafeWrite("SH1006;")
                            End Select
                        End If
                        Exit For

                    Case "AGCsub"
                        ' "GT1;" is always sent first, then one more command for each sub AGC
                        ' button shown red.
                        SafeWrite("GT1;")
                        If BtAGCauto2.ForeColor = Color.Red Then
                            SafeWrite("GT11;")
                        End If
                        If BtAGCfast2.ForeColor = Color.Red Then
                            SafeWrite("GT12;")
                        End If
                        If BtAGCmid2.ForeColor = Color.Red Then
                            SafeWrite("GT13;")
                        End If
                        If BtAGCslow2.ForeColor = Color.Red Then
                            SafeWrite("GT14;")
                        End If
                        Exit For
                    Case "MonitorModeMain"
                        CambiaModoMain()
                        Exit For
                    Case "MonitorModeSub"
                        CambiaModoSub()
                        Exit For
                    Case "METER1"
                        MonitorMETER1()
                        Exit For
                    Case "METER2"
                        ' The command depends on the text currently in Label34. The Exit For
                        ' statements sit inside the inner Select, so they leave the search loop
                        ' only when the text matches one of the four names.
                        Select Case Label34.Text
                            Case "ALC"
                                SafeWrite("MS" & MeterSW1 & "1;")
                                Exit For
                            Case "VDD"
                                SafeWrite("MS" & MeterSW1 & "2;")
                                Exit For
                            Case "ID"
                                SafeWrite("MS" & MeterSW1 & "3;")
                                Exit For
                            Case "SWR"
                                SafeWrite("MS" & MeterSW1 & "0;")
                                Exit For
                        End Select
                    ' All three speed area names, from either layout, share one handler.
                    Case "SPEED", "SPEED1", "SPEED2"
                        MonitorSPEED()
                        Exit For
                    ' The DNF action runs only when IDrtx is "FT710", the model whose layout
                    ' defines this area.
                    Case "DNF"
                        If IDrtx = "FT710" Then
                            MonitorDNF()
                            Exit For
                        End If

                End Select
            End If
        Next
    End Sub


End Class
