' Handles one group of controls on the main form, and each handler becomes a short
' semicolon-terminated command string passed to SafeWrite. Most handlers first require SerialPort1
' to be open and Button13 not to read "OFF". Many also check the radio model held in IDrtx, either
' refusing a fixed list of models or accepting only those whose first five characters are "FT991".
' Timer6, ChkRPT and KeyerESC together resend a keyer command at a fixed interval. Settings are
' saved to fileini.ini under AppPath2 with IniWrite, and shared fields such as Gradi, bandaXx and
' MAINSUB are read or written here.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports NAudio.WinMM
Imports NAudio.Wave
Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Threading
Imports Microsoft.VisualBasic.Devices
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.CompilerServices

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

#Region "Binding RIT"
    ''' <summary>
    ''' Sends the fixed "VT02+0;" command. It works as a partner to the VT01 steps sent by Label204
    ''' and Label205, while Button161 does the same for the VT11/VT12 pair.
    ''' </summary>
    Private Sub Button160_Click(sender As Object, e As EventArgs) Handles Button160.Click
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT160)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!") : Exit Sub
        SafeWrite("VT02+0;")
    End Sub
    Private Sub Button161_Click(sender As Object, e As EventArgs) Handles Button161.Click
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT161)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!") : Exit Sub
        SafeWrite("VT12+0;")
    End Sub

    Private Sub HScrollBar44_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar44.Scroll
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!") : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS44)") : Exit Sub
        ' Pulls the bar back to the number shown in Label202, so dragging does not move it on its
        ' own. A label that is not numeric fails the conversion, and On Error Resume Next skips
        ' that failure.
        HScrollBar44.Value = Label202.Text
    End Sub

    ''' <summary>
    ''' Label204 and Label205 send a VT01 step of plus or minus the amount in Label208. For example,
    ''' "20" sends "VT01+20;" or "VT01-20;". These handlers check only the model, not whether the
    ''' port is open.
    ''' </summary>
    Private Sub Label204_Click(sender As Object, e As EventArgs) Handles Label204.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("VT01+" & Trim(Label208.Text) & ";")
    End Sub

    Private Sub Label205_Click(sender As Object, e As EventArgs) Handles Label205.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("VT01-" & Trim(Label208.Text) & ";")
    End Sub

    ''' <summary>
    ''' Label206 and Label207 do the same for VT11, taking the step amount from Label210.
    ''' </summary>
    Private Sub Label206_Click(sender As Object, e As EventArgs) Handles Label206.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("VT11-" & Trim(Label210.Text) & ";")
    End Sub

    Private Sub Label207_Click(sender As Object, e As EventArgs) Handles Label207.Click
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("VT11+" & Trim(Label210.Text) & ";")
    End Sub

    ''' <summary>
    ''' Copies the bar position into Label208, which becomes the step size for the Label204 and
    ''' Label205 clicks. No command is sent here.
    ''' </summary>
    Private Sub HScrollBar45_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar45.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS45)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then MsgBox("NOT AVAILABLE ON FTDX10 FT710 and FT991/991A!") : Exit Sub
        Dim passooo As String = HScrollBar45.Value
        Label208.Text = passooo
    End Sub

    ''' <summary>
    ''' Copies the bar position into Label210, which becomes the step size for the Label206 and
    ''' Label207 clicks.
    ''' </summary>
    Private Sub HScrollBar46_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar46.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS46)") : Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then MsgBox("NOT AVAILABLE ON FTDX10 FT710 and FT991/991A!") : Exit Sub
        Dim passooo As String = HScrollBar46.Value
        Label210.Text = passooo
    End Sub
#End Region

#Region "KEYER VOICE ADD ON DIFFERENTE RADIO FT991A EDITION"
    ''' <summary>
    ''' Fires every Timer6.Interval milliseconds while repetition is on, so the chosen keyer command
    ''' is sent again on each tick.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        On Error Resume Next
        EseguiVoiceKeyer()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Maps the CmbKeyer text to a pair of commands, then sends one of them based on the current
    ''' mode. For example, "3" gives "KY8;" and "PB03;". If the mode label reads CW-L or CW-U,
    ''' "KY8;" is sent, and otherwise "PB03;" is sent. Text other than 1 to 5 leaves both strings
    ''' empty. Nothing is sent unless the port is open and ChkRPT is checked.
    ''' </summary>
    Private Sub EseguiVoiceKeyer()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or ChkRPT.Checked = False Then Exit Sub
        Dim msgREG As String = ""
        Dim PGMmain As String = ""
        Select Case CmbKeyer.Text
            Case 1
                msgREG = "KY6;"
                PGMmain = "PB01;"
                System.Windows.Forms.Application.DoEvents()
            Case 2
                msgREG = "KY7;"
                PGMmain = "PB02;"
                System.Windows.Forms.Application.DoEvents()
            Case 3
                msgREG = "KY8;"
                PGMmain = "PB03;"
                System.Windows.Forms.Application.DoEvents()
            Case 4
                msgREG = "KY9;"
                PGMmain = "PB04;"
                System.Windows.Forms.Application.DoEvents()
            Case 5
                msgREG = "KYA;"
                PGMmain = "PB05;"
                System.Windows.Forms.Application.DoEvents()
        End Select
        ' MAINSUB 0 takes the mode from LblModeMain, and any other value takes it from LblModeSub.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SafeWrite(msgREG)
                    Exit Select
                Case Else
                    SafeWrite(PGMmain)
                    Exit Select
            End Select

        Else
            Select Case LblModeSub.Text
                Case "CW-L", "CW-U"
                    SafeWrite(msgREG)
                    Exit Select
                Case Else
                    SafeWrite(PGMmain)
                    Exit Select
            End Select
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub ChkRPT_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRPT.CheckedChanged
        KeyerESC()
    End Sub

    ''' <summary>
    ''' Turning ChkRPT on starts Timer6 and sends the first command at once, without waiting one
    ''' interval. Turning it off stops the timer and sends "PB00;". If the port is closed, the box
    ''' is forced off. That raises CheckedChanged again, but on re-entry the box is already
    ''' unchecked, so the message box does not appear a second time.
    ''' </summary>
    Private Sub KeyerESC()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            If ChkRPT.Checked = True Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:EscKey)")
            ChkRPT.Checked = False : Exit Sub
        End If
        If ChkRPT.Checked = True Then
            Timer6.Start()
            EseguiVoiceKeyer()
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If
        Timer6.Stop()
        System.Windows.Forms.Application.DoEvents()
        SafeWrite("PB00;")
        ChkRPT.Checked = False
    End Sub
    ''' <summary>
    ''' Unchecking ChkRPT goes through KeyerESC, so a running repetition stops before the slot
    ''' changes.
    ''' </summary>
    Private Sub CmbKeyer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbKeyer.SelectedIndexChanged
        On Error Resume Next
        ChkRPT.Checked = False
    End Sub

    Private Sub TxtRPTsec_TextChanged(sender As Object, e As EventArgs) Handles TxtRPTsec.TextChanged
        On Error Resume Next
        ChkRPT.Checked = False
        ' Converts seconds to the tick interval, for example "3" gives 3000 ms and "2.5" gives
        ' 2500 ms. An empty or zero value gives 0, which a Windows Forms Timer rejects. On Error
        ' Resume Next then leaves the previous interval in place.
        Timer6.Interval = Val(TxtRPTsec.Text) * 1000
    End Sub
    ''' <summary>
    ''' Label45, TxtRPTsec and Label220 clicks all stop repetition and send "PB00;" directly. This
    ''' means the stop command goes out even when repetition was already off, and it goes out twice
    ''' when KeyerESC also sends it.
    ''' </summary>
    Private Sub Label45_Click(sender As Object, e As EventArgs) Handles Label45.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SafeWrite("PB00;")
    End Sub
    Private Sub TxtRPTsec_Click(sender As Object, e As EventArgs) Handles TxtRPTsec.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SafeWrite("PB00;")
    End Sub
    Private Sub CmbKeyer_Click(sender As Object, e As EventArgs) Handles CmbKeyer.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SafeWrite("PB00;")
    End Sub
    Private Sub Label220_Click(sender As Object, e As EventArgs) Handles Label220.Click
        On Error Resume Next
        ChkRPT.Checked = False
        SafeWrite("PB00;")
    End Sub
#End Region

#Region "POLLING"
    ''' <summary>
    ''' Any change to the polling checkbox or its text is routed to BottoneRossoSave.
    ''' </summary>
    Private Sub ChkPolling_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPolling.CheckedChanged
        On Error Resume Next
        BottoneRossoSave()
    End Sub
    Private Sub TxtPollingMS_TextChanged(sender As Object, e As EventArgs) Handles TxtPollingMS.TextChanged
        On Error Resume Next
        BottoneRossoSave()
    End Sub
    Private Sub TxtPollingMS_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPollingMS.LostFocus
        On Error Resume Next
        ' Values under 100 are raised to 100, so "50" becomes "100". The same number then sets the
        ' interval of both Timer1 and Timer5, keeping the two timers in step.
        If TxtPollingMS.Text < 100 Or TxtPollingMS.Text = "" Then
            TxtPollingMS.Text = "100"
            MsgBox("MINIMUM POLLING 100ms")
        End If
        Timer1.Interval = Val(Trim(TxtPollingMS.Text))
        Timer5.Interval = Val(Trim(TxtPollingMS.Text))
    End Sub
#End Region

#Region "Keyer Save"
    ''' <summary>
    ''' The keyer repeat time and slot are saved under the "Keyer" section only when each control
    ''' loses focus, not on every edit.
    ''' </summary>
    Private Sub TxtRPTsec_LostFocus(sender As Object, e As EventArgs) Handles TxtRPTsec.LostFocus
        IniWrite(AppPath2 & "\fileini.ini", "Keyer", "TxtRPTsec", TxtRPTsec.Text, False)
    End Sub
    Private Sub CmbKeyer_LostFocus(sender As Object, e As EventArgs) Handles CmbKeyer.LostFocus
        IniWrite(AppPath2 & "\fileini.ini", "Keyer", "CmbKeyer", CmbKeyer.Text, False)
    End Sub
#End Region

#Region "BandChanger A & B"
    Private Sub Button162_Click(sender As Object, e As EventArgs) Handles Button162.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT162)") : Exit Sub
        ' When Button33 is red, the band command is wrapped in "VS0;" and "VS1;". The command then
        ' goes to VS0 and the selection is returned to VS1 afterwards.
        If Button33.ForeColor = Color.Red Then

            SafeWrite("VS0;BS11;VS1;")
        Else
            SafeWrite("BS11;")
        End If
    End Sub
    Private Sub Button163_Click(sender As Object, e As EventArgs) Handles Button163.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT163)") : Exit Sub
        ' The Mid prefix test matches both FT991 and FT991A, and for these models "BS11;" is sent
        ' with no switching.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite("BS11;")
            Exit Sub
        End If
        ' For other models, the wrap is the reverse of Button162: "VS1;" before and "VS0;" after.
        ' It applies unless Button81 is red, in which case "BS11;" goes out on its own.
        If Button81.ForeColor <> Color.Red Then

            SafeWrite("VS1;")
            SafeWrite("BS11;")
            SafeWrite("VS0;")
        Else
            SafeWrite("BS11;")
        End If
    End Sub
    Private Sub ChkFT8Band_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFT8Band.CheckedChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' The FT8 band choice is saved only while the port is open, so a change made with the port
        ' closed is not stored.
        IniWrite(AppPath2 & "\fileini.ini", "ChkFT8Band", "ChkFT8Band", ChkFT8Band.Checked, False)
    End Sub

#End Region

#Region "CKICK LABEL TEMP"
    Private Sub LblTEMP_DoubleClick(sender As Object, e As EventArgs) Handles LblTEMP.DoubleClick
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' Flips the unit according to the last character of the label, "F" to "C" or "C" to "F".
        ' Both tests read the label, not Gradi, so the first assignment cannot trigger the second.
        ' Any other last character leaves Gradi unchanged, but it is still written to the ini
        ' file.
        If Mid(LblTEMP.Text, Len(LblTEMP.Text), 1) = "F" Then
            Gradi = "C"
        End If
        If Mid(LblTEMP.Text, Len(LblTEMP.Text), 1) = "C" Then
            Gradi = "F"
        End If
        IniWrite(AppPath2 & "\fileini.ini", "Gradi", "Gradi", Gradi, False)
        Exit Sub
    End Sub
#End Region

#Region "SCROLL PASS2"
    Private Sub HScrollBar47_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar47.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' Each bar step is worth 10 Hz above a 300 Hz base, and the number is padded to two
        ' digits. For example, value 5 shows "350Hz" and sends "KP05;", while value 12 shows
        ' "420Hz" and sends "KP12;".
        Dim STRx As String = HScrollBar47.Value
        Dim valHz As String = STRx
        valHz = (Val(STRx) * 10) + 300
        If Len(STRx) = 1 Then STRx = "0" & STRx
        Label224.Text = valHz & "Hz"
        STRx = "KP" & STRx
        SafeWrite(STRx & ";")
    End Sub
    Private Sub Button166_Click(sender As Object, e As EventArgs) Handles Button166.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT166)") : Exit Sub
        If Mid(IDrtx, 1, 5) <> "FT991" Then MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!") : Exit Sub
        ' With ChkFT8Band checked, a fixed FA command is sent and also kept in the shared bandaXx
        ' field. Otherwise a BS band command is sent instead. Buttons 164 to 169 follow the same
        ' pattern, with 167 to 169 using FB commands.
        If ChkFT8Band.Checked = True Then
            bandaXx = "FA137000000"
            SafeWrite(bandaXx & ";")
        Else
            SafeWrite("BS14;")
        End If
    End Sub
    Private Sub Button164_Click(sender As Object, e As EventArgs) Handles Button164.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT164)") : Exit Sub
        If Mid(IDrtx, 1, 5) <> "FT991" Then MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!") : Exit Sub
        If ChkFT8Band.Checked = True Then
            bandaXx = "FA144174000"
            SafeWrite(bandaXx & ";")
        Else
            SafeWrite("BS15;")
        End If
    End Sub
    Private Sub Button165_Click(sender As Object, e As EventArgs) Handles Button165.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT165)") : Exit Sub
        If Mid(IDrtx, 1, 5) <> "FT991" Then MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!") : Exit Sub
        If ChkFT8Band.Checked = True Then
            bandaXx = "FA432174000"
            SafeWrite(bandaXx & ";")
        Else
            SafeWrite("BS16;")
        End If
    End Sub
    Private Sub Button167_Click(sender As Object, e As EventArgs) Handles Button167.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT167)") : Exit Sub
        If Mid(IDrtx, 1, 5) <> "FT991" Then MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!") : Exit Sub
        If ChkFT8Band.Checked = True Then
            bandaXx = "FB137000000"
            SafeWrite(bandaXx & ";")
        Else
            SafeWrite("BS14;")
        End If
    End Sub
    Private Sub Button169_Click(sender As Object, e As EventArgs) Handles Button169.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT169)") : Exit Sub
        If Mid(IDrtx, 1, 5) <> "FT991" Then MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!") : Exit Sub
        If ChkFT8Band.Checked = True Then
            bandaXx = "FB144174000"
            SafeWrite(bandaXx & ";")
        Else
            SafeWrite("BS15;")
        End If
    End Sub
    Private Sub Button168_Click(sender As Object, e As EventArgs) Handles Button168.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT168)") : Exit Sub
        If Mid(IDrtx, 1, 5) <> "FT991" Then MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!") : Exit Sub
        If ChkFT8Band.Checked = True Then
            bandaXx = "FB432174000"
            SafeWrite(bandaXx & ";")
        Else
            SafeWrite("BS16;")
        End If
    End Sub
    ''' <summary>
    ''' Sends "KP40;", which by the formula above is bar value 40, or 700 Hz, followed by "KP;" with
    ''' no value. Label224 and HScrollBar47 are not updated here.
    ''' </summary>
    Private Sub Label224_DoubleClick(sender As Object, e As EventArgs) Handles Label224.DoubleClick
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("KP40;")
        SafeWrite("KP;")
    End Sub

    Private Sub LblModeMain_Click(sender As Object, e As EventArgs) Handles LblModeMain.Click

    End Sub

#End Region

End Class
