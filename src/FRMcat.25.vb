' Turns monitor-panel actions into radio commands, written through SafeWrite, and shows or hides
' related controls. Which commands are sent depends on the IDrtx model string, which button is
' drawn red, and button or label captions. The shared field ClickMonitorSS chooses the value sent
' with the SS06/SS16 commands, and MeterSW2 is added to meter commands. The ClickMonitor field
' records which monitor path ran last. Most routines use On Error Resume Next, so a failing step
' is skipped and the rest of the routine still runs.
Imports AForge.Video.DirectShow
Imports System.Threading
Imports System.Math
Imports System.Net.Mail
Imports System.IO.Ports
Imports NAudio.Wave
Imports NAudio.CoreAudioApi
Imports NAudio.Dsp
Imports NAudio
Imports System.Security.Cryptography
Imports System.Net.Http
Imports System.Web.Script.Serialization
Imports System.Net.WebRequestMethods
Imports System.Media
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Logging
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1–4 by the monitor routines: 1 or 2 for the SS06 paths (waterfall or 3DSS), 3 or 4
    ''' for the FTDX101 SS16 paths.
    ''' </summary>
    Public ClickMonitor As Integer
    ''' <summary>
    ''' One-character code; its group picks the value placed after SS06/SS16. An empty or unlisted
    ''' value falls to Case Else.
    ''' </summary>
    Public ClickMonitorSS As String
    ''' <summary>
    ''' Added to the MS command for FTDX101 models only.
    ''' </summary>
    Public MeterSW2 As String
    Public Sub MonitorWF()
        On Error Resume Next

        ' The checks are independent blocks, not ElseIf. If both buttons are red on a non-FTDX101
        ' radio, the SS06 sequence is sent twice.
        If Button32.ForeColor = Color.Red Then
            ' The bare command is sent before the value-setting command in every branch.
            SafeWrite("SS06;")
            ClickMonitor = 1
            Select Case ClickMonitorSS
                ' Each group maps to one value digit. For example, ClickMonitorSS "5" sends
                ' "SS0670000;".
                Case "A", "B", "9", "2"
                    SafeWrite("SS0640000;")
                Case "3", "4", "5", "0"
                    SafeWrite("SS0670000;")
                Case "6", "7", "8", "1"
                    SafeWrite("SS06A0000;")
                Case Else
                    SafeWrite("SS06;")
            End Select
        End If
        ' Mid(IDrtx, 1, 7) compares only the first seven characters, so both "FTDX101D" and
        ' "FTDX101MP" take this SS16 path.
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) = "FTDX101" Then
            ClickMonitor = 3
            SafeWrite("SS16;")
            Select Case ClickMonitorSS
                Case "A", "B", "9", "2"
                    SafeWrite("SS1640000;")
                Case "3", "4", "5", "0"
                    SafeWrite("SS1670000;")
                Case "6", "7", "8", "1"
                    SafeWrite("SS16A0000;")
                Case Else
                    SafeWrite("SS16;")
            End Select
        End If
        ' Other models use the SS06 sequence and the same value table, even for Button33.
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) <> "FTDX101" Then
            ClickMonitor = 1
            SafeWrite("SS06;")
            Select Case ClickMonitorSS
                Case "9", "A", "B", "2"
                    SafeWrite("SS0640000;")
                Case "3", "4", "5", "0"
                    SafeWrite("SS0670000;")
                Case "6", "7", "8", "1"
                    SafeWrite("SS06A0000;")
                Case Else
                    SafeWrite("SS06;")
            End Select
        End If
    End Sub
    Public Sub Monitor3DSS()
        On Error Resume Next

        ' This bare SS06 query goes out on every call, even when no button is red.
        SafeWrite("SS06;")
        If Button32.ForeColor = Color.Red Then
            ClickMonitor = 2
            SafeWrite("SS06;")
            Select Case ClickMonitorSS
                ' 3DSS uses a different value table from MonitorWF. For example, "7" sends
                ' "SS0620000;".
                Case "3", "4", "5", "0"
                    SafeWrite("SS0610000;")
                Case "6", "7", "8", "1"
                    SafeWrite("SS0620000;")
                Case "A", "B", "9", "2"
                    SafeWrite("SS0600000;")
                ' An unmatched code sends the bare command and then the "20000" value.
                Case Else
                    SafeWrite("SS06;")
                    SafeWrite("SS0620000;")
            End Select
        End If
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) = "FTDX101" Then
            ClickMonitor = 4
            SafeWrite("SS16;")
            Select Case ClickMonitorSS
                Case "3", "4", "5", "0"
                    SafeWrite("SS1610000;")
                Case "6", "7", "8", "1"
                    SafeWrite("SS1620000;")
                Case "A", "B", "9", "2"
                    SafeWrite("SS1600000;")
                Case Else
                    SafeWrite("SS16;")
                    SafeWrite("SS1620000;")
            End Select
        End If
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) <> "FTDX101" Then
            ClickMonitor = 2
            SafeWrite("SS06;")
            Select Case ClickMonitorSS
                Case "3", "4", "5", "0"
                    SafeWrite("SS0610000;")
                Case "6", "7", "8", "1"
                    SafeWrite("SS0620000;")
                Case "A", "B", "9", "2"
                    SafeWrite("SS0600000;")
                Case Else
                    SafeWrite("SS06;")
                    SafeWrite("SS0620000;")
            End Select
        End If

    End Sub
    Public Sub MonitorSPAN()
        On Error Resume Next
        ' Exact model names are matched here, so any other IDrtx value does nothing.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                ' Each call toggles the combo. Only the call that shows it sets ClickMonitor and
                ' sends SS05.
                If CmbSPAN.Visible = False Then
                    CmbSPAN.Visible = True
                    CmbSPAN.BringToFront()
                    ClickMonitor = 1
                    SafeWrite("SS05;")
                Else
                    CmbSPAN.Visible = False
                End If
            Case "FTDX10", "FT710"
                If CmbSPAN2.Visible = False Then
                    CmbSPAN2.Visible = True
                    CmbSPAN2.BringToFront()
                    ClickMonitor = 1
                    SafeWrite("SS05;")
                Else
                    CmbSPAN2.Visible = False
                End If
        End Select
    End Sub
    Public Sub MonitorHOLD()

        ' FT710 is not listed, and this routine has no On Error handler, so errors from
        ' BottoneHOLD propagate to the caller.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP", "FTDX10"
                BottoneHOLD()
        End Select
    End Sub
    Public Sub MonitorATT()
        On Error Resume Next
        ' Commands are sent only when the port is open and Button13 does not read "OFF".
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor ATT)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            ' The caption names the current state, and the command written selects the next one in
            ' the cycle. For example, "-6db A" sends RA02 and "-18db A" wraps around to RA00.
            Select Case Button73.Text
                Case "ATT A", "ATT off"
                    SafeWrite("RA01;")
                Case "-6db A"
                    SafeWrite("RA02;")
                Case "-12db A"
                    SafeWrite("RA03;")
                Case "-18db A"
                    SafeWrite("RA00;")
            End Select
        Else
            Select Case Button73.Text
                Case "ATT A", "ATT off"
                    SafeWrite("RA01;")
                Case "AT-12db"
                    SafeWrite("RA00;")
            End Select
        End If
        ' This query is sent after every attempt, including when the caption matched nothing.
        SafeWrite("RA0;")
    End Sub
    Public Sub MonitorIPO()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor IPO)")
            Exit Sub
        End If
        ' Same step-then-query cycle as attenuation. For example, "AMP1 A" sends PA02 and "AMP2 A"
        ' wraps around to PA00.
        Select Case Button75.Text
            Case "IPO A"
                SafeWrite("PA01;")
            Case "AMP1 A"
                SafeWrite("PA02;")
            Case "AMP2 A"
                SafeWrite("PA00;")
        End Select
        SafeWrite("PA0;")

    End Sub
    Public Sub MonitorRFIL()
        On Error Resume Next
        ' Toggles the filter panel, bringing it to the front when shown and sending it back when
        ' hidden.
        If GroupBox3.Visible = True Then
            GroupBox3.Visible = False
            GroupBox3.SendToBack()
        Else
            GroupBox3.Visible = True
            GroupBox3.BringToFront()
        End If
    End Sub
    Public Sub MonitorAGC()
        On Error Resume Next

        ' The query goes first. Every red AGC button then adds its own set command, so several red
        ' buttons send several commands in order.
        SafeWrite("GT0;")
        If BtAGCauto1.ForeColor = Color.Red Then
            SafeWrite("GT01;")
        End If
        If BtAGCfast1.ForeColor = Color.Red Then
            SafeWrite("GT02;")
        End If
        If BtAGCmid1.ForeColor = Color.Red Then
            SafeWrite("GT03;")
        End If
        If BtAGCslow1.ForeColor = Color.Red Then
            SafeWrite("GT04;")
        End If

    End Sub
    Public Sub MonitorMETER1()
        On Error Resume Next
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                ' The caption picks the meter digit. For example, "COMP" with MeterSW2 "1" sends
                ' "MS21;".
                Select Case Label33.Text
                    Case "PO"
                        SafeWrite("MS1" & MeterSW2 & ";")
                    Case "COMP"
                        SafeWrite("MS2" & MeterSW2 & ";")
                    Case "TEMP"
                        SafeWrite("MS0" & MeterSW2 & ";")
                End Select
            Case "FTDX10", "FT710"
                ' These models always send 0 as the second digit. A caption not listed sends
                ' nothing.
                Select Case Label34.Text
                    Case "PO"
                        SafeWrite("MS10;")
                    Case "COMP"
                        SafeWrite("MS20;")
                    Case "ALC"
                        SafeWrite("MS30;")
                    Case "VDD"
                        SafeWrite("MS40;")
                    Case "ID"
                        SafeWrite("MS50;")
                    Case "SWR"
                        SafeWrite("MS00;")
                End Select
        End Select
    End Sub
End Class
