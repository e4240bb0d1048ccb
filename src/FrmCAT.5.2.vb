' Drives a CAT-controlled transceiver through SerialPort1 by writing semicolon-terminated command
' strings, and keeps the form's settings in fileini.ini and Macro.ini under AppPath2. Before
' sending, the click handlers check that the port is open and that Button13 does not read OFF. The
' two keyer buttons load a command list with SetCommands, hand polling from Timer1 to Timer7 and
' start SendCommand with MenuRTTY set to 1. The TX buttons swap the red marker between BTtxA and
' BTtxB, and that colour change drives the shared BackColorChanged handler, which re-queries both
' VFOs and runs antenna selection. Each routine uses On Error Resume Next, so a failing statement
' is skipped and the routine carries on.
Imports System
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports System.Runtime
Imports NAudio.Wave
Imports NAudio.CoreAudioApi
Imports NAudio.Wave.SampleProviders
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic
Imports System.Net.NetworkInformation
Imports System.Deployment.Internal.CodeSigning

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the RTTY memory keyer, loading the commands list into the keyer before sending
    ''' begins.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click

        On Error Resume Next

        ' The same guard appears in every click handler that talks to the radio. Either failure
        ' shows a message tagged with the button's reference and returns before anything is
        ' written.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT25)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Mid(IDrtx, 1, 5) matches any ID beginning with FT991, so both FT991 and FT991A are
        ' refused here, while FT710 and FTX1 must match exactly.
        If Mid(IDrtx, 1, 5) = "FT991" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("CAT command not available for FT710/991/991A/FTX1!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        MenuRTTY = 0
        Timer1.Start()

        If SerialPort1.IsOpen = True Then
            RichTextBox1.Text = "RTTY MEMORY KEYER:" & vbCrLf & vbCrLf
            SetCommands(commands)
            ' Timer7 takes over at the polling period typed in TxtPollingMS, for example 400 ms
            ' after LoadSettings fell back to its default. A blank box gives Val 0, which a
            ' WinForms timer rejects as an interval, and the error is skipped, leaving the
            ' previous interval.
            Timer1.Stop()
            Timer7.Interval = Val(TxtPollingMS.Text)
            Timer7.Start()
            MenuRTTY = 1
            SendCommand()
        End If
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT27)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' FA; and FB; carry no parameter, the read form of these commands, so the radio reports
        ' both VFO frequencies after SV is applied.
        SerialPort1.Write("SV;")
        SerialPort1.Write("FA;FB;")

    End Sub

    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click

        On Error Resume Next

        ' Both settings writers run before the confirmation. Because errors are skipped, the
        ' message appears whatever the writes did.
        SaveSettings()
        SaveSettings2()

        ' Button50's fore colour goes back to black here and at the end of LoadSettings, so a save
        ' and a load leave it in the same state.
        Button50.ForeColor = Color.Black
        MsgBox("OK - CONFIG SAVED", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Writes the serial-port choices, check states and keyer values to fileini.ini. Each key here
    ''' has a matching read in LoadSettings, including Chk8chr2, which is kept under the COM2-EXT
    ''' section on both sides. Check states are passed as their Boolean Checked values.
    ''' </summary>
    Private Sub SaveSettings()

        On Error Resume Next

        IniWrite(AppPath2 & "\fileini.ini", "COM1-YAESU", "COM1", CmbPort.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM1-YAESU", "BAUD1", CmbBaud1.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "COM2", CmbPort2.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "BAUD2", CmbBaud2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "DATABIT2", CmbDataBits2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "STOPBIT2", CmbStopBit2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "PARITY2", CmbParity2.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "COM3", CmbPort3.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "BAUD3", CmbBaud3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "DATABIT3", CmbDataBits3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "STOPBIT3", CmbStopBit3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "PARITY3", CmbParity3.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "Chk8chr", Chk8chr.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-EXT", "Chk8chr2", Chk8chr2.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "OnTop", "chkOnTop", ChkOnTop.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "SWR-alarm", "SWR", CbSWR.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "SWR-power", "SWRpwr", CbSWRpwr.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "SPLITx2", "Split", ChkSplit.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "RTS", "RTS", ChkRTS.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "ChkCatFreq", "ChkCatFreq", ChkCatFreq.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "Gradi", "Gradi", Gradi, False)
        IniWrite(AppPath2 & "\fileini.ini", "AutoStart", "AutoStart", ChkAutostart.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "Polling", "Polling", ChkPolling.Checked, False)
        IniWrite(AppPath2 & "\fileini.ini", "Polling", "TxtPollingMS", TxtPollingMS.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "Keyer", "TxtRPTsec", TxtRPTsec.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "Keyer", "CmbKeyer", CmbKeyer.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "ChkFT8Band", "ChkFT8Band", ChkFT8Band.Checked, False)

        ' Keeps the temperature only if it rounds to 20 through 50. For example, "45" is kept,
        ' while "abc", "10" and "60" become "38". CInt rounds, so "50.6" becomes 51 and is
        ' replaced, but "19.6" rounds to 20 and is saved as typed.
        If Not (IsNumeric(TextBox16.Text) AndAlso CInt(TextBox16.Text) >= 20) OrElse CInt(TextBox16.Text) > 50 Then TextBox16.Text = "38"
        IniWrite(AppPath2 & "\fileini.ini", "HTemperature", "HTemperature", TextBox16.Text, False)

    End Sub

    ''' <summary>
    ''' Restores the controls from the same INI keys SaveSettings writes, then loads the twelve
    ''' macro texts and titles from Macro.ini. It finishes by applying timer intervals derived from
    ''' the loaded values.
    ''' </summary>
    Private Sub LoadSettings()

        On Error Resume Next

        Dim strDisana As String = IniRead(AppPath2 & "\fileini.ini", "COM1-YAESU", "COM1", "", False)
        CmbPort.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM1-YAESU", "BAUD1", "", False)
        CmbBaud1.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "COM2", "", False)
        CmbPort2.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "BAUD2", "", False)
        CmbBaud2.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "DATABIT2", "", False)
        CmbDataBits2.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "STOPBIT2", "", False)
        CmbStopBit2.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "PARITY2", "", False)
        CmbParity2.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "COM3", "", False)
        CmbPort3.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "BAUD3", "", False)
        CmbBaud3.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "DATABIT3", "", False)
        CmbDataBits3.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "STOPBIT3", "", False)
        CmbStopBit3.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "PARITY3", "", False)
        CmbParity3.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "Chk8chr", "", False)
        ' Assigning the read string to Checked converts it to Boolean. An empty string, returned
        ' when the key is missing, cannot convert and raises, so the skipped assignment leaves the
        ' box as it was. The same holds for every check box below.
        Chk8chr.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "COM2-EXT", "Chk8chr2", "", False)
        Chk8chr2.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "OnTop", "chkOnTop", "", False)
        ChkOnTop.Checked = strDisana

        ' Only switches TopMost on. An unchecked box leaves the form's current TopMost setting
        ' alone.
        If ChkOnTop.Checked = True Then
            TopMost = True
        End If

        strDisana = IniRead(AppPath2 & "\fileini.ini", "SWR-alarm", "SWR", "", False)
        CbSWR.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "SWR-power", "SWRpwr", "", False)
        CbSWRpwr.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "SPLITx2", "Split", "", False)
        ChkSplit.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "RTS", "RTS", "", False)
        ChkRTS.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "ChkCatFreq", "ChkCatFreq", "", False)
        ChkCatFreq.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "Gradi", "Gradi", "", False)
        Gradi = strDisana

        ' Only "C" or a blank value gives the Celsius label. Any other stored value, "F" included,
        ' gives the Fahrenheit placeholder.
        If Gradi = "C" Or Trim(Gradi) = "" Then
            LblTEMP.Text = "0 °C"
        Else
            LblTEMP.Text = "- °F"
        End If

        strDisana = IniRead(AppPath2 & "\fileini.ini", "Autostart", "Autostart", "", False)
        ChkAutostart.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "Polling", "Polling", "", False)
        ChkPolling.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "Polling", "TxtPollingMS", "", False)
        TxtPollingMS.Text = strDisana

        ' Only a value of at least 100, the minimum the box accepts, is used; a lower value, a
        ' blank entry or non-numeric text reaches the 400 ms default.
        If Val(TxtPollingMS.Text) >= 100 And Trim(TxtPollingMS.Text) <> "" Then
            ' Only Timer1 and Timer5 take the polling period here. Timer7 reads the same box when
            ' a keyer button starts it.
            Timer1.Interval = Val(Trim(TxtPollingMS.Text))
            Timer5.Interval = Val(Trim(TxtPollingMS.Text))
        Else
            TxtPollingMS.Text = "400"
            Timer1.Interval = 400
            Timer5.Interval = 400
        End If

        strDisana = IniRead(AppPath2 & "\fileini.ini", "Keyer", "txtRPTsec", "", False)
        TxtRPTsec.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "Keyer", "CmbKeyer", "", False)
        CmbKeyer.Text = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "ChkFT8Band", "ChkFT8Band", "", False)
        ChkFT8Band.Checked = strDisana

        strDisana = IniRead(AppPath2 & "\fileini.ini", "HTemperature", "HTemperature", "", False)
        ' An empty or non-numeric value makes this comparison raise. Execution resumes at the next
        ' line, which shows the raw text, and SaveSettings later turns it into 38. The same 20 to
        ' 50 range accepted when saving passes here.
        If strDisana Is Nothing OrElse strDisana < 20 OrElse strDisana > 50 Then strDisana = 38
        TextBox16.Text = Trim(strDisana)

        '' MACROS TEXT
        '1
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro1", "", False)
        ' Macro n goes to TextBox n+1, so Macro1 fills TextBox2 and Macro12 fills TextBox13. A
        ' missing text stays blank.
        TextBox2.Text = strDisana

        '2
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro2", "", False)
        TextBox3.Text = strDisana

        '3
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro3", "", False)
        TextBox4.Text = strDisana

        '4
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro4", "", False)
        TextBox5.Text = strDisana

        '5
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro5", "", False)
        TextBox6.Text = strDisana

        '6
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro6", "", False)
        TextBox7.Text = strDisana

        '7
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro7", "", False)
        TextBox8.Text = strDisana

        '8
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro8", "", False)
        TextBox9.Text = strDisana

        '9
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro9", "", False)
        TextBox10.Text = strDisana

        '10
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro10", "", False)
        TextBox11.Text = strDisana

        '11
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro11", "", False)
        TextBox12.Text = strDisana

        '12
        strDisana = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro12", "", False)
        TextBox13.Text = strDisana

        '' MACROS TITLE

        '1
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE1", "", False)
        ' Titles come from the MACRO section and land on Label251+n, so TITLE1 goes to Label252. A
        ' blank title is replaced by the prompt text.
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label252.Text = strDisana

        '2
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE2", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label253.Text = strDisana

        '3
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE3", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label254.Text = strDisana

        '4
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE4", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label255.Text = strDisana

        '5
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE5", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label256.Text = strDisana

        '6
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE6", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label257.Text = strDisana

        '7
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE7", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label258.Text = strDisana

        '8
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE8", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label259.Text = strDisana

        '9
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE9", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label260.Text = strDisana

        '10
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE10", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label261.Text = strDisana

        '11
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE11", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label262.Text = strDisana

        '12
        strDisana = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE12", "", False)
        If Trim(strDisana) = "" Then strDisana = "CLICK FOR MACRO TITLE"
        Label263.Text = strDisana

        Button196.ForeColor = Color.Black
        Button50.ForeColor = Color.Black

        ' TxtRPTsec holds seconds, so "5" gives 5000 ms. A blank or zero value gives an interval
        ' the timer rejects, and the skipped error keeps the old interval.
        Timer6.Interval = Val(TxtRPTsec.Text) * 1000

    End Sub

    ''' <summary>
    ''' Toggles the first digit of the FR setting from BTrxA's colour, while the current VFOB value
    ''' is sent unchanged as the second digit.
    ''' </summary>
    Private Sub BTrxA_Click(sender As Object, e As EventArgs) Handles BTrxA.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTrxA)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The parameterless FR; read is written ahead of the set command.
        SerialPort1.Write("FR;")

        ' With BTrxA lime and VFOB holding "1", the string sent is "FR11;". Otherwise it is
        ' "FR01;".
        If BTrxA.BackColor = Color.Lime Then
            SerialPort1.Write("FR1" & Trim(VFOB) & ";")
        Else
            SerialPort1.Write("FR0" & Trim(VFOB) & ";")
        End If

    End Sub

    Private Sub BTrxB_Click(sender As Object, e As EventArgs) Handles BTrxB.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTrxB)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        SerialPort1.Write("FR;")

        If BTrxB.BackColor = Color.Lime Then
            ' Mirrors BTrxA with the digits swapped. VFOA keeps the first position and the second
            ' follows BTrxB's colour, so VFOA "0" with BTrxB lime sends "FR01;".
            SerialPort1.Write("FR" & Trim(VFOA) & "1;")
        Else
            SerialPort1.Write("FR" & Trim(VFOA) & "0;")
        End If

        ' This handler ends with an AC; read, which BTrxA_Click does not send.
        SerialPort1.Write("AC;")

    End Sub

    ''' <summary>
    ''' Switches transmission between the two VFOs, choosing the direction by whether BTtxA is
    ''' currently red, then updates both buttons' colours to show the new side.
    ''' </summary>
    Private Sub BTtxA_Click(sender As Object, e As EventArgs) Handles BTtxA.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTtxA)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If BTtxA.BackColor = Color.Red Then
            ' FT710 IDs use FT0/FT1, and all other radios use FT2/FT3, for the same pair of
            ' choices.
            If Mid(IDrtx, 1, 5) = "FT710" Then
                SerialPort1.Write("FT1;")
            Else
                SerialPort1.Write("FT3;")
            End If

            ' Radios whose ID begins with FTDX101 also receive ST1; followed by the ST; read when
            ' moving to the second VFO.
            If Mid(IDrtx, 1, 7) = "FTDX101" Then
                SerialPort1.Write("ST1;ST;")
            End If

            ' Each BackColor change raises Button_BackColorChanged at once, so the VFO query and
            ' antenna selection run for each button whose colour actually changes, before
            ' MAINSUBWiFi is set below.
            BTtxA.BackColor = Color.Gainsboro
            BTtxB.BackColor = Color.Red
            Button170.ForeColor = Color.Red
            MAINSUBWiFi = 0

        Else
            If Mid(IDrtx, 1, 5) = "FT710" Then
                SerialPort1.Write("FT0;")
            Else
                SerialPort1.Write("FT2;")
            End If
            BTtxA.BackColor = Color.Red
            BTtxB.BackColor = Color.Gainsboro
            Button171.ForeColor = Color.Black
            Button170.ForeColor = Color.Black
        End If

        SerialPort1.Write("AC;")
        ' Repaints both buttons and processes pending messages so the new colours appear before
        ' the handler returns.
        BTtxA.Refresh()
        BTtxB.Refresh()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Uses the same test on BTtxA's colour as BTtxA_Click, so clicking either button swaps the
    ''' transmit side. Unlike BTtxA_Click, it leaves MAINSUBWiFi to the colour-change handler.
    ''' </summary>
    Private Sub BTtxB_Click(sender As Object, e As EventArgs) Handles BTtxB.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTtxB)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If BTtxA.BackColor = Color.Red Then
            If Mid(IDrtx, 1, 5) = "FT710" Then
                SerialPort1.Write("FT1;")
            Else
                SerialPort1.Write("FT3;")
            End If

            If Mid(IDrtx, 1, 7) = "FTDX101" Then
                SerialPort1.Write("ST1;ST;")
            End If

            BTtxA.BackColor = Color.Gainsboro
            BTtxB.BackColor = Color.Red
            Button170.ForeColor = Color.Red
        Else
            If Mid(IDrtx, 1, 5) = "FT710" Then
                SerialPort1.Write("FT0;")
            Else
                SerialPort1.Write("FT2;")
            End If
            BTtxA.BackColor = Color.Red
            BTtxB.BackColor = Color.Gainsboro
            Button171.ForeColor = Color.Black
            Button170.ForeColor = Color.Black
        End If

        SerialPort1.Write("AC;")
        BTtxA.Refresh()
        BTtxB.Refresh()
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Runs whenever either TX button changes colour, including changes made by code. When either
    ''' antenna option is checked, it re-reads both VFO frequencies and runs the selected automatic
    ''' antenna routines.
    ''' </summary>
    Private Sub Button_BackColorChanged(sender As Object, e As EventArgs) Handles BTtxA.BackColorChanged, BTtxB.BackColorChanged

        On Error Resume Next

        ' Returns without a message, because this handler also fires from code rather than only
        ' from a user click.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        If (ChkAntWiFi.Checked = True Or ChkAntMain.Checked = True) Then
            SerialPort1.Write("FA;FB;")
            If ChkAntMain.Checked Then AutoAntenna()
            If ChkAntWiFi.Checked Then

                ' MAINSUBWiFi records the transmit side for AutoAntennaWiFi: 0 while BTtxA is red,
                ' and 1 otherwise.
                If BTtxA.BackColor = Color.Red Then
                    MAINSUBWiFi = 0
                Else
                    MAINSUBWiFi = 1
                End If

                AutoAntennaWiFi()

            End If
        End If

    End Sub


    ''' <summary>
    ''' Writes AC002; and then the parameterless AC; read, so the radio reports the resulting
    ''' setting. The Sub has no Handles clause.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs)

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT30)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        SerialPort1.Write("AC002;")
        SerialPort1.Write("AC;")

    End Sub

    ''' <summary>
    ''' Starts the PSK memory keyer with commands2. It goes through the same checks, model
    ''' exclusions and Timer1-to-Timer7 hand-over as the RTTY keyer in Button25_Click.
    ''' </summary>
    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT46)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If Mid(IDrtx, 1, 5) = "FT991" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("CAT command not available for FT710/991/991A/FTX1!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If SerialPort1.IsOpen = True Then
            RichTextBox1.Text = "PSK MEMORY KEYER" & vbCrLf & vbCrLf
            SetCommands(commands2)
            Timer1.Stop()
            Timer7.Interval = Val(TxtPollingMS.Text)
            Timer7.Start()
            MenuRTTY = 1
            SendCommand()   ' CAT PSK MEMORY KEYER
        End If

    End Sub

End Class
