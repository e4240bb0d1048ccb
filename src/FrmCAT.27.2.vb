' Turns mouse clicks on the video image of the radio's monitor into CAT commands written to
' SerialPort1. ClickMonitorMouse checks the port and Button13, then tests the cursor against each
' rectangle in pBoxInfo. For each hit it dispatches on the rectangle's Msg, either writing
' commands directly or calling handlers such as MonitorWF. Many branches pick the command from
' whichever button currently has a red ForeColor, and several update shared state (ClickMonitor,
' IDrtflSub, the antenna counters) that later calls read. Both methods use On Error Resume Next,
' so a failed write is skipped and execution carries on.
Imports System.Web

Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Net.Mime.MediaTypeNames
Imports System.Net.WebRequestMethods

Imports NAudio.CoreAudioApi
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports AForge.Video
Imports AForge.Video.DirectShow
Imports AForge.Controls
Imports System.Net.Http

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

#Region "Declaration"

#End Region


#Region "MonitorMouse"
    Public Sub ClickMonitorMouse()
        ' Any error, including a serial write failing, is skipped and the next statement runs, so
        ' one bad write does not stop the remaining areas from being processed.
        On Error Resume Next
        ' Or evaluates both sides; a closed port or Button13 showing "OFF" ends the call before
        ' anything is written.
        If Me.SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor Mouse)")
            Exit Sub
        End If

        ' Mid takes the first five characters, so any IDrtx starting with FT991 matches; for FT991
        ' and FTX1 a click does nothing here.
        If Mid(IDrtx, 1, 5) = "FT991" Then


        ElseIf IDrtx = "FTX1" Then

        Else
            Dim i As Integer
            ' ClickMonitor is cleared once per click, so a handler's value stays after the later areas.
            ClickMonitor = 0
            ' Every area is tested, not just the first match, so overlapping rectangles each fire
            ' their handler in list order.
            For i = 0 To pBoxInfo.Count - 1
                ' MousePosition is in screen coordinates; PointToClient converts it into
                ' VideoSourcePlayer1's coordinates, the space the Area rectangles are compared in.
                If pBoxInfo.Item(i).Area.Contains(VideoSourcePlayer1.PointToClient(MousePosition)) Then
                    Select Case pBoxInfo.Item(i).Msg
                        Case "WF"
                            MonitorWF()
                        Case "SPAN"
                            MonitorSPAN()
                        Case "3DSS"
                            Monitor3DSS()
                        ' MONO, MULTI, EXPAND and MENU match but send nothing.
                        Case "MONO"
                        Case "MULTI"
                        Case "EXPAND"

                        Case "HOLD"
                            MonitorHOLD()
                        Case "MENU"
                        Case "ANT"

                            ' Each red button adds its own AN command; the checks are independent,
                            ' so if more than one is red, more than one command is written, in the
                            ' order AN02, AN03, AN01.
                            If Me.Button155.ForeColor = Color.Red Then
                                SerialPort1.Write("AN02;")
                            End If
                            If Me.Button154.ForeColor = Color.Red Then
                                SerialPort1.Write("AN03;")
                            End If
                            If Me.Button153.ForeColor = Color.Red Then
                                SerialPort1.Write("AN01;")
                            End If

                            ' The counter is reset to 0 before AutoAntennaWiFi runs; with the box
                            ' unchecked only the label is set to OFF. The main-antenna block below
                            ' follows the same pattern with its own counter and two labels.
                            If ChkAntWiFi.Checked = True Then
                                NumeroAntennaWifiUguale = 0

                                AutoAntennaWiFi()
                            Else
                                LblDetectAntWifi.Text = "OFF"
                            End If
                            If ChkAntMain.Checked = True Then
                                NumeroAntennaUguale = 0

                                AutoAntenna()
                            Else
                                LblDetectAnt.Text = "OFF"
                                LblDetectAntSub.Text = "OFF"
                            End If

                        Case "ATT"
                            MonitorATT()
                        Case "IPO"
                            MonitorIPO()
                        Case "RFIL"
                            MonitorRFIL()
                        Case "AGC"
                            MonitorAGC()
                        Case "ANTsub"
                            ' Same steps as ANT, but with the AN1x commands tied to Button152,
                            ' Button151 and Button150, followed by the same auto-antenna refresh.
                            If Me.Button152.ForeColor = Color.Red Then
                                SerialPort1.Write("AN12;")
                            End If
                            If Me.Button151.ForeColor = Color.Red Then
                                SerialPort1.Write("AN13;")
                            End If
                            If Me.Button150.ForeColor = Color.Red Then
                                SerialPort1.Write("AN11;")
                            End If

                            If ChkAntWiFi.Checked = True Then
                                NumeroAntennaWifiUguale = 0

                                AutoAntennaWiFi()
                            Else
                                LblDetectAntWifi.Text = "OFF"
                            End If
                            If ChkAntMain.Checked = True Then
                                NumeroAntennaUguale = 0

                                AutoAntenna()
                            Else
                                LblDetectAnt.Text = "OFF"
                                LblDetectAntSub.Text = "OFF"
                            End If

                        Case "ATTsub"
                            ATTsub()
                        Case "IPOsub"
                            IPOsub()
                        Case "RFILsub"
                            ' IDrtflSub steps 1→2→3→4→5→1, one step per click because of the
                            ' ElseIf chain; each step writes RF1 with the new value, then an SH10
                            ' value chosen by whether LblModeSub shows USB/LSB or anything else.
                            ' For example, at 3 with mode USB a click writes RF14; then SH1003;
                            ' and leaves IDrtflSub at 4. A value outside 1 to 5 matches no branch
                            ' and nothing is sent.
                            If IDrtflSub = 3 Then
                                SerialPort1.Write("RF14;")
                                IDrtflSub = 4
                                'reset response
                                Select Case LblModeSub.Text
                                    Case "USB", "LSB"
                                        SerialPort1.Write("SH1003;")
                                    Case Else
                                        SerialPort1.Write("SH1011;")
                                End Select

                            ElseIf IDrtflSub = 2 Then
                                SerialPort1.Write("RF13;")
                                IDrtflSub = 3
                                'reset response
                                Select Case LblModeSub.Text
                                    Case "USB", "LSB"
                                        SerialPort1.Write("SH1006;")
                                    Case Else
                                        SerialPort1.Write("SH1013;")
                                End Select

                            ElseIf IDrtflSub = 1 Then
                                SerialPort1.Write("RF12;")
                                IDrtflSub = 2
                                'reset response
                                Select Case LblModeSub.Text
                                    Case "USB", "LSB"
                                        SerialPort1.Write("SH1020;")
                                    Case Else
                                        SerialPort1.Write("SH1018;")
                                End Select

                            ElseIf IDrtflSub = 5 Then
                                SerialPort1.Write("RF11;")
                                IDrtflSub = 1
                                'reset response
                                Select Case LblModeSub.Text
                                    Case "USB", "LSB"
                                        SerialPort1.Write("SH1023;")
                                    Case Else
                                        SerialPort1.Write("SH1021;")
                                End Select

                            ElseIf IDrtflSub = 4 Then
                                SerialPort1.Write("RF15;")
                                IDrtflSub = 5
                                'reset response
                                Select Case LblModeSub.Text
                                    Case "USB", "LSB"
                                        SerialPort1.Write("SH1001;")
                                    Case Else
                                        SerialPort1.Write("SH1006;")
                                End Select

                            End If
                        Case "AGCsub"
                            ' GT1; is written first on every click, then one GT1n command for each
                            ' AGC button that is red.
                            SerialPort1.Write("GT1;")
                            If Me.BtAGCauto2.ForeColor = Color.Red Then
                                SerialPort1.Write("GT11;")
                            End If
                            If Me.BtAGCfast2.ForeColor = Color.Red Then
                                SerialPort1.Write("GT12;")
                            End If
                            If Me.BtAGCmid2.ForeColor = Color.Red Then
                                SerialPort1.Write("GT13;")
                            End If
                            If Me.BtAGCslow2.ForeColor = Color.Red Then
                                SerialPort1.Write("GT14;")
                            End If
                        Case "MonitorModeMain"
                            CambiaModoMain()
                        Case "MonitorModeSub"
                            CambiaModoSub()
                        Case "METER1"
                            MonitorMETER1()
                        Case "METER2"
                            ' The final digit follows Label34: ALC 1, VDD 2, ID 3, SWR 0, after
                            ' MeterSW1; for example MeterSW1 "1" with VDD writes MS12;. Any other
                            ' label text sends nothing.
                            Select Case Label34.Text
                                Case "ALC"
                                    SerialPort1.Write("MS" & MeterSW1 & "1;")
                                Case "VDD"
                                    SerialPort1.Write("MS" & MeterSW1 & "2;")
                                Case "ID"
                                    SerialPort1.Write("MS" & MeterSW1 & "3;")
                                Case "SWR"
                                    SerialPort1.Write("MS" & MeterSW1 & "0;")
                            End Select

                        Case "SPEED", "SPEED1", "SPEED2"
                            MonitorSPEED()
                        Case "DNF"
                            ' The DNF area only acts when IDrtx is exactly FT710.
                            If Me.IDrtx = "FT710" Then
                                MonitorDNF()
                            End If

                    End Select
                End If
            Next

        End If


    End Sub

    ''' <summary>
    ''' Sends SS06 (or SS16) and then a follow-up chosen by ClickMonitorSS, for whichever of
    ''' Button32 and Button33 is red, and records in ClickMonitor which path ran. Both blocks can
    ''' run in one call; on an FTDX101 with both buttons red, ClickMonitor ends at 3.
    ''' </summary>
    Public Sub MonitorWF()
        On Error Resume Next
        If Me.Button32.ForeColor = Color.Red Then
            SerialPort1.Write("SS06;")
            ClickMonitor = 1
            ' ClickMonitorSS values fall into three groups: A, B, 9, 2 give 40000; 3, 4, 5, 0 give
            ' 70000; 6, 7, 8, 1 give A0000. For example "9" writes SS0640000;, and any other value
            ' repeats the bare SS06;.
            Select Case ClickMonitorSS
                Case "A", "B", "9", "2"

                    SerialPort1.Write("SS0640000;")

                Case "3", "4", "5", "0"
                    SerialPort1.Write("SS0670000;")
                Case "6", "7", "8", "1"
                    SerialPort1.Write("SS06A0000;")
                Case Else
                    SerialPort1.Write("SS06;")
            End Select
        End If
        ' Mid with seven characters matches any IDrtx starting with FTDX101; And evaluates both
        ' sides, and this path uses SS16 with ClickMonitor set to 3.
        If Me.Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) = "FTDX101" Then
            ClickMonitor = 3
            SerialPort1.Write("SS16;")
            Select Case ClickMonitorSS
                Case "A", "B", "9", "2"

                    SerialPort1.Write("SS1640000;")
                Case "3", "4", "5", "0"
                    SerialPort1.Write("SS1670000;")
                Case "6", "7", "8", "1"
                    SerialPort1.Write("SS16A0000;")
                Case Else
                    SerialPort1.Write("SS16;")
            End Select
        End If
        ' Every other radio gets the same SS06 commands as the Button32 path, with ClickMonitor
        ' set to 1.
        If Me.Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) <> "FTDX101" Then
            ClickMonitor = 1
            SerialPort1.Write("SS06;")
            Select Case ClickMonitorSS
                Case "A", "B", "9", "2"

                    SerialPort1.Write("SS0640000;")
                Case "3", "4", "5", "0"
                    SerialPort1.Write("SS0670000;")
                Case "6", "7", "8", "1"
                    SerialPort1.Write("SS06A0000;")
                Case Else
                    SerialPort1.Write("SS06;")
            End Select
        End If

    End Sub


#End Region

End Class
