' Event handlers on the CAT form that turn button clicks, slider moves, key presses and a repeat
' timer into semicolon-terminated command strings written to SerialPort1. Nearly every handler
' first checks that the port is open and Button13 does not read "OFF", and many also check the
' model string in IDrtx, because several commands are skipped for the listed models. The repeat
' keyer has a fixed order: ChkRPT drives KeyerESC, which starts or stops Timer6, and Timer6 calls
' EseguiVoiceKeyer on each tick. Other controls cancel the repeat by clearing ChkRPT, and several
' settings are saved with IniWrite when their control loses focus.
Imports AForge
Imports System.Data.SqlTypes
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Metadata.W3cXsd2001

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Private Sub Button160_Click(sender As Object, e As EventArgs) Handles Button160.Click
        ' Uses Or rather than OrElse, so both conditions are evaluated. A closed port or a
        ' Button13 caption of "OFF" stops the handler before anything is written.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT160)")
            Exit Sub
        End If
        ' The five model names are excluded by exact string match. A model string that differs
        ' only in case or spacing falls through to the Write.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
        Else
            SerialPort1.Write("VT02+0;")
        End If
    End Sub

    Private Sub Button161_Click(sender As Object, e As EventArgs) Handles Button161.Click
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT161)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
        Else
            SerialPort1.Write("VT12+0;")
        End If
    End Sub


    Private Sub HScrollBar44_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar44.Scroll
        On Error Resume Next
        ' The model check comes before the port check here, while HScrollBar45 and HScrollBar46
        ' check the port first. On those models the user sees the model message even when the port
        ' is closed.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS44)")
            Exit Sub
        End If
        ' Converts the label text to the scroll bar value. If the text is not numeric or is
        ' outside the bar's range, the conversion or assignment raises an error, and On Error
        ' Resume Next skips it, leaving the value unchanged.
        HScrollBar43.Value = Label202.Text
    End Sub

    Private Sub Label204_Click(sender As Object, e As EventArgs) Handles Label204.Click
        On Error Resume Next
        ' Has no port check. If the port is closed, the Write error is skipped by On Error Resume
        ' Next and nothing is sent.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        ' Sends the value that HScrollBar45 staged in Label208. For example, with the bar at 7 the
        ' label holds "7" and this writes "VT01+7;". Label205 sends the same value with "-".
        SerialPort1.Write("VT01+" & Trim(Label208.Text) & ";")
    End Sub

    Private Sub Label205_Click(sender As Object, e As EventArgs) Handles Label205.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SerialPort1.Write("VT01-" & Trim(Label208.Text) & ";")
    End Sub

    Private Sub Label206_Click(sender As Object, e As EventArgs) Handles Label206.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        ' Uses the value that HScrollBar46 staged in Label210. Label206 sends it with "-" and
        ' Label207 with "+".
        SerialPort1.Write("VT11-" & Trim(Label210.Text) & ";")
    End Sub

    Private Sub Label207_Click(sender As Object, e As EventArgs) Handles Label207.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SerialPort1.Write("VT11+" & Trim(Label210.Text) & ";")
    End Sub

    Private Sub HScrollBar45_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar45.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS45)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 and FT991/991A!")
            Exit Sub
        End If
        Dim InvioiCAT As String
        ' Only copies the slider value into Label208; nothing is written to the port until
        ' Label204 or Label205 is clicked.
        InvioiCAT = HScrollBar45.Value
        Label208.Text = InvioiCAT

    End Sub

    Private Sub HScrollBar46_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar46.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS46)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 and FT991/991A!")
            Exit Sub
        End If
        Dim InvioiCAT As String
        ' Stages the value in Label210 for Label206 and Label207, without writing to the port.
        InvioiCAT = HScrollBar46.Value
        Label210.Text = InvioiCAT

    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        On Error Resume Next
        ' Each tick sends the current keyer slot again, so the slot repeats once per Timer6
        ' interval while ChkRPT stays checked.
        EseguiVoiceKeyer()
        Application.DoEvents()
    End Sub

    Private Sub EseguiVoiceKeyer()
        On Error Resume Next
        ' This check leaves out Button13, unlike the other guards. Clearing ChkRPT stops the
        ' sending here even if a tick was already queued.
        If SerialPort1.IsOpen = False Or ChkRPT.Checked = False Then Exit Sub
        Dim AZIONE As String = ""
        Dim AZIONE2 As String = ""
        ' The combo text is compared against integers, so "3" matches Case 3. Text outside 1 to 5
        ' leaves both strings empty, and the Write below then sends nothing.
        Select Case CmbKeyer.Text
            Case 1
                AZIONE = "KY6;"
                AZIONE2 = "PB01;"

                Application.DoEvents()
            Case 2
                AZIONE = "KY7;"
                AZIONE2 = "PB02;"
                Application.DoEvents()
            Case 3
                AZIONE = "KY8;"
                AZIONE2 = "PB03;"
                Application.DoEvents()
            Case 4
                AZIONE = "KY9;"
                AZIONE2 = "PB04;"
                Application.DoEvents()
            Case 5
                AZIONE = "KYA;"
                AZIONE2 = "PB05;"
                Application.DoEvents()
        End Select

        ' MAINSUB = 0 selects the main mode label; any other value selects the sub label. CW-L and
        ' CW-U get the KY string and every other mode gets the PB string, so the same slot number
        ' sends a different command depending on the mode.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SerialPort1.Write(AZIONE)
                Case Else
                    SerialPort1.Write(AZIONE2)
            End Select
        Else
            Select Case LblModeSub.Text
                Case "CW-L", "CW-U"
                    SerialPort1.Write(AZIONE)
                Case Else
                    SerialPort1.Write(AZIONE2)
            End Select
        End If


        Application.DoEvents()
    End Sub

    Private Sub ChkRPT_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRPT.CheckedChanged
        KeyerESC()
    End Sub

    ''' <summary>
    ''' Called on every ChkRPT change. When checked, it starts Timer6 and sends once at once, so the
    ''' first send does not wait a full interval. When unchecked, it stops the timer and writes
    ''' "PB00;".
    ''' </summary>
    Private Sub KeyerESC()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            ' Clearing the box raises CheckedChanged again when it was checked, which re-enters
            ' this method.
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:EscKey)") : ChkRPT.Checked = False
            Exit Sub
        Else
            If ChkRPT.Checked = True Then
                Timer6.Start()

                EseguiVoiceKeyer()
                Application.DoEvents()
            Else
                Timer6.Stop()
                Application.DoEvents()
                SerialPort1.Write("PB00;")
                ' The box is already clear in this branch, so this assignment raises no further
                ' CheckedChanged.
                ChkRPT.Checked = False
            End If
        End If
    End Sub

    Private Sub CmbKeyer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbKeyer.SelectedIndexChanged
        On Error Resume Next
        ' Changing the slot cancels any running repeat through ChkRPT_CheckedChanged, so the timer
        ' never switches slots in the middle of a repeat.
        ChkRPT.Checked = False
    End Sub

    Private Sub TxtRPTsec_TextChanged(sender As Object, e As EventArgs) Handles TxtRPTsec.TextChanged
        On Error Resume Next
        ChkRPT.Checked = False
        ' Converts seconds to milliseconds; for example "5" gives 5000. Val of empty or
        ' non-numeric text gives 0. The timer rejects an interval of 0, and the error is skipped,
        ' so the previous interval stays.
        Timer6.Interval = Val(TxtRPTsec.Text) * 1000
    End Sub

    Private Sub Label45_Click(sender As Object, e As EventArgs) Handles Label45.Click
        On Error Resume Next
        ChkRPT.Checked = False
        ' Writes "PB00;" directly as well as clearing the box. If the box was already clear,
        ' clearing it raises no event, so this Write is the only "PB00;" sent.
        SerialPort1.Write("PB00;")
    End Sub

    Private Sub TxtRPTsec_Click(sender As Object, e As EventArgs) Handles TxtRPTsec.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SerialPort1.Write("PB00;")
    End Sub

    Private Sub CmbKeyer_Click(sender As Object, e As EventArgs) Handles CmbKeyer.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SerialPort1.Write("PB00;")
    End Sub

    Private Sub FrmCAT_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        On Error Resume Next
        ' This guard covers the whole handler, so any key pressed with the port closed shows the
        ' message, including keys that have no case below.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyDown)")
            Exit Sub
        Else
            Select Case e.KeyData
                Case Keys.Escape
                    ChkRPT.Checked = False
                    ' Clearing the box first stops the repeat through the event handler. The
                    ' direct call then writes "PB00;" even when the box was already clear.
                    KeyerESC()
                    ChkRPT.Checked = False
                Case Keys.F1
                    ChkRPT.Checked = False
                    KeyerF1()
                Case Keys.F2
                    ChkRPT.Checked = False
                    KeyerF2()
                Case Keys.F3
                    ChkRPT.Checked = False
                    KeyerF3()
                Case Keys.F4
                    ChkRPT.Checked = False
                    KeyerF4()
                Case Keys.F5
                    ChkRPT.Checked = False
                    KeyerF5()

                ' KeyData holds the key combined with its modifier flags, so this case matches
                ' Ctrl+F1 only and plain F1 matches the case above.
                Case Keys.F1 + Keys.Control
                    ' The slot is set before ChkRPT is checked. If setting the text raises
                    ' SelectedIndexChanged, that handler clears the box first, and the check that
                    ' follows then starts the repeat with the new slot.
                    CmbKeyer.Text = 1
                    ChkRPT.Checked = True
                Case Keys.F2 + Keys.Control
                    CmbKeyer.Text = 2
                    ChkRPT.Checked = True
                Case Keys.F3 + Keys.Control
                    CmbKeyer.Text = 3
                    ChkRPT.Checked = True
                Case Keys.F4 + Keys.Control
                    CmbKeyer.Text = 4
                    ChkRPT.Checked = True
                Case Keys.F5 + Keys.Control
                    CmbKeyer.Text = 5
                    ChkRPT.Checked = True

                Case Keys.Space
                    If ChkSpacePTT.Checked = True Then
                        ' Suppressing the key press stops the space from reaching the focused
                        ' control, so the bar acts only as PTT.
                        e.SuppressKeyPress = True
                        RxTx()

                    End If
            End Select
        End If

    End Sub

    Private Sub Label220_Click(sender As Object, e As EventArgs) Handles Label220.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SerialPort1.Write("PB00;")
    End Sub

    Private Sub ChkPolling_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPolling.CheckedChanged
        On Error Resume Next
        ' Red on Button50 marks polling settings that have changed but have not been applied.
        Button50.ForeColor = System.Drawing.Color.Red
    End Sub

    Private Sub TxtPollingMS_TextChanged(sender As Object, e As EventArgs) Handles TxtPollingMS.TextChanged
        On Error Resume Next
        Button50.ForeColor = System.Drawing.Color.Red
    End Sub

    Private Sub TxtPollingMS_LostFocus(sender As Object, e As EventArgs) Handles TxtPollingMS.LostFocus
        On Error Resume Next
        ' Values below 100 are reset to "100". For example, "50" becomes 100 and "250" is kept as
        ' it is.
        If TxtPollingMS.Text < 100 Or TxtPollingMS.Text = "" Then
            TxtPollingMS.Text = "100"
            MsgBox("MINIMUM POLLING 100ms")
        End If
        ' Timer1 and Timer5 always get the same polling interval from this box.
        Timer1.Interval = Val(Trim(TxtPollingMS.Text))
        Timer5.Interval = Val(Trim(TxtPollingMS.Text))
    End Sub

    Private Sub TxtRPTsec_LostFocus(sender As Object, e As EventArgs) Handles TxtRPTsec.LostFocus
        ' Saves the text as typed, even when the interval conversion failed.
        IniWrite(AppPath2 + "\" & "fileini.ini", "Keyer", "TxtRPTsec", TxtRPTsec.Text, False)
    End Sub

    Private Sub CmbKeyer_LostFocus(sender As Object, e As EventArgs) Handles CmbKeyer.LostFocus
        IniWrite(AppPath2 + "\" & "fileini.ini", "Keyer", "CmbKeyer", CmbKeyer.Text, False)
    End Sub

    Private Sub Button162_Click(sender As Object, e As EventArgs) Handles Button162.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT162)")
            Exit Sub
        Else
            If Button33.ForeColor = Color.Red Then
                ' When Button33 is red, "BS11;" is sent between "VS0;" and "VS1;"; otherwise it is
                ' sent alone.
                SerialPort1.Write("VS0;BS11;VS1;")
            Else
                SerialPort1.Write("BS11;")

            End If
        End If
    End Sub

    Private Sub Button163_Click(sender As Object, e As EventArgs) Handles Button163.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT163)")
            Exit Sub
        Else
            ' Mid(IDrtx, 1, 5) matches both "FT991" and "FT991A".
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SerialPort1.Write("BS11;")
            Else
                ' When Button81 is not red, "BS11;" is sent between "VS1;" and "VS0;" as three
                ' separate writes in that order.
                If Button81.ForeColor <> Color.Red Then
                    SerialPort1.Write("VS1;")
                    SerialPort1.Write("BS11;")
                    SerialPort1.Write("VS0;")
                Else
                    SerialPort1.Write("BS11;")
                End If
            End If
        End If
    End Sub

    Private Sub ChkFT8Band_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFT8Band.CheckedChanged
        On Error Resume Next
        ' The checkbox state is saved only while the port is open, so a change made offline is not
        ' saved.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        IniWrite(AppPath2 & "\" & "fileini.ini", "ChkFT8Band", "ChkFT8Band", ChkFT8Band.Checked, False)
    End Sub

    Private Sub LblTEMP_DoubleClick(sender As Object, e As EventArgs) Handles LblTEMP.DoubleClick
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        ' Looks at the last character of the label. "F" sets Gradi to "C" and "C" sets it to "F";
        ' any other ending leaves Gradi unchanged but still saves it.
        If Mid(LblTEMP.Text, Len(LblTEMP.Text), 1) = "F" Then Gradi = "C"
        If Mid(LblTEMP.Text, Len(LblTEMP.Text), 1) = "C" Then Gradi = "F"
        IniWrite(AppPath2 + "\" & "fileini.ini", "Gradi", "Gradi", Gradi, False)
    End Sub

    Private Sub HScrollBar47_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar47.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        Dim Display As String
        Dim InvioiCAT As String
        InvioiCAT = HScrollBar47.Value
        Display = InvioiCAT
        ' The displayed value is the bar value times 10 plus 300; for example, 5 shows "350Hz" and
        ' 12 shows "420Hz".
        Display = Val(InvioiCAT) * 10 + 300
        ' Pads one digit to two, so 5 is sent as "KP05;" while 12 is sent as "KP12;".
        If Len(InvioiCAT) = 1 Then InvioiCAT = "0" & InvioiCAT

        Label224.Text = Display & "Hz"
        InvioiCAT = "KP" & InvioiCAT
        SerialPort1.Write(InvioiCAT & ";")
    End Sub

    Private Sub Button166_Click(sender As Object, e As EventArgs) Handles Button166.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT166)")
            Exit Sub
        Else
            ' When ChkFT8Band is checked, the fixed string is also kept in the shared bandaXx
            ' field before it is written. When unchecked, a BS command is sent instead.
            If Mid(IDrtx, 1, 5) = "FT991" Then
                If ChkFT8Band.Checked = True Then
                    bandaXx = "FA137000000"
                    SerialPort1.Write(bandaXx & ";")
                Else
                    SerialPort1.Write("BS14;")
                End If
            Else
                MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!")
            End If
        End If
    End Sub

    Private Sub Button164_Click(sender As Object, e As EventArgs) Handles Button164.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT164)")
            Exit Sub
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                If ChkFT8Band.Checked = True Then
                    bandaXx = "FA144174000"
                    SerialPort1.Write(bandaXx & ";")

                Else
                    SerialPort1.Write("BS15;")
                End If
            Else
                MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!")
            End If
        End If
    End Sub

    Private Sub Button165_Click(sender As Object, e As EventArgs) Handles Button165.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT165)")
            Exit Sub
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                If ChkFT8Band.Checked = True Then
                    bandaXx = "FA432174000"
                    SerialPort1.Write(bandaXx & ";")
                Else

                    SerialPort1.Write("BS16;")

                End If
            Else
                MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!")
            End If
        End If
    End Sub

    Private Sub Button167_Click(sender As Object, e As EventArgs) Handles Button167.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT167)")
            Exit Sub
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                If ChkFT8Band.Checked = True Then
                    ' Same as Button166 but with the "FB" prefix; the unchecked case sends the
                    ' same "BS14;".
                    bandaXx = "FB137000000"
                    SerialPort1.Write(bandaXx & ";")
                Else
                    SerialPort1.Write("BS14;")
                End If
            Else
                MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!")
            End If
        End If
    End Sub

    Private Sub Button169_Click(sender As Object, e As EventArgs) Handles Button169.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT169)")
            Exit Sub
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                If ChkFT8Band.Checked = True Then
                    ' Same as Button164 but with the "FB" prefix; the unchecked case sends the
                    ' same "BS15;".
                    bandaXx = "FB144174000"
                    SerialPort1.Write(bandaXx & ";")
                Else


                    SerialPort1.Write("BS15;")

                End If
            Else
                MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!")
            End If
        End If
    End Sub

End Class
