' Part of a form that drives a radio over a serial port by sending text commands ending in ";".
' Most handlers act only when SerialPort1 is open and Button13 does not read "OFF", and they check
' the Trial flag. The memory buttons show one of four preset panels and retitle the level labels
' to match. ScanVFOch builds mode and frequency commands from labels on TabPage7, and the tab
' handlers refill those labels from the last-frequency and mode fields. The tab handlers also
' start or stop Timer5 and request CW data.
Imports System.IO.Ports
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Security.AccessControl
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Transactions
Imports NAudio.Wave
Imports System.Media
Imports System.Web
Imports System.Drawing
Imports NAudio.Mixer
Imports System.CodeDom.Compiler
Imports System.Net.Security
Imports System.Object

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form
    Public Xtimer As Integer

    ''' <summary>
    ''' Main-side mode text, copied into LblMainCHMode when TabPage7 is shown or LblCH6 is clicked;
    ''' ScanVFOch turns that label into an MD code.
    ''' </summary>
    Private ModeX As String
    Private ModeXB As String

    ''' <summary>
    ''' Copied unchanged into LblMainCH6, which ScanVFOch sends right after "FA", so the text must
    ''' already be in the frequency format the radio accepts.
    ''' </summary>
    Public FrequenzaTXA As String 'last frequency
    Public FrequenzaTXB As String 'last frequency

    ''' <summary>
    ''' Retitled by the memory buttons so it shows which preset ("[M3]" or "[M4]") its processor
    ''' value belongs to.
    ''' </summary>
    Friend WithEvents Label30 As System.Windows.Forms.Label

    ''' <summary>
    ''' Shows only Preset3 of the four preset panels, colours its button green and the other buttons
    ''' grey, then prefixes five labels with "[M3]".
    ''' </summary>
    Private Sub BtMemPhone_Click(sender As Object, e As EventArgs) Handles BtMemPhone.Click
        ' Any runtime error in this handler is skipped and the next line runs, so a failed step
        ' leaves the panels partly switched without any message.
        On Error Resume Next
        ' VB "Or" does not short-circuit, so both tests run; either a closed port or Button13
        ' reading "OFF" blocks the switch.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemPhone)")
        Else
            ' Unlike ScanVFOch, this handler checks the trial state only after the port test, so a
            ' closed port reports the COM message first.
            If Trial = "0" Then
                MsgBox("TRIAL")
            Else
                Preset1.Visible = False
                BtMemData.BackColor = Color.LightGray
                Preset2.Visible = False
                BtMemData2.BackColor = Color.LightGray

                Preset3.Visible = True
                BtMemPhone.BackColor = Color.FromArgb(128, 255, 128)
                Preset4.Visible = False
                BtMemPhone2.BackColor = Color.LightGray
                Label137.Text = "[M3] Data out level"
                Label138.Text = "[M3] Rport data Gain"
                Label14.Text = "[M3] AMC"
                Label15.Text = "[M3] MicGain"
                Label30.Text = "[M3] Proc"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as BtMemPhone but for Preset4 and "[M4]"; the first four visibility lines are repeated
    ''' in the block below, so the end state is the same either way.
    ''' </summary>
    Private Sub BtMemPhone2_Click(sender As Object, e As EventArgs) Handles BtMemPhone2.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemPhone2)")
        Else
            If Trial = "0" Then
                MsgBox("TRIAL")
            Else
                Preset1.Visible = False
                Preset2.Visible = False
                Preset3.Visible = False
                Preset4.Visible = True

                Preset1.Visible = False
                BtMemData.BackColor = Color.LightGray
                Preset2.Visible = False
                BtMemData2.BackColor = Color.LightGray
                Preset3.Visible = False
                BtMemPhone.BackColor = Color.LightGray
                Preset4.Visible = True
                BtMemPhone2.BackColor = Color.FromArgb(128, 255, 128)
                Label137.Text = "[M4] Data out level"
                Label138.Text = "[M4] Rport data Gain"
                Label14.Text = "[M4] AMC"
                Label15.Text = "[M4] MicGain"
                Label30.Text = "[M4] Proc"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The channel commands are written first, and FermaScanner is called only after ScanVFOch
    ''' returns.
    ''' </summary>
    Private Sub BtMrtx6_Click(sender As Object, e As EventArgs) Handles BtMrtx6.Click
        Call ScanVFOch()
        Call FermaScanner()
    End Sub

    ''' <summary>
    ''' Sends two MD commands: codes for the main label start with 0 and codes for the sub label
    ''' start with 1. For example, main "USB" and sub "FM" give "MD02;" and "MD14;". If a mode text
    ''' is not matched, Memomode keeps its previous value: an unknown main mode sends "MD;", and an
    ''' unknown sub mode resends the main code.
    ''' </summary>
    Private Sub ScanVFOch()
        On Error Resume Next
        If Trial = "0" Then
            Call VersioneTrial()
        Else
            If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
                MsgBox("PLEASE OPEN CAT RADIO COM (Ref:VFOch)")
            Else
                Dim Memoria As String = "000"
                Dim Memomode As String = ""
                Dim CH6 As String
                Dim CH6B As String

                CH6 = Trim(LblMainCH6.Text)
                CH6B = Trim(LblSubCH6.Text)

                Select Case Trim(LblMainCHMode.Text)
                    Case "LSB"
                        Memomode = "01"
                    Case "USB"
                        Memomode = "02"
                    Case "CW-U"
                        Memomode = "03"
                    Case "FM"
                        Memomode = "04"
                    Case "AM"
                        Memomode = "05"
                    Case "RTTY-L"
                        Memomode = "06"
                    Case "CW-L"
                        Memomode = "07"
                    Case "DATA-L"
                        Memomode = "08"
                    Case "RTTY-U"
                        Memomode = "09"
                    Case "DATA-FM"
                        Memomode = "0A"
                    Case "FM-N"
                        Memomode = "0B"
                    Case "DATA-U"
                        Memomode = "0C"
                    Case "AM-N"
                        Memomode = "0D"
                    Case "PSK"
                        Memomode = "0E"
                    Case "D-FM-N"
                        Memomode = "0F"
                    ' C4FM shares code 0E with PSK, and 1E on the sub side.
                    Case "C4FM"
                        Memomode = "0E"
                End Select
                SafeWrite("MD" & Memomode & ";")

                Select Case Trim(LblSubCHMode.Text)
                    Case "LSB"
                        Memomode = "11"
                    Case "USB"
                        Memomode = "12"
                    Case "CW-U"
                        Memomode = "13"
                    Case "FM"
                        Memomode = "14"
                    Case "AM"
                        Memomode = "15"
                    Case "RTTY-L"
                        Memomode = "16"
                    Case "CW-L"
                        Memomode = "17"
                    Case "DATA-L"
                        Memomode = "18"
                    Case "RTTY-U"
                        Memomode = "19"
                    Case "DATA-FM"
                        Memomode = "1A"
                    Case "FM-N"
                        Memomode = "1B"
                    Case "DATA-U"
                        Memomode = "1C"
                    Case "AM-N"
                        Memomode = "1D"
                    Case "PSK"
                        Memomode = "1E"
                    Case "D-FM-N"
                        Memomode = "1F"
                    Case "C4FM"
                        Memomode = "1E"
                End Select
                SafeWrite("MD" & Memomode & ";")
                SafeWrite("CT00;")
                SafeWrite("CT10;")
                SafeWrite("FA" & CH6 & ";")
                SafeWrite("FB" & CH6B & ";")
                ' Memoria never changes from "000", so this always sends "CN00000;".
                SafeWrite("CN00" & Memoria & ";")

                ' Mid returns the whole string when IDrtx is shorter than five characters, so
                ' short or empty IDs fail the match and the command is still sent.
                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    SafeWrite("CN10" & Memoria & ";")
                End If

                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    SafeWrite("ST0;")
                End If

                ' This test checks seven characters, so only IDs that start with "FTDX101" skip
                ' "SY0;".
                If Mid(IDrtx, 1, 7) <> "FTDX101" Then
                    SafeWrite("SY0;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' VisibleChanged also fires when the tab is hidden; the labels and Button173 are refreshed
    ''' only on show.
    ''' </summary>
    Private Sub TabPage7_VisibleChanged(sender As Object, e As EventArgs) Handles TabPage7.VisibleChanged
        If TabPage7.Visible = True Then
            LblMainCH6.Text = FrequenzaTXA
            LblSubCH6.Text = FrequenzaTXB
            LblMainCHMode.Text = ModeX
            LblSubCHMode.Text = ModeXB
            Button173.Text = LblModeMain.Text
        End If
    End Sub

    ''' <summary>
    ''' Timer5 runs only while this tab is visible and LblDMP is not "DETECT RTX". In every other
    ''' case the timer stops and any open EqTAB or pEqTAB window is closed.
    ''' </summary>
    Private Sub TabPage9_VisibleChanged(sender As Object, e As EventArgs) Handles TabPage9.VisibleChanged
        If TabPage9.Visible = True And LblDMP.Text <> "DETECT RTX" Then
            Timer5.Start()
        Else
            Timer5.Stop()
            If EqTAB.Visible = True Then
                EqTAB.Close()
            End If
            If pEqTAB.Visible = True Then
                pEqTAB.Close()
            End If
        End If
    End Sub

    Private Sub TabPage8_VisibleChanged(sender As Object, e As EventArgs) Handles TabPage8.VisibleChanged
        Dim val10 As Boolean
        Dim val11 As Boolean
    End Sub

    ''' <summary>
    ''' The empty Then branch means nothing happens without an open port. When the tab becomes
    ''' visible, CWrichiesta is called twice in a row.
    ''' </summary>
    Private Sub TabPage11_VisibleChanged(sender As Object, e As EventArgs) Handles TabPage11.VisibleChanged
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
        Else
            If TabPage11.Visible = True Then
                Call CWrichiesta()
                Call CWrichiesta()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the same four labels as TabPage7_VisibleChanged but leaves Button173 alone, and
    ''' acts only while TabPage7 is visible.
    ''' </summary>
    Private Sub LblCH6_Click(sender As Object, e As EventArgs) Handles LblCH6.Click
        If Trial = "0" Then
            Call VersioneTrial()
        Else
            ' Error skipping is switched on only after the trial check, so errors raised in
            ' VersioneTrial are not covered here.
            On Error Resume Next
            If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
                MsgBox("PLEASE OPEN CAT RADIO COM (Ref:lblCH6)")
            Else
                If TabPage7.Visible = True Then
                    LblMainCH6.Text = FrequenzaTXA
                    LblSubCH6.Text = FrequenzaTXB
                    LblMainCHMode.Text = ModeX
                    LblSubCHMode.Text = ModeXB
                End If
            End If
        End If
    End Sub
End Class
