' Turns clicks, slider moves and key presses on the radio control form into semicolon-terminated
' command strings written to SerialPort1, and applies settings chosen in combo boxes to
' SerialPort2 and SerialPort3. Most senders first check that SerialPort1 is open and that Button13
' does not read "OFF". Many also skip radios named in IDrtx, either with a message or silently.
' AzioneButton148, Timer2 and the clear buttons all lead to BottoneResetRenewCat, which calls
' ResetRenewCat and then RichiestaComandi. Handlers using On Error Resume Next carry on past a
' failed step, so a write to a closed port is silently skipped.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports AForge
Imports AForge.Controls
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Security.Cryptography
Imports System.Net.Http
Imports NAudio.Wave
Imports NAudio.CoreAudioApi
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the same string that HScrollBar20 produces at value 0 ("SH10" plus "00"). Radio IDs
    ''' are compared exactly here, so the FT991 and FT991A entries are needed separately.
    ''' </summary>
    Private Sub BtWidthB_Click(sender As Object, e As EventArgs) Handles BtWidthB.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710") : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTwdB)") : Exit Sub
        SerialPort1.Write("SH1000;")
    End Sub

    Private Sub HScrollBar20_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar20.Scroll
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710") : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS20)") : Exit Sub
        Dim z As String
        ' With Option Strict Off the integer value becomes its digit string. Example: 5 becomes
        ' "05" and gives "SH1005;", while 25 gives "SH1025;" unchanged.
        z = HScrollBar20.Value
        If Len(z) = 1 Then z = "0" + z
        z = "SH10" + z
        SerialPort1.Write(z + ";")
    End Sub

    Private Sub HScrollBar18_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar18.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS18)") : Exit Sub
        'HScrollBar18  CarrierSlider
        Dim z As String : Dim g As String : Dim g1 As String
        z = "" : g = ""
        ' g is a String, but with Option Strict Off the comparisons with 60 below are numeric, so
        ' slider value 60 is the zero point.
        g = HScrollBar18.Value
        g1 = g
        If g < 60 Then
            ' Below centre the magnitude counts down in steps of 20: value 0 gives 1200 and value
            ' 50 gives 1200 - 1000 = 200. Str adds a leading space for positive numbers, and Trim
            ' removes it so the length checks below count only digits.
            g1 = Trim(Str((1200 - g * 20)))
            z = "-"
        End If
        If g = 60 Then g1 = "0000" : z = ""
        If g > 60 Then
            ' Above centre, value 70 gives (10 * 20) - 20 = 180, which is sent as "+0180".
            g1 = Trim(Str(((g - 60) * 20 - 20)))
            z = "+"
        End If
        If z = "" Then z = "+"
        ' One-, two- and three-digit values are padded to four digits.
        If Len(g1) = 1 Then g1 = "000" & g1
        If Len(g1) = 2 Then g1 = "00" & g1
        If Len(g1) = 3 Then g1 = "0" & g1
        ' The five-character prefix test matches both FT991 and FT991A, which use a
        ' three-character command head. Example: value 50 sends "IS0-0200;" on those radios and
        ' "IS00-0200;" on others.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            g1 = "IS0" & z & g1
        Else
            g1 = "IS00" & z & g1
        End If

        SerialPort1.Write(g1 + ";")
    End Sub

    Private Sub BtShiftA_Click(sender As Object, e As EventArgs) Handles BtShiftA.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTshiftA)") : Exit Sub
        ' Uses the same prefix split as HScrollBar18 and sends the zero-offset value.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write("IS0+0000;")
        Else
            SerialPort1.Write("IS00+0000;")
        End If
        ' Assigning Value raises ValueChanged rather than Scroll, so the slider returns to the
        ' centre position without sending a second command.
        HScrollBar18.Value = 60
    End Sub

    Private Sub BtShiftB_Click(sender As Object, e As EventArgs) Handles BtShiftB.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710") : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTshiftB)") : Exit Sub

        SerialPort1.Write("IS10+0000;")
        ' Recentres HScrollBar19 the same way, without triggering its Scroll handler.
        HScrollBar19.Value = 60
    End Sub

    Private Sub TxtCatTX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCatTX.KeyDown
        On Error Resume Next
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Reuses the send button's click handler, so Enter and the button behave the same.
            TxtCatTXtx.PerformClick()
        End If
    End Sub

    Private Sub HScrollBar19_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar19.Scroll
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710") : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS19)") : Exit Sub
        ' Builds the same sign and four-digit magnitude as HScrollBar18, but always with the
        ' "IS10" head. Example: value 0 gives "IS10-1200;".
        Dim z As String : Dim g As String : Dim g1 As String
        z = "" : g = ""
        g = HScrollBar19.Value
        g1 = HScrollBar19.Value
        If g < 60 Then
            g1 = Trim(Str((1200 - g * 20)))
            z = "-"
        End If
        If g = 60 Then g1 = "0000" : z = ""
        If g > 60 Then
            g1 = Trim(Str(((g - 60) * 20 - 20)))
            z = "+"
        End If
        If z = "" Then z = "+"
        ' Each padding step yields four characters, so a later check never pads the same value
        ' again whatever the order.
        If Len(g1) = 2 Then g1 = "00" & g1
        If Len(g1) = 1 Then g1 = "000" & g1
        If Len(g1) = 3 Then g1 = "0" & g1
        g1 = "IS10" & z & g1
        SerialPort1.Write(g1 + ";")
    End Sub

    Private Sub HScrollBar11_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar11.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS11)") : Exit Sub
        ' Unlike most handlers, the radio check comes after the port check and exits without a
        ' message.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub

        Dim h As String
        Dim z As String
        z = HScrollBar11.Value
        h = z
        ' Pads to three digits. Example: value 7 gives "NL0007;".
        If Len(h) = 1 Then h = "00" & h
        If Len(h) = 2 Then h = "0" & h
        h = "NL0" & h
        SerialPort1.Write(h + ";")

    End Sub

    Private Sub HScrollBar12_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar12.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS12)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub

        Dim z As String : Dim h As String
        z = HScrollBar12.Value
        h = z
        ' Pads to three digits. Example: value 5 shows "50Hz" in Label12 and sends "BP11005;".
        If Len(h) = 1 Then h = "00" & h
        If Len(h) = 2 Then h = "0" & h
        Label12.Text = Val(h) * 10 & "Hz"
        h = "BP11" & h
        SerialPort1.Write(h + ";")
    End Sub

    Private Sub Button143_Click(sender As Object, e As EventArgs) Handles Button143.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT143)") : Exit Sub
        If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        ' The button's ForeColor serves as the current state and is not changed here. Red sends
        ' the 0 setting, any other colour sends 1, and each setting is followed by the bare "FS;"
        ' command.
        If Button143.ForeColor = Color.Red Then
            SerialPort1.Write("FS0;")
            SerialPort1.Write("FS;")
        Else
            SerialPort1.Write("FS1;")
            SerialPort1.Write("FS;")
        End If
    End Sub

    Private Sub Button144_Click(sender As Object, e As EventArgs) Handles Button144.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT144)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        ' Same pattern as Button143, using settings 2 and 3, and also skipped for FT991 and
        ' FT991A.
        If Button144.ForeColor = Color.Red Then
            SerialPort1.Write("FS2;")
            SerialPort1.Write("FS;")
        Else
            SerialPort1.Write("FS3;")
            SerialPort1.Write("FS;")

        End If
    End Sub

    Private Sub FTdx101NewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FTdx101NewsToolStripMenuItem.Click
        On Error Resume Next
        ' A failure to launch the default handler is swallowed by On Error Resume Next.
        Process.Start("http://site1.example/ftdx101mp/")
    End Sub

    Private Sub Wlog2000newsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Wlog2000newsToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("http://site2.example/wlog2000/wlog/")
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        On Error Resume Next
        ' On each tick with the CAT port usable, clears RoofingFilter and reruns the full command
        ' refresh. DoEvents keeps the UI responsive between ticks.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        RoofingFilter = 0
        BottoneResetRenewCat()
        Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub Button148_Click(sender As Object, e As EventArgs) Handles Button148.Click
        AzioneButton148()
    End Sub

    Private Sub AzioneButton148()
        On Error Resume Next
        ' Zeroing NumeroAntennaUguale before AutoAntenna starts its matching afresh. With
        ' detection unchecked, only the labels are set to "OFF".
        If ChkAntMain.Checked = True Then
            NumeroAntennaUguale = 0
            AutoAntenna()
        Else
            LblDetectAnt.Text = "OFF" : LblDetectAntSub.Text = "OFF"
        End If
        If ChkAntWiFi.Checked = True Then
            NumeroAntennaWifiUguale = 0
            AutoAntennaWiFi()
        Else
            LblDetectAntWifi.Text = "OFF"
        End If

        ' Clears the menu state, restarts both timers and re-enables Button3 before the refresh.
        ' The refresh itself still exits when the CAT port is closed.
        xxMnu = ""
        MenuEX = 0
        Timer1.Start()
        Timer2.Start()
        Button3.Enabled = True
        BottoneResetRenewCat()
    End Sub


    Public Sub BottoneResetRenewCat()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        Timer1.Start()
        MenuRTTY = 0
        MenuEX = 0
        ' Button148 is Lime while the refresh runs and LightGray after it returns.
        Button148.BackColor = Color.Lime
        RoofingFilter = 0
        ResetRenewCat()
        Button148.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Performs no port check itself; BottoneResetRenewCat does that. If called with the port
    ''' closed, the failing ID write is skipped and RichiestaComandi still runs.
    ''' </summary>
    Public Sub ResetRenewCat()
        On Error Resume Next

        Timer1.Start()
        MenuRTTY = 0
        ' The identification query is sent only while LblDMP still shows the detection prompt.
        If LblDMP.Text = "DETECT RTX" Then SerialPort1.Write("ID;")
        xxMnu = ""
        MenuEX = 0
        RichiestaComandi()
    End Sub

    Private Sub CmbDataBits2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDataBits2.SelectedIndexChanged
        ' Has no error trap, so combo text that cannot convert to a valid setting raises an
        ' exception. Every settings change flags itself by turning Button50's text red.
        SerialPort2.DataBits = CmbDataBits2.Text : Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbDataBits3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDataBits3.SelectedIndexChanged
        SerialPort3.DataBits = CmbDataBits3.Text : Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbStopBit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStopBit2.SelectedIndexChanged
        SerialPort2.StopBits = CmbStopBit2.Text : Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbStopBit3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStopBit3.SelectedIndexChanged
        SerialPort3.StopBits = CmbStopBit3.Text : Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbParity2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbParity2.SelectedIndexChanged
        ' Only the first character is used, and it must be the digit of the System.IO.Ports.Parity
        ' value, 0 for None through 4 for Space.
        SerialPort2.Parity = Val(Mid(CmbParity2.Text, 1, 1)) : Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbParity3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbParity3.SelectedIndexChanged
        SerialPort3.Parity = Val(Mid(CmbParity3.Text, 1, 1)) : Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbBaud3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBaud3.SelectedIndexChanged
        On Error Resume Next
        COMBaud3 = CmbBaud3.Text
        SerialPort3.BaudRate = COMBaud3
        Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbPort3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPort3.SelectedIndexChanged
        On Error Resume Next
        ' Once SpegniComRS232 is above zero, the port name is left unchanged and the user is told
        ' to restart.
        If SpegniComRS232 > 0 Then
            MsgBox("To change the COM you have to RESTART THE SOFTWARE!", vbInformation)
            Exit Sub
        End If
        ' The name is stored in COMPort4 before it is applied to SerialPort3. If the port is
        ' already open, the PortName assignment throws and On Error Resume Next skips it.
        COMPort4 = CmbPort3.Text

        SerialPort3.PortName = COMPort4
        Button50.ForeColor = Color.Red
    End Sub

    Private Sub SetCommands(commandsToSet() As String)
        ' Stores a reference to the caller's array, not a copy, so later changes the caller makes
        ' are seen through currentCommands.
        currentCommands = commandsToSet
    End Sub

    Private Sub Button141_Click(sender As Object, e As EventArgs) Handles Button141.Click

    End Sub

    Private Sub Button145_Click(sender As Object, e As EventArgs) Handles Button145.Click
        ' Uses Try/Catch instead of On Error, so errors such as a busy or missing port are
        ' reported to the user.
        If Not SerialPort1.IsOpen OrElse Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT145)", vbInformation) : Exit Sub
        Try
            If Not SerialPort3.IsOpen Then
                SerialPort3.Open()
                Button145.Text = "COM OPEN"
                Button145.ForeColor = Color.Red
                ' Opening the second port triggers a command refresh right away.
                RichiestaComandi()
            Else
                ' Closing discards pending input and output first, and DoEvents lets queued UI
                ' work run before Close.
                SerialPort3.DiscardInBuffer()
                SerialPort3.DiscardOutBuffer()
                Button145.Text = "OPEN COM"
                Button145.ForeColor = Color.Black
                Windows.Forms.Application.DoEvents()
                SerialPort3.Close()
            End If
        Catch ex As Exception
            MsgBox("COM port EXT2 error: " & ex.Message,
                        vbExclamation)
        End Try
    End Sub

    Private Sub Button134_Click(sender As Object, e As EventArgs) Handles Button134.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT134)") : Exit Sub
        ' Red sends the "0000" form of the command and any other colour sends "0001". Unlike
        ' Button142, this button has no radio exclusion.
        If Button134.ForeColor = Color.Red Then
            SerialPort1.Write("CO020000;")
        Else
            SerialPort1.Write("CO020001;")
        End If

    End Sub

    Private Sub Button142_Click(sender As Object, e As EventArgs) Handles Button142.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT142)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub
        If Button142.ForeColor = Color.Red Then
            SerialPort1.Write("CO120000;")
        Else
            SerialPort1.Write("CO120001;")
        End If
    End Sub

    Private Sub ChkRTS_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRTS.CheckedChanged
        On Error Resume Next
        Button50.ForeColor = Color.Red
        If ChkRTS.Checked Then
            ' Changes RtsEnable on SerialPort1 directly, and Button50 is flagged red as with the
            ' other settings.
            SerialPort1.RtsEnable = True
        Else
            SerialPort1.RtsEnable = False
        End If
    End Sub

    Private Sub Button147_Click(sender As Object, e As EventArgs) Handles Button147.Click
        ' Each clear button empties its text boxes and then runs the same full refresh as
        ' Button148.
        RichTextBox2.Text = ""
        AzioneButton148()
    End Sub

    Private Sub Button146_Click(sender As Object, e As EventArgs) Handles Button146.Click
        RichTextBox1.Text = ""
        AzioneButton148()
    End Sub


    Private Sub HistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoryToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("http://site1.example/ftdx101cat/history.htm")
    End Sub

    Private Sub Button149_Click(sender As Object, e As EventArgs) Handles Button149.Click
        TxtCAT.Text = ""
        TxtCatTX.Text = ""
        AzioneButton148()
    End Sub

    Private Sub CbSWRpwr_CheckedChanged(sender As Object, e As EventArgs) Handles CbSWRpwr.CheckedChanged
        On Error Resume Next
        Button50.ForeColor = Color.Red
    End Sub


    Private Sub Button155_Click(sender As Object, e As EventArgs) Handles Button155.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT155)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        ' These four antenna buttons each send one fixed AN command and do nothing, with no
        ' message, for the radios listed.
        SerialPort1.Write("AN01;")
    End Sub

    Private Sub Button154_Click(sender As Object, e As EventArgs) Handles Button154.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT154)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SerialPort1.Write("AN02;")
    End Sub


    Private Sub Button153_Click(sender As Object, e As EventArgs) Handles Button153.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT153)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SerialPort1.Write("AN03;")
    End Sub

    Private Sub Button152_Click(sender As Object, e As EventArgs) Handles Button152.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT152)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SerialPort1.Write("AN11;")
    End Sub

End Class
