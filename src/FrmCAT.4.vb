' Loads and saves the form's stored configuration and handles the VFO receive and transmit buttons
' of the CAT panel. LoadSettings copies serial-port, option, keyer and macro values from two INI
' files under AppPath2 into controls and timers. SaveSettings2 and LoadSettings2 round-trip a
' second set of options through My.Settings, including up to twelve NudRepeatF values packed into
' one semicolon-separated string. The click handlers send semicolon-terminated command strings
' through SafeWrite only while SerialPort1 is open and Button13 does not read "OFF". Swapping the
' transmit buttons' colours fires Button_BackColorChanged, which re-queries both VFOs and
' reselects the antenna. Every method runs under On Error Resume Next, so a failing statement is
' skipped and the rest still executes.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each key is read with an empty default and its string is assigned straight to a control. For
    ''' a CheckBox, Checked = ReadINI converts text such as "True" or "False" to Boolean. An empty
    ''' or unparsable value raises a conversion error, which is skipped, so that control keeps its
    ''' designer state.
    ''' </summary>
    Private Sub LoadSettings()
        On Error Resume Next

        Dim ReadINI As String
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM1-YAESU", "COM1", "", False)
        CmbPort.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM1-YAESU", "BAUD1", "", False)
        CmbBaud1.Text = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "COM2", "", False)
        CmbPort2.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "BAUD2", "", False)
        CmbBaud2.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "DATABIT2", "", False)
        CmbDataBits2.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "STOPBIT2", "", False)
        CmbStopBit2.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "PARITY2", "", False)
        CmbParity2.Text = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "COM3", "", False)
        CmbPort3.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "BAUD3", "", False)
        CmbBaud3.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "DATABIT3", "", False)
        CmbDataBits3.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "STOPBIT3", "", False)
        CmbStopBit3.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM3-EXT", "PARITY3", "", False)
        CmbParity3.Text = ReadINI


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-SPE", "Chk8chr", "", False)
        Chk8chr.Checked = ReadINI


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "COM2-EXT", "Chk8chr2", "", False)
        Chk8chr2.Checked = ReadINI


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "OnTop", "chkOnTop", "", False)
        ChkOnTop.Checked = ReadINI
        ' TopMost is only ever switched on here. A stored False leaves whatever TopMost value the
        ' form already had.
        If ChkOnTop.Checked = True Then
            Me.TopMost = True
        End If


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "SWR-alarm", "SWR", "", False)
        CbSWR.Checked = ReadINI


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "SWR-power", "SWRpwr", "", False)
        CbSWRpwr.Checked = ReadINI


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "SPLITx2", "Split", "", False)
        ChkSplit.Checked = ReadINI


        ReadINI = IniRead(AppPath2 & "\fileini.ini", "RTS", "RTS", "", False)
        ChkRTS.Checked = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "ChkCatFreq", "ChkCatFreq", "", False)
        ChkCatFreq.Checked = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "Gradi", "Gradi", "", False)
        ' "C" or a blank value selects the Celsius placeholder; any other text, for example "F",
        ' shows the Fahrenheit placeholder.
        Gradi = ReadINI
        If Gradi = "C" Or Trim(Gradi) = "" Then
            LblTEMP.Text = "0 °C"
        Else : LblTEMP.Text = "- °F"
        End If

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "Autostart", "Autostart", "", False)
        ChkAutostart.Checked = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "Polling", "Polling", "", False)
        ChkPolling.Checked = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "Polling", "TxtPollingMS", "", False)
        TxtPollingMS.Text = ReadINI
        ' The stored value is used for both Timer1 and Timer5 when it is at least 100, the minimum
        ' the box accepts. A lower, blank or non-numeric value writes 400 back to the box and uses
        ' 400 ms for both.
        If Val(TxtPollingMS.Text) >= 100 And Trim(TxtPollingMS.Text) <> "" Then
            ' Val reads only the leading number, so a stored "250ms" gives 250 for both timers,
            ' while "50" falls to the 400 ms branch.
            Timer1.Interval = Val(Trim(TxtPollingMS.Text))
            Timer5.Interval = Val(Trim(TxtPollingMS.Text))
        Else : TxtPollingMS.Text = "400"
            Timer1.Interval = 400
            Timer5.Interval = 400
        End If

        'KEYER
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "Keyer", "txtRPTsec", "", False)
        TxtRPTsec.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\fileini.ini", "Keyer", "CmbKeyer", "", False)
        CmbKeyer.Text = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "ChkFT8Band", "ChkFT8Band", "", False)
        ChkFT8Band.Checked = ReadINI

        ReadINI = IniRead(AppPath2 & "\fileini.ini", "HTemperature", "HTemperature", "", False)
        ' Values from 20 to 50 are kept, as SAVE keeps them; anything else becomes 38.
        If ReadINI Is Nothing OrElse ReadINI < 20 OrElse ReadINI > 50 Then
            ReadINI = 38
        End If
        ' On the fallback path, the Integer 38 assigned above is stored back as the string "38"
        ' before it is trimmed into TextBox16.
        TextBox16.Text = Trim(ReadINI)


        '*** MACRO ***
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro1", "", False)
        TextBox2.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro2", "", False)
        TextBox3.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro3", "", False)
        TextBox4.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro4", "", False)
        TextBox5.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro5", "", False)
        TextBox6.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro6", "", False)
        TextBox7.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro7", "", False)
        TextBox8.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro8", "", False)
        TextBox9.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro9", "", False)
        TextBox10.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro10", "", False)
        TextBox11.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro11", "", False)
        TextBox12.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "Macro", "Macro12", "", False)
        TextBox13.Text = ReadINI

        ' Titles TITLE1 to TITLE12 are loaded into Label252 to Label263. A blank title is replaced
        ' by the prompt text so the label stays visible and clickable.
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE1", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label252.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE2", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label253.Text = ReadINI

        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE3", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label254.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE4", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label255.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE5", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label256.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE6", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label257.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE7", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label258.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE8", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label259.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE9", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label260.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE10", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label261.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE11", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label262.Text = ReadINI
        ReadINI = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE12", "", False)
        If Trim(ReadINI) = "" Then ReadINI = "CLICK FOR MACRO TITLE"
        Label263.Text = ReadINI

        Button196.ForeColor = Color.Black
        Button50.ForeColor = Color.Black
        ' The box holds seconds, so "5" gives 5000 ms. A blank or zero box gives 0, which a
        ' WinForms Timer rejects because its Interval must be at least 1; that error is skipped
        ' and Timer6 keeps its previous interval.
        Timer6.Interval = Val(TxtRPTsec.Text) * 1000
    End Sub

    ''' <summary>
    ''' Copies control states into My.Settings and persists them with the final Save call.
    ''' LoadSettings2 reads back the same keys, so any key renamed here must be renamed there too.
    ''' </summary>
    Public Sub SaveSettings2()
        On Error Resume Next

        ' No selection (-1) is turned into an empty string, so the stored value is kept rather than
        ' overwritten.
        Dim SelectedDevice As String = If(ComboBoxSources.SelectedIndex < 0, "", ComboBoxSources.SelectedIndex.ToString())
        Dim selectedResolution As String = If(ComboBoxModes.SelectedIndex < 0, "", ComboBoxModes.SelectedIndex.ToString())
        Dim selectedInput As String = TextBox1.Text  ' Leggi il valore del TextBox1

        If Not String.IsNullOrEmpty(SelectedDevice) Then
            My.Settings.device = SelectedDevice
        End If
        If Not String.IsNullOrEmpty(selectedResolution) Then
            My.Settings.resolution = selectedResolution
        End If
        ' An empty TextBox1 also leaves the stored input unchanged, matching the index handling
        ' above.
        If Not String.IsNullOrEmpty(selectedInput) Then
            My.Settings.input = selectedInput
        End If


        '----------------------------

        My.Settings.PortPTT = CmbPortPTT.Text
        My.Settings.AudioKeyerInputRx = cmbInputRx.Text
        My.Settings.AudioKeyerMonitorOut = cmbMonitorOut.Text
        My.Settings.AudioKeyerTxOut = cmbTxOut.Text
        My.Settings.RTSPTT = RadioButtonRtsPTT.Checked
        My.Settings.DTRPTT = RadioButtonDtrPTT.Checked
        My.Settings.SpacePTT = ChkSpacePTT.Checked
        My.Settings.TxtTunePower = TxtTunePower.Text
        ' ZoomMode is taken from the isProportionalMode field rather than from a control.
        My.Settings.ZoomMode = isProportionalMode
        My.Settings.ChkRecPlaySave = ChkRecPlaySave.Checked
        My.Settings.ChkPlayKeyer = ChkPlayKeyer.Checked
        My.Settings.ChkFH2 = ChkFH2.Checked
        My.Settings.ChkPlayTxMonitor = ChkPlayTxMonitor.Checked
        My.Settings.txtCatStart = txtCatStart.Text
        My.Settings.txtCatEnd = txtCatEnd.Text
        My.Settings.AudioVolInput = HScrVolInput.Value
        My.Settings.AudioVolMonitor = HScrVolMonitor.Value
        My.Settings.AudioVolTx = HScrVolTx.Value
        My.Settings.ChkCATTx = ChkCATTx.Checked
        My.Settings.ChkMonBeep = ChkMonBeep.Checked
        My.Settings.TxtBeepMs = TxtBeepMs.Value  ' Converting Decimal to Integer
        My.Settings.TxtBeepHz = TxtBeepHz.Value  ' Converting Decimal to Integer
        My.Settings.chkMp3 = chkMp3.Checked

        ' Each NudRepeatF control is searched for by name through all nested containers, and only
        ' a NumericUpDown is used. A separator goes before every value except the first, so values
        ' 1, 2.5 and 3 give "1;2.5;3". InvariantCulture keeps "." as the decimal mark on any
        ' system locale.
        Dim repeatValuesString As String = ""
        For j As Integer = 1 To 12
            Dim ctrls() As Control = Me.Controls.Find($"NudRepeatF{j}", True)
            If ctrls.Length > 0 Then
                Dim repeatF As NumericUpDown = TryCast(ctrls(0), NumericUpDown)
                If repeatF IsNot Nothing Then
                    If j > 1 Then repeatValuesString &= ";"
                    repeatValuesString &= repeatF.Value.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
            End If
        Next

        My.Settings.RepeatF1F12 = repeatValuesString

        ' END CONVOCAZIONE VARIABILI ORIGINALI
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Reverses SaveSettings2. Device and resolution were stored as index strings, so CInt turns
    ''' "2" back into SelectedIndex 2. An index beyond the combo's item count throws, and that
    ''' assignment is skipped.
    ''' </summary>
    Public Sub LoadSettings2()
        On Error Resume Next

        ' Caricamento dei valori salvati
        Dim savedDevice As String = My.Settings.device
        Dim savedResolution As String = My.Settings.resolution
        Dim savedInput As String = My.Settings.input

        If Not String.IsNullOrEmpty(savedDevice) Then
            ComboBoxSources.SelectedIndex = CInt(savedDevice)
        End If
        If Not String.IsNullOrEmpty(savedResolution) Then
            ComboBoxModes.SelectedIndex = CInt(savedResolution)
        End If
        If Not String.IsNullOrEmpty(savedInput) Then
            TextBox1.Text = savedInput
        End If

        ' Caricamento delle checkbox
        CmbPortPTT.Text = My.Settings.PortPTT
        RadioButtonRtsPTT.Checked = My.Settings.RTSPTT
        RadioButtonDtrPTT.Checked = My.Settings.DTRPTT
        ChkSpacePTT.Checked = My.Settings.SpacePTT
        TxtTunePower.Text = My.Settings.TxtTunePower

        ChkRecPlaySave.Checked = My.Settings.ChkRecPlaySave
        ChkPlayKeyer.Checked = My.Settings.ChkPlayKeyer
        ChkFH2.Checked = My.Settings.ChkFH2
        ChkPlayTxMonitor.Checked = My.Settings.ChkPlayTxMonitor
        ' If none of the three playback options comes back checked, ChkFH2 is forced on so that at
        ' least one of them is always selected.
        If ChkRecPlaySave.Checked = False AndAlso
            ChkPlayKeyer.Checked = False AndAlso
            ChkFH2.Checked = False Then
            ChkFH2.Checked = True
        End If

        txtCatStart.Text = My.Settings.txtCatStart
        txtCatEnd.Text = My.Settings.txtCatEnd

        ' These scroll values are assigned without clamping. A stored value outside a bar's
        ' Minimum to Maximum range throws, and that bar keeps its current position.
        HScrVolInput.Value = My.Settings.AudioVolInput
        HScrVolMonitor.Value = My.Settings.AudioVolMonitor
        HScrVolTx.Value = My.Settings.AudioVolTx

        ' Converts each percentage to a 0 to 1 fraction for the audio fields. For example, 75
        ' becomes 0.75.
        inputVolume = HScrVolInput.Value / 100.0F
        monitorVolume = HScrVolMonitor.Value / 100.0F
        txVolume = HScrVolTx.Value / 100.0F

        LblVolInput.Text = HScrVolInput.Value & "%"
        LblVolMonitor.Text = HScrVolMonitor.Value & "%"
        LblVolTx.Text = HScrVolTx.Value & "%"
        ChkCATTx.Checked = My.Settings.ChkCATTx
        ChkMonBeep.Checked = My.Settings.ChkMonBeep
        ' Unlike the scroll bars, the beep values are clamped into the control's range first. With
        ' Minimum 10 and Maximum 2000, a stored 5000 becomes 2000 and a stored 0 becomes 10.
        TxtBeepMs.Value = Math.Max(TxtBeepMs.Minimum, Math.Min(TxtBeepMs.Maximum, My.Settings.TxtBeepMs))  ' Converting Integer to Decimal
        TxtBeepHz.Value = Math.Max(TxtBeepHz.Minimum, Math.Min(TxtBeepHz.Maximum, My.Settings.TxtBeepHz))  ' Converting Integer to Decimal
        chkMp3.Checked = My.Settings.chkMp3

        ' Only the first twelve entries are used, and entry j goes to NudRepeatF(j + 1). An entry
        ' that does not parse under InvariantCulture leaves its control unchanged. A parsed value
        ' is clamped, so "99" on a control with Maximum 10 becomes 10.
        Dim repeatValuesString As String = My.Settings.RepeatF1F12
        If Not String.IsNullOrEmpty(repeatValuesString) Then
            Dim repeatValues() As String = repeatValuesString.Split(";"c)
            For j As Integer = 0 To Math.Min(repeatValues.Length - 1, 11)
                Dim ctrls() As Control = Me.Controls.Find($"NudRepeatF{j + 1}", True)
                If ctrls.Length > 0 Then
                    Dim repeatF As NumericUpDown = TryCast(ctrls(0), NumericUpDown)
                    If repeatF IsNot Nothing Then
                        Dim value As Double
                        If Double.TryParse(repeatValues(j), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, value) Then
                            value = Math.Max(Convert.ToDouble(repeatF.Minimum), Math.Min(Convert.ToDouble(repeatF.Maximum), value))
                            repeatF.Value = CDec(value)
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sends an "FR;" query, then an FR setting whose first digit depends on BTrxA's colour and
    ''' whose second comes from the trimmed VFOB text. With BTrxA Lime and VFOB " 1", the command is
    ''' "FR11;".
    ''' </summary>
    Private Sub BTrxA_Click(sender As Object, e As EventArgs) Handles BTrxA.Click
        On Error Resume Next
        ' Or evaluates both sides; the command path needs the port open and Button13 not showing
        ' "OFF".
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTrxA)")
        Else
            SafeWrite("FR;")
            If BTrxA.BackColor = Color.Lime Then
                SafeWrite("FR1" & Trim(VFOB) & ";")
            Else : SafeWrite("FR0" & Trim(VFOB) & ";")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BTrxA with the positions swapped: VFOA text first, then this button's digit. With
    ''' VFOA "0" and BTrxB not Lime, it sends "FR00;", then "AC;".
    ''' </summary>
    Private Sub BTrxB_Click(sender As Object, e As EventArgs) Handles BTrxB.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTrxB)")
        Else
            SafeWrite("FR;")
            If BTrxB.BackColor = Color.Lime Then
                SafeWrite("FR" & Trim(VFOA) & "1;")
            Else : SafeWrite("FR" & Trim(VFOA) & "0;")
            End If
            SafeWrite("AC;")
        End If
    End Sub

    ''' <summary>
    ''' Toggles the transmit side based on whether BTtxA is currently red. The command depends on
    ''' the radio model read from IDrtx: an FT710 gets FT1 or FT0, and any other model gets FT3 or
    ''' FT2. An FTDX101 also gets "ST1;ST;" when switching away from A. The colour swap fires
    ''' Button_BackColorChanged for the antenna logic.
    ''' </summary>
    Private Sub BTtxA_Click(sender As Object, e As EventArgs) Handles BTtxA.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTtxA)")
        Else
            If BTtxA.BackColor = Color.Red Then
                ' Mid(IDrtx, 1, 5) takes the first five characters, so an IDrtx starting "FT710"
                ' matches whatever follows.
                If Mid(IDrtx, 1, 5) = "FT710" Then
                    SafeWrite("FT1;")
                Else : SafeWrite("FT3;")
                End If
                If Mid(IDrtx, 1, 7) = "FTDX101" Then
                    SafeWrite("ST1;ST;")
                End If

                BTtxA.BackColor = Color.Gainsboro
                BTtxB.BackColor = Color.Red
                Button170.ForeColor = Color.Red
                ' MAINSUBWiFi is set only in this branch. Button_BackColorChanged assigns it again
                ' from the new colours when ChkAntWiFi is checked.
                MAINSUBWiFi = 1

            Else
                If Mid(IDrtx, 1, 5) = "FT710" Then
                    SafeWrite("FT0;")
                Else : SafeWrite("FT2;")
                End If
                BTtxA.BackColor = Color.Red
                BTtxB.BackColor = Color.Gainsboro
                Button171.ForeColor = Color.Black
                Button170.ForeColor = Color.Black
            End If
            SafeWrite("AC;")
            ' Refresh and DoEvents make the colour swap repaint before the handler returns.
            BTtxA.Refresh()
            BTtxB.Refresh()
            Application.DoEvents()
        End If
    End Sub


    ''' <summary>
    ''' Decides by BTtxA's colour, not its own, so a click on either button flips transmission to
    ''' the other side. It sends the same commands as BTtxA_Click but does not set MAINSUBWiFi.
    ''' </summary>
    Private Sub BTtxB_Click(sender As Object, e As EventArgs) Handles BTtxB.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTtxB)")
        Else
            If BTtxA.BackColor = Color.Red Then
                If Mid(IDrtx, 1, 5) = "FT710" Then
                    SafeWrite("FT1;")
                Else : SafeWrite("FT3;")
                End If
                If Mid(IDrtx, 1, 7) = "FTDX101" Then
                    SafeWrite("ST1;ST;")
                End If
                BTtxA.BackColor = Color.Gainsboro
                BTtxB.BackColor = Color.Red
                Button170.ForeColor = Color.Red
            Else
                If Mid(IDrtx, 1, 5) = "FT710" Then
                    SafeWrite("FT0;")
                Else : SafeWrite("FT2;")
                End If
                BTtxA.BackColor = Color.Red
                BTtxB.BackColor = Color.Gainsboro
                Button171.ForeColor = Color.Black
                Button170.ForeColor = Color.Black
            End If
            SafeWrite("AC;")
            BTtxA.Refresh()
            BTtxB.Refresh()
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Shared by both transmit buttons. A toggle changes two colours, so this handler can run twice
    ''' per click, and each run resends "FA;FB;". With the WiFi option on, a red BTtxA selects 0 and
    ''' anything else selects 1 before AutoAntennaWiFi runs.
    ''' </summary>
    Private Sub Button_BackColorChanged(sender As Object, e As EventArgs) Handles BTtxA.BackColorChanged, BTtxB.BackColorChanged
        On Error Resume Next


        ' Colour changes made while the port is closed or Button13 shows "OFF" send nothing.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        If ChkAntWiFi.Checked = True Or ChkAntMain.Checked = True Then
            SafeWrite("FA;FB;")
            If ChkAntMain.Checked = True Then AutoAntenna()
            If ChkAntWiFi.Checked = True Then
                If BTtxA.BackColor = Color.Red Then
                    MAINSUBWiFi = 0
                Else
                    MAINSUBWiFi = 1
                End If
                AutoAntennaWiFi()
            End If
        End If
    End Sub


    Private Sub Button30_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT30)")
        Else
            ' Uses the same open-port and Button13 guard as the other handlers, then sends
            ' "AC002;" followed by the "AC;" query.
            SafeWrite("AC002;")
            SafeWrite("AC;")
        End If

    End Sub

End Class
