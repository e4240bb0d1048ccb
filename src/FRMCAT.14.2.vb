' Sends serial CAT commands built from this form's controls: antenna buttons, two level scroll
' bars, four memory buttons, a button that cycles three CTCSS labels, and a button whose command
' depends on its colour. Before writing to SerialPort1, each sender checks that the port is open
' and that Button13 does not read "OFF". If the check fails, it either shows a message tagged with
' a reference code or exits silently. Commands are ASCII text ending in a semicolon, and level
' values are zero-padded to three digits before an IDrtx-specific prefix is added. The memory
' buttons store five slider positions and a title in fileini.ini under AppPath2, and on recall
' they resend them through HSdata, HSRport and the other level senders.
Imports System.IO.Ports

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Button151 is also listed in OtherButtonsAnt_Click's Handles clause, so both handlers run on
    ''' a click, and with the port closed both show their message.
    ''' </summary>
    Private Sub Button151_Click(sender As Object, e As EventArgs) Handles Button151.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT151)")
            Exit Sub
        End If
        ' The five listed identifiers get no command here; every other IDrtx value, including an
        ' unset one, gets AN12.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
        Else
            SerialPort1.Write("AN12;")
        End If

    End Sub

    ''' <summary>
    ''' Also wired into OtherButtonsAnt_Click, like Button151, so one click runs both guards and
    ''' both bodies.
    ''' </summary>
    Private Sub Button150_Click(sender As Object, e As EventArgs) Handles Button150.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT150)")
            Exit Sub
        End If
        ' Same exclusion list as Button151; only identifiers outside it receive AN13.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
        Else
            SerialPort1.Write("AN13;")
        End If
    End Sub


    ''' <summary>
    ''' Shared handler for the antenna buttons, including Button150 and Button151. Unlike those, it
    ''' has no On Error Resume Next.
    ''' </summary>
    Private Sub OtherButtonsAnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click, Button91.Click, Button90.Click, Button89.Click, Button74.Click, Button63.Click, Button155.Click, Button154.Click, Button153.Click, Button152.Click, Button151.Click, Button150.Click
        ' Uses Or, not OrElse, so Button13.Text is read even when the port is closed; either
        ' condition alone stops the handler.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:ANT)") : Exit Sub
        ' The same AN0;AN1; pair is written again at the end, after the automatic antenna routines
        ' have run, so it is sent both before and after them.
        SerialPort1.Write("AN0;AN1;")
        If ChkAntWiFi.Checked = True Then
            ' The counter is reset to 0 right before AutoAntennaWiFi runs, so that routine always
            ' starts from zero on a button press.
            NumeroAntennaWifiUguale = 0
            AutoAntennaWiFi()
        Else
            ' With the WiFi check box cleared, only the label is set to OFF; AutoAntennaWiFi is
            ' not called.
            LblDetectAntWifi.Text = "OFF"
        End If
        If ChkAntMain.Checked = True Then
            ' Reset to 0 before AutoAntenna, matching the WiFi branch above.
            NumeroAntennaUguale = 0
            AutoAntenna()
        Else
            ' Both the main and sub detection labels show OFF when automatic antenna handling is
            ' off.
            LblDetectAnt.Text = "OFF"
            LblDetectAntSub.Text = "OFF"
        End If
        SerialPort1.Write("AN0;AN1;")
    End Sub

    Private Sub FrmCAT_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

    End Sub


    ''' <summary>
    ''' Sends the new value first, then calls TastoRossoMem; the same pairing is used for
    ''' HScrollBar21.
    ''' </summary>
    Private Sub HScrollBar22_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar22.Scroll
        On Error Resume Next
        HSdata()
        TastoRossoMem()
    End Sub
    ''' <summary>
    ''' Reads HScrollBar22, shows it in Label139, pads it to three digits and sends it with a prefix
    ''' chosen by IDrtx; with the port unavailable it exits without a message.
    ''' </summary>
    Private Sub HSdata()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then Exit Sub
        Dim EX01041 As String
        EX01041 = HScrollBar22.Value
        ' The label gets the unpadded value, e.g. 7, while the command carries 007.
        Label139.Text = EX01041
        ' Padding order matters: a one-digit value becomes three digits here, so the two-digit
        ' test below no longer matches it. Example: 7 gives 007 and 45 gives 045. Values of 100 or
        ' more pass through unchanged.
        If Len(EX01041) = 1 Then EX01041 = "00" & EX01041
        If Len(EX01041) = 2 Then EX01041 = "0" & EX01041
        ' Several identifiers share the same prefix. If IDrtx matches no case, only the padded
        ' number is sent, e.g. "045;".
        Select Case IDrtx
            Case "FTDX10"
                EX01041 = "EX010413" & EX01041
            Case "FT710"
                EX01041 = "EX010411" & EX01041
            Case "FTDX101D"
                EX01041 = "EX010411" & EX01041
            Case "FTDX101MP"
                EX01041 = "EX010411" & EX01041
            Case "FTX1"
                EX01041 = "EX010411" & EX01041
            Case "FT991"
                EX01041 = "EX073" & EX01041
            Case "FT991A"
                EX01041 = "EX073" & EX01041
        End Select

        SerialPort1.Write(EX01041 & ";")
    End Sub

    Private Sub HScrollBar21_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar21.Scroll
        On Error Resume Next
        HSRport()
        TastoRossoMem()
    End Sub

    ''' <summary>
    ''' Same shape as HSdata, but it reads HScrollBar21, writes Label140 and uses its own prefix
    ''' table. Some identifiers get a different prefix here than in HSdata.
    ''' </summary>
    Private Sub HSRport()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then Exit Sub
        Dim EX01041 As String
        EX01041 = HScrollBar21.Value
        Label140.Text = EX01041
        ' 3 becomes 003 and 12 becomes 012 before the prefix is added.
        If Len(EX01041) = 1 Then EX01041 = "00" & EX01041
        If Len(EX01041) = 2 Then EX01041 = "0" & EX01041
        ' As in HSdata, an unmatched IDrtx sends the bare padded number followed by a semicolon.
        Select Case IDrtx
            Case "FTDX10"
                EX01041 = "EX010417" & EX01041
            Case "FTDX101D"
                EX01041 = "EX010415" & EX01041
            Case "FTDX101MP"
                EX01041 = "EX010415" & EX01041
            Case "FT710"
                EX01041 = "EX010412" & EX01041
            Case "FT991"
                EX01041 = "EX073" & EX01041
            Case "FT991A"
                EX01041 = "EX073" & EX01041
            Case "FTX1"
                EX01041 = "EX010414" & EX01041
        End Select

        SerialPort1.Write(EX01041 & ";")
    End Sub


    Private Sub ChkCatFreq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCatFreq.CheckedChanged
        On Error Resume Next


        ' Any change to the check box, on or off, turns Button50's text red; nothing is sent to
        ' the port.
        Button50.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Sets the four memory buttons' captions from the TITLE keys of sections MemAudio1 to
    ''' MemAudio4. A title that is empty or only spaces shows "Mn PRESET" instead.
    ''' </summary>
    Private Sub LoadPreset()
        On Error Resume Next

        Dim BE As String
        BE = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", "", False)
        BtMemData.Text = "M1 " & BE
        ' The fallback replaces the caption set on the line above, so a stored blank title never
        ' leaves a bare "M1 ".
        If Trim(BE) = "" Then BtMemData.Text = "M1 PRESET"

        BE = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", "", False)
        BtMemData2.Text = "M2 " & BE
        If Trim(BE) = "" Then BtMemData2.Text = "M2 PRESET"

        BE = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", "", False)
        BtMemPhone.Text = "M3 " & BE
        If Trim(BE) = "" Then BtMemPhone.Text = "M3 PRESET"


        BE = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", "", False)
        BtMemPhone2.Text = "M4 " & BE
        If Trim(BE) = "" Then BtMemPhone2.Text = "M4 PRESET"

    End Sub

    ''' <summary>
    ''' A right click saves the current five slider positions and a new title to MemAudio1; a left
    ''' click restores them and resends them. The four button colours are reset to black for any
    ''' mouse button, including ones with no case.
    ''' </summary>
    Private Sub BtMemData_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtMemData.MouseDown
        On Error Resume Next
        Select Case e.Button
            Case MouseButtons.Right
                Dim Preset As String
                Dim Titolo As String
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", "", False)
                BtMemData.Text = "M1 " & Preset
                ' Only the InputBox default is replaced; the stored title stays unchanged until
                ' the write below.
                If Trim(Preset) = "" Then Preset = " PRESET"
                ' Cancelling the InputBox returns an empty string, which is then saved as the
                ' title. LoadPreset later shows the PRESET fallback for it.
                Titolo = InputBox("Please enter Button title:", "M1 TITLE", Preset)
                ' Saves the current slider positions, not values read back from the port, so the
                ' memory holds whatever the bars show at the moment of the click.
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "DATA", HScrollBar22.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "RPORT", HScrollBar21.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "AMC", HScrollBar2.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "MIC", HScrollBar6.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "PROC", HScrollBar16.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", Titolo, False)
                BtMemData.Text = "M1 " & Titolo
                ' Exactly one PresetN indicator is left visible, marking the slot written most
                ' recently; a left-click recall does not change them.
                Preset1.Visible = True
                Preset2.Visible = False
                Preset3.Visible = False
                Preset4.Visible = False
            Case MouseButtons.Left
                Dim Preset As String
                ' A missing key returns an empty string. Assigning it to Value fails to convert,
                ' and On Error Resume Next moves on, leaving that bar unchanged while its label is
                ' set to empty.
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "DATA", "", False)
                ' Assigning Value in code does not raise the Scroll event, so nothing is sent
                ' until the HS calls below.
                HScrollBar22.Value = Preset
                Label139.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "RPORT", "", False)
                HScrollBar21.Value = Preset
                Label140.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "AMC", "", False)
                HScrollBar2.Value = Preset
                LblAMC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "MIC", "", False)
                HScrollBar6.Value = Preset
                LblMG.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "PROC", "", False)
                HScrollBar16.Value = Preset
                LblPROC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", "", False)
                BtMemData.Text = "M1 " & Preset

                ' Resends all five levels in a fixed order. Each sender checks the port itself, so
                ' with the port closed the recall only updates the controls.
                HSdata()
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()

        End Select

        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same save and recall logic as BtMemData, using section MemAudio2 and caption prefix "M2 ".
    ''' </summary>
    Private Sub BtMemData2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtMemData2.MouseDown
        On Error Resume Next
        Select Case e.Button
            Case MouseButtons.Right
                Dim Preset As String
                Dim Titolo As String
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", "", False)
                BtMemData2.Text = "M2 " & Preset
                If Trim(Preset) = "" Then Preset = "PRESET"
                Titolo = InputBox("Please enter Button title:", "M2 TITLE", Preset)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "DATA", HScrollBar22.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "RPORT", HScrollBar21.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "AMC", HScrollBar2.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "MIC", HScrollBar6.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "PROC", HScrollBar16.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", Titolo, False)
                BtMemData2.Text = "M2 " & Titolo
                Preset1.Visible = False
                ' Marks slot 2 as the last one saved and hides the other three indicators.
                Preset2.Visible = True
                Preset3.Visible = False
                Preset4.Visible = False
            Case MouseButtons.Left
                Dim Preset As String
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "DATA", "", False)
                HScrollBar22.Value = Preset
                Label139.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "RPORT", "", False)
                HScrollBar21.Value = Preset
                Label140.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "AMC", "", False)
                HScrollBar2.Value = Preset
                LblAMC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "MIC", "", False)
                HScrollBar6.Value = Preset
                LblMG.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "PROC", "", False)
                HScrollBar16.Value = Preset
                LblPROC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", "", False)
                BtMemData2.Text = "M2 " & Preset

                ' Pushes the recalled slot 2 values to the port, subject to each sender's own port
                ' check.
                HSdata()
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()
        End Select
        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Same save and recall logic, using section MemAudio3 and caption prefix "M3 ".
    ''' </summary>
    Private Sub BtMemPhone_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtMemPhone.MouseDown
        On Error Resume Next
        Select Case e.Button
            Case MouseButtons.Right
                Dim Preset As String
                Dim Titolo As String
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", "", False)
                BtMemPhone.Text = "M3 " & Preset
                If Trim(Preset) = "" Then Preset = "PRESET"
                ' The InputBox default is the stored title, or "PRESET" when that is blank.
                Titolo = InputBox("Please enter Button title:", "M3 TITLE", Preset)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "DATA", HScrollBar22.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "RPORT", HScrollBar21.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "AMC", HScrollBar2.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "MIC", HScrollBar6.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "PROC", HScrollBar16.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", Titolo, False)
                BtMemPhone.Text = "M3 " & Titolo
                Preset1.Visible = False
                Preset2.Visible = False
                Preset3.Visible = True
                Preset4.Visible = False

            Case MouseButtons.Left
                Dim Preset As String
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "DATA", "", False)
                HScrollBar22.Value = Preset
                Label139.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "RPORT", "", False)
                HScrollBar21.Value = Preset
                Label140.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "AMC", "", False)
                HScrollBar2.Value = Preset
                LblAMC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "MIC", "", False)
                HScrollBar6.Value = Preset
                LblMG.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "PROC", "", False)
                HScrollBar16.Value = Preset
                LblPROC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", "", False)
                BtMemPhone.Text = "M3 " & Preset

                ' Resends the slot 3 levels after the bars and labels have been updated.
                HSdata()
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()
        End Select

        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same save and recall logic, using section MemAudio4 and caption prefix "M4 ".
    ''' </summary>
    Private Sub BtMemPhone2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtMemPhone2.MouseDown
        On Error Resume Next
        Select Case e.Button
            Case MouseButtons.Right
                Dim Preset As String
                Dim Titolo As String
                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", "", False)
                BtMemPhone2.Text = "M4 " & Preset
                If Trim(Preset) = "" Then Preset = "PRESET"
                Titolo = InputBox("Please enter Button title:", "M4 TITLE", Preset)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "DATA", HScrollBar22.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "RPORT", HScrollBar21.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "AMC", HScrollBar2.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "MIC", HScrollBar6.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "PROC", HScrollBar16.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", Titolo, False)
                BtMemPhone2.Text = "M4 " & Titolo
                Preset1.Visible = False
                Preset2.Visible = False
                Preset3.Visible = False
                ' Slot 4 becomes the only visible indicator after a save.
                Preset4.Visible = True
            Case MouseButtons.Left
                Dim Preset As String

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "DATA", "", False)
                HScrollBar22.Value = Preset
                Label139.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "RPORT", "", False)
                HScrollBar21.Value = Preset
                Label140.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "AMC", "", False)
                HScrollBar2.Value = Preset
                LblAMC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "MIC", "", False)
                HScrollBar6.Value = Preset
                LblMG.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "PROC", "", False)
                HScrollBar16.Value = Preset
                LblPROC.Text = Preset

                Preset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", "", False)
                BtMemPhone2.Text = "M4 " & Preset

                ' Resends the slot 4 levels in the same order as the other memory buttons.
                HSdata()
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()
        End Select

        ' Runs after both cases and after an unhandled mouse button, so all four captions return
        ' to black.
        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black
    End Sub



    Private Sub BtChCTCSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChCTCSS.Click
        On Error Resume Next
        ' When Trial is the string "0", VersioneTrial runs and the caption is not changed.
        If Trial = "0" Then VersioneTrial() : Exit Sub

        ' Continues only if the main or sub mode label reads FM or FM-N; the Then branch reassigns
        ' the caption to itself, so in effect it is just the exit test.
        If LblModeMain.Text = "FM" Or LblModeMain.Text = "FM-N" Or LblModeSub.Text = "FM" Or LblModeSub.Text = "FM-N" Then BtChCTCSS.Text = BtChCTCSS.Text Else Exit Sub
        ' Cycles CTCSS OFF to ENC/DEC to ENC and back to CTCSS OFF. Any other caption is left as
        ' it is, and CodiceCTCss still runs.
        Select Case BtChCTCSS.Text
            Case "CTCSS OFF" : BtChCTCSS.Text = "ENC/DEC"
            Case "ENC/DEC" : BtChCTCSS.Text = "ENC"
            Case "ENC" : BtChCTCSS.Text = "CTCSS OFF"
        End Select
        CodiceCTCss()
    End Sub

    ''' <summary>
    ''' Unlike HSdata and HSRport, this scroll handler shows a message when the port is unavailable.
    ''' </summary>
    Private Sub HScrollBar23_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar23.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS23)") : Exit Sub
        Dim VaLoRe As String
        VaLoRe = HScrollBar23.Value
        ' Val turns the string back into a number, so the label shows the unpadded value.
        Label163.Text = Val(VaLoRe)

        ' The two-digit check comes first here, the reverse of HSdata. The result is the same: 5
        ' becomes 005 and 12 becomes 012 before the ML1 prefix, giving for example "ML1012;".
        If Len(VaLoRe) = 2 Then VaLoRe = "0" & VaLoRe
        If Len(VaLoRe) = 1 Then VaLoRe = "00" & VaLoRe
        VaLoRe = "ML1" & VaLoRe
        SerialPort1.Write(VaLoRe & ";")
    End Sub
    ''' <summary>
    ''' The command depends only on the button's current ForeColor; nothing here changes that
    ''' colour, so repeated clicks send the same command until something else recolours the button.
    ''' </summary>
    Private Sub BtMoni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtMoni.Click
        On Error Resume Next
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTmoni)") : Exit Sub
        ' Red ForeColor sends ML0000; any other colour sends ML0001.
        If BtMoni.ForeColor = Color.Red Then SerialPort1.Write("ML0000;") Else SerialPort1.Write("ML0001;")

    End Sub
End Class
