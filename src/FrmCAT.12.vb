' Turns slider positions and button states on the radio control form into semicolon-terminated CAT
' command strings and passes them to SafeWrite; it also applies settings to the auxiliary serial
' ports and opens or closes them. Most handlers share one gate: SerialPort1 must be open and
' Button13 must not read "OFF". Otherwise a message box with a reference tag appears and nothing
' is sent. Many handlers then skip certain radios by comparing the shared IDrtx text, either
' exactly or by its first five characters. The refresh chain runs AzioneButton148, then
' BottoneResetRenewCat, then ResetRenewCat, and ends in RichiestaComandi; Timer2 repeats the
' middle step on every tick.
Imports System
Imports System.Threading
Imports System.IO.Ports
Imports System.Runtime.InteropServices


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pads the slider value to two digits and picks the prefix by radio: value 5 gives "SH005;"
    ''' when IDrtx starts with FT991 and "SH0005;" otherwise, while values of 100 or more are sent
    ''' with all their digits and no padding.
    ''' </summary>
    Private Sub HScrollBar17_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar17.Scroll
        'FT9 SSB WIDTH LOW In SSB ONLY

        On Error Resume Next
        ' On Error Resume Next makes any failing call below skip silently to the next statement;
        ' the gate uses Or, so both conditions are evaluated even when the port is already closed.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SH17)")
        Else
            Dim comando17 As String

            comando17 = HScrollBar17.Value
            If Len(comando17) = 1 Then comando17 = "0" & comando17
            ' Mid with start 1 and length 5 matches both FT991 and FT991A, unlike the exact
            ' comparisons used in other handlers.
            If Mid(IDrtx, 1, 5) = "FT991" Then
                comando17 = "SH0" & comando17
            Else
                comando17 = "SH00" & comando17
            End If
            SafeWrite(comando17 & ";")
        End If
    End Sub

    Private Sub BtWidthB_Click(sender As System.Object, e As System.EventArgs) Handles BtWidthB.Click
        'BTN FT9 ONLY WIDTH DEFAULT
        On Error Resume Next

        ' Only these exact IDrtx values are excluded; any other text passes through to the port
        ' check.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTwdB)")
            Exit Sub
        Else
            ' Sends a fixed value rather than a slider position, and HScrollBar20, which feeds the
            ' same SH1 prefix, is not moved here.
            SafeWrite("SH1000;")
        End If
    End Sub

    ''' <summary>
    ''' The radio exclusion runs before the port check, so excluded radios get the exclusion message
    ''' even when the port is closed.
    ''' </summary>
    Private Sub HScrollBar20_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar20.Scroll
        On Error Resume Next
        'SH comando WIDTH HIGH di frequenza SSB (Hz) general
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS20)")
        Else
            Dim comando20 As String

            comando20 = HScrollBar20.Value
            If Len(comando20) = 1 Then comando20 = "0" & comando20
            ' Value 7 becomes "07" and goes out as "SH1007;", and value 25 as "SH1025;".
            comando20 = "SH10" & comando20

            SafeWrite(comando20 & ";")
        End If
    End Sub

    Private Sub HScrollBar18_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar18.Scroll
        'SHIFT Frequency (Hz FT9 SSB CW RTTY LSB USB)
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS18)")
        Else
            Dim comando18 As String
            Dim comando18a As String = ""
            Dim comando18b As String = ""

            ' comando18 holds the slider value as text, and the comparisons with 60 below convert
            ' it back to a number.
            comando18 = HScrollBar18.Value
            comando18b = comando18
            ' Below centre: value 59 gives 1200-1180=20 with a minus sign, and value 0 gives 1200,
            ' so "-1200".
            If comando18 < 60 Then
                comando18b = Trim(Str(1200 - (comando18 * 20)))
                comando18a = "-"
            End If

            If comando18 = 60 Then
                comando18b = "0000"
                comando18a = ""
            End If

            ' Above centre: value 61 gives (1*20)-20=0, value 62 gives 20 and value 70 gives 180,
            ' each with a plus sign.
            If comando18 > 60 Then
                comando18b = Trim(Str(((comando18 - 60) * 20) - 20))
                comando18a = "+"
            End If

            ' The centre case leaves the sign empty, so it becomes plus, and every result carries
            ' an explicit sign.
            If comando18a = "" Then comando18a = "+"
            ' The three checks run in order and pad to four digits: "20" becomes "0020" and "0"
            ' becomes "0000"; once the length is 4, the later checks do nothing.
            If Len(comando18b) = 1 Then comando18b = "000" & comando18b
            If Len(comando18b) = 2 Then comando18b = "00" & comando18b
            If Len(comando18b) = 3 Then comando18b = "0" & comando18b

            ' Final examples: value 59 gives "IS0-0020;" on an FT991 or FT991A and "IS00-0020;" on
            ' other radios.
            If Mid(IDrtx, 1, 5) = "FT991" Then
                comando18b = "IS0" & comando18a & comando18b 'OK
            Else
                comando18b = "IS00" & comando18a & comando18b
            End If

            SafeWrite(comando18b & ";")
        End If
    End Sub

    Private Sub BtShiftA_Click(sender As System.Object, e As System.EventArgs) Handles BtShiftA.Click
        'RESET SHIFT
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTshiftA)")
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SafeWrite("IS0+0000;")
            Else
                SafeWrite("IS00+0000;")
            End If
            ' Puts the slider back at centre 60 after the zero shift is written; setting Value in
            ' code does not raise Scroll, so no second command is sent.
            HScrollBar18.Value = 60
        End If
    End Sub

    Private Sub BtShiftB_Click(sender As System.Object, e As System.EventArgs) Handles BtShiftB.Click
        'RESET SHIFT
        On Error Resume Next

        ' Resets the IS1 shift that HScrollBar19 drives and then centres that slider; the radio
        ' exclusion comes before the port check.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTshiftB)")
        Else
            SafeWrite("IS10+0000;")
            HScrollBar19.Value = 60
        End If
    End Sub

    Private Sub TxtCatTX_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtCatTX.KeyDown
        'ENTER TX SEND COMMAND
        On Error Resume Next
        ' Enter in the command box acts as a click on TxtCatTXtx, so typed text is sent by that
        ' button's handler.
        If e.KeyCode = Keys.Enter Then
            TxtCatTXtx.PerformClick()
        End If
    End Sub

    Private Sub HScrollBar19_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar19.Scroll
        'SHIFT B AUX
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("SUB NOT FOR FT991/A or FTDX10 FT710")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS19)")
        Else
            Dim comando19 As String
            Dim comando19a As String = ""
            Dim comando19b As String = ""

            comando19 = HScrollBar19.Value
            comando19b = HScrollBar19.Value
            ' Same mapping as HScrollBar18, but the prefix is always "IS10" whatever the radio:
            ' value 40 gives 1200-800=400, padded to "0400", sent as "IS10-0400;".
            If comando19 < 60 Then
                comando19b = Trim(Str(1200 - (comando19 * 20)))
                comando19a = "-"
            End If

            If comando19 = 60 Then
                comando19b = "0000"
                comando19a = ""
            End If

            If comando19 > 60 Then
                comando19b = Trim(Str(((comando19 - 60) * 20) - 20))
                comando19a = "+"
            End If

            If comando19a = "" Then comando19a = "+"
            If Len(comando19b) = 1 Then comando19b = "000" & comando19b
            If Len(comando19b) = 2 Then comando19b = "00" & comando19b
            If Len(comando19b) = 3 Then comando19b = "0" & comando19b

            ' comando19b has been replaced by exactly one of the three branches, because any value
            ' is below, equal to or above 60.
            comando19b = "IS10" & comando19a & comando19b
            SafeWrite(comando19b & ";")
        End If


    End Sub

    Private Sub HScrollBar11_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar11.Scroll
        'SLIDER NB level
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS11)")
        Else
            ' The radio check comes after the port check here and also excludes FTX1; excluded
            ' radios return without any message.
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If

            Dim comando11 As String

            comando11 = HScrollBar11.Value
            ' Pads to three digits: value 7 gives "NL0007;" and value 45 gives "NL0045;".
            If Len(comando11) = 1 Then comando11 = "00" & comando11
            If Len(comando11) = 2 Then comando11 = "0" & comando11

            comando11 = "NL0" & comando11
            ' When Button88 reads exactly "NB OFF", only the level is sent; any other text sends
            ' one combined write such as "NB10;NL0007;NB11;".
            If Button88.Text = "NB OFF" Then SafeWrite(comando11 & ";") Else SafeWrite("NB10;" & comando11 & ";" & "NB11;")
        End If
    End Sub

    Private Sub HScrollBar12_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar12.Scroll
        'BP11 SLIDER DNR NR1 accensione
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS12)")
        Else
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
                Exit Sub
            End If

            Dim comando12 As String
            comando12 = HScrollBar12.Value

            If Len(comando12) = 1 Then comando12 = "00" & comando12
            If Len(comando12) = 2 Then comando12 = "0" & comando12

            ' The label shows ten times the slider value: value 5 is padded to "005", Val gives 5,
            ' the label reads "50Hz" and "BP11005;" is sent.
            Label12.Text = Val(comando12) * 10 & "Hz"
            comando12 = "BP11" & comando12
            SafeWrite(comando12 & ";")
        End If

    End Sub

    Private Sub Button143_Click(sender As System.Object, e As System.EventArgs) Handles Button143.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT143)")
        Else
            ' Unlike Button144, FT991 and FT991A are not excluded here.
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If

            ' ForeColor is read but not changed here, so whether FS0 or FS1 goes out depends on
            ' the colour at click time; each set is followed by the bare FS; form as a separate
            ' write.
            If Button143.ForeColor = Color.Red Then
                SafeWrite("FS0;")
                SafeWrite("FS;")
            Else
                SafeWrite("FS1;")
                SafeWrite("FS;")
            End If

        End If
    End Sub

    Private Sub Button144_Click(sender As System.Object, e As System.EventArgs) Handles Button144.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT144)")
        Else
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If

            ' Same pattern as Button143, with FS2 for red and FS3 for any other colour.
            If Button144.ForeColor = Color.Red Then
                SafeWrite("FS2;")
                SafeWrite("FS;")
            Else
                SafeWrite("FS3;")
                SafeWrite("FS;")
            End If

        End If

    End Sub

    Private Sub FTdx101NewsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FTdx101NewsToolStripMenuItem.Click
        On Error Resume Next
        ' Process.Start with a web address opens it through the shell, and any failure is skipped
        ' by On Error Resume Next.
        System.Diagnostics.Process.Start("http://downloads.example/ftdx101mp/")
    End Sub

    Private Sub Wlog2000newsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Wlog2000newsToolStripMenuItem.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://logsoftware.example/wlog/")
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        'RESET ROOFING FILTER OFF
        On Error Resume Next
        ' With the port unusable the tick does nothing; otherwise every tick clears RoofingFilter
        ' and repeats the full refresh, whose own gate checks the same conditions again.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        RoofingFilter = 0
        BottoneResetRenewCat()
        ' DoEvents lets pending window messages be processed before this UI-thread tick handler
        ' returns.
        Application.DoEvents()
    End Sub

    Private Sub Button148_Click(sender As System.Object, e As System.EventArgs) Handles Button148.Click
        ' The click only delegates, so Button146, Button147 and Button149 can run the same
        ' sequence after clearing their text boxes.
        AzioneButton148()
    End Sub

    Private Sub AzioneButton148()
        On Error Resume Next
        ' Detection runs only for checked boxes, and each first zeroes its own counter; an
        ' unchecked box just sets its labels to "OFF".
        If ChkAntMain.Checked Then
            NumeroAntennaUguale = 0
            AutoAntenna()
        Else
            LblDetectAnt.Text = "OFF"
            LblDetectAntSub.Text = "OFF"
        End If

        If ChkAntWiFi.Checked Then
            NumeroAntennaWifiUguale = 0
            AutoAntennaWiFi()
        Else
            LblDetectAntWifi.Text = "OFF"
        End If

        ' xxMnu and MenuEX are cleared before Timer1 and Timer2 start, and ResetRenewCat clears
        ' them again later in this same sequence.
        xxMnu = ""
        MenuEX = 0
        Timer1.Start() 'UPDATE COMANDI AL CAT CORRISPONDENTE ALL'STATO ON/OFF LETTI DALL'FT991
        Timer2.Start() '  RICHIESTE DEL PIU' AL RADIO
        Button3.Enabled = True 'CONSENTE DI ATTIVARE LA RICHIESTA COMANDI CAT POSTI SULLA SX SU COM OPEN
        ' Each write joins a set with its bare query form in one string, and both go out before
        ' the full refresh runs.
        SafeWrite("TX0;TX;")
        SafeWrite("MX0;MX;")
        BottoneResetRenewCat()
    End Sub

    Public Sub BottoneResetRenewCat()
        'RESET RIACQUISIZIONE DATI CAT
        On Error Resume Next
        ' Returns silently, with no message, when the port is unusable, unlike the slider
        ' handlers.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        Timer1.Start()   'UPDATE COMANDI AL CAT CORRISPONDENTE ALL'STATO ON/OFF LETTI DALL'FT991
        MenuRTTY = 0

        MenuEX = 0

        ' Button148 is lime only while ResetRenewCat runs and is set back to light gray after it
        ' returns; calling Start on an already running timer leaves it running.
        Button148.BackColor = Color.Lime 'colore tasto HiLite
        RoofingFilter = 0
        ResetRenewCat()
        Button148.BackColor = Color.LightGray 'colore tasto bottone grigio
    End Sub

    Public Sub ResetRenewCat()
        'RESET RIACQUISIZIONE DATI CAT
        On Error Resume Next

        ' ResetRenewCat has no port check of its own; in this file it is reached only after
        ' BottoneResetRenewCat's gate.
        Timer1.Start()   'UPDATE COMANDI AL CAT CORRISPONDENTE ALL'STATO ON/OFF LETTI DALL'FT991
        MenuRTTY = 0

        ' The ID; query goes out only while LblDMP still reads "DETECT RTX"; any other label text
        ' skips identification.
        If LblDMP.Text = "DETECT RTX" Then
            SafeWrite("ID;")
        End If
        xxMnu = ""
        MenuEX = 0
        ' RichiestaComandi runs last, after the menu state has been cleared.
        RichiestaComandi()
    End Sub

    Private Sub CmbDataBits2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbDataBits2.SelectedIndexChanged
        ' DataBits takes the combo text through implicit String-to-Integer conversion, so the item
        ' must be plain digits such as "8"; like every port setting here, it is followed by
        ' BottoneRossoSave.
        SerialPort2.DataBits = CmbDataBits2.Text
        BottoneRossoSave()
    End Sub


    Private Sub CmbDataBits3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbDataBits3.SelectedIndexChanged
        SerialPort3.DataBits = CmbDataBits3.Text
        BottoneRossoSave()
    End Sub


    Private Sub CmbStopBit2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbStopBit2.SelectedIndexChanged
        ' The text is converted to the StopBits enum number: "1" is One and "2" is Two.
        SerialPort2.StopBits = CmbStopBit2.Text
        BottoneRossoSave()
    End Sub


    Private Sub CmbStopBit3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbStopBit3.SelectedIndexChanged
        SerialPort3.StopBits = CmbStopBit3.Text
        BottoneRossoSave()
    End Sub


    Private Sub CmbParity2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbParity2.SelectedIndexChanged
        ' Only the first character counts: an item beginning "2" gives Val 2, which is
        ' Parity.Even, while "0" gives None and "1" gives Odd.
        SerialPort2.Parity = Val(Mid(CmbParity2.Text, 1, 1))
        BottoneRossoSave()
    End Sub


    Private Sub CmbParity3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbParity3.SelectedIndexChanged
        SerialPort3.Parity = Val(Mid(CmbParity3.Text, 1, 1))
        BottoneRossoSave()
    End Sub


    Private Sub CmbBaud3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbBaud3.SelectedIndexChanged
        On Error Resume Next
        ' The text is stored in COMBaud3 first and then applied to SerialPort3.
        COMBaud3 = CmbBaud3.Text
        SerialPort3.BaudRate = COMBaud3
        BottoneRossoSave()
    End Sub


    Private Sub CmbPort3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbPort3.SelectedIndexChanged
        ' While SpegniComRS232 is above zero, the change is refused with a message and the new
        ' text is not applied, though the combo keeps showing it; otherwise the name goes into
        ' COMPort4 and onto SerialPort3.
        On Error Resume Next
        'COM4
        If SpegniComRS232 > 0 Then
            MsgBox("To change the COM you have to RESTART THE SOFTWARE!", MsgBoxStyle.Information)
        Else
            COMPort4 = CmbPort3.Text
            SerialPort3.PortName = COMPort4
            BottoneRossoSave()
        End If

    End Sub


    Private Sub SetCommands(ByVal commandsToSet() As String)
        ' Assigns the array reference, so afterwards currentCommands and the caller's array are
        ' the same object.
        currentCommands = commandsToSet
    End Sub

    '############### CWDASH BT LINVAR SELEZIONE ####################
    Private Sub Button141_Click(sender As Object, e As EventArgs) Handles Button141.Click
        Try
            ' An open SerialPort4 is closed first so the fixed settings below can be applied
            ' before reopening.
            If SerialPort4.IsOpen Then
                SerialPort4.Close()
            End If

            With SerialPort4
                ' Port name and line settings are fixed here and do not come from any combo box.
                .PortName = "COM4"
                .BaudRate = 9600 ' Verifica che coincida nel software di test!
                .DataBits = 8
                .Parity = Parity.None
                .StopBits = StopBits.One
                .Handshake = Handshake.None
                .DtrEnable = False
                .RtsEnable = False

                .Open()
                MsgBox("COM OPEN: " & .PortName)

                ' Simula la logica PTT
                .DtrEnable = False
                Thread.Sleep(500)
                MsgBox("DTR LOW - Ready for TX")

                ' This runs on the UI thread: Thread.Sleep blocks the form and each MsgBox waits
                ' for the user, so DTR stays high for 1.5 seconds plus however long the PTT ON box
                ' stays open.
                .DtrEnable = True
                Thread.Sleep(1500)
                MsgBox("DTR HIGH - PTT ON")

                ' The port remains open when the sequence ends.
                .DtrEnable = False
                Thread.Sleep(500)
                MsgBox("DTR LOW - PTT OFF")
            End With

        Catch ex As Exception
            ' A failure at any step ends the sequence there and shows its message.
            MsgBox("COM ERROR: " & ex.Message)
        End Try
    End Sub
    '############## SWITCHA APRI CHIUDI COM3
    Private Sub Button145_Click(sender As System.Object, e As System.EventArgs) Handles Button145.Click
        ' OrElse skips the Button13 check once the port is known to be closed.
        If SerialPort1.IsOpen = False OrElse Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT145)", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            ' Opening sets the red "COM OPEN" caption and asks for a full CAT refresh through
            ' RichiestaComandi.
            If SerialPort3.IsOpen = False Then
                SerialPort3.Open()
                Button145.Text = "COM OPEN"
                Button145.ForeColor = Color.Red
                RichiestaComandi()
            Else
                ' Both buffers are emptied and the caption is reset before Close, and DoEvents
                ' lets pending UI messages run in between.
                SerialPort3.DiscardInBuffer()
                SerialPort3.DiscardOutBuffer()
                Button145.Text = "OPEN COM"
                Button145.ForeColor = Color.Black
                Application.DoEvents()
                SerialPort3.Close()
            End If
        Catch ex As Exception
            MsgBox("COM port EXT2 error: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Button134_Click(sender As System.Object, e As System.EventArgs) Handles Button134.Click
        'CO0 small  ASSEGNATO SWLTA
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT134)")
            Exit Sub
        End If

        ' Red sends the 0000 form and any other colour sends the 0001 form; no radio is excluded
        ' in this handler.
        If Button134.ForeColor = Color.Red Then
            SafeWrite("CO020000;")
        Else
            SafeWrite("CO020001;")
        End If
    End Sub

    Private Sub Button142_Click(sender As System.Object, e As System.EventArgs) Handles Button142.Click
        'CO12 BC HPF anti broadcast filter. ASSEGNATO LTA
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT142)")
            Exit Sub
        End If

        ' The radio check comes after the port check and exits without a message.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If
        If Button142.ForeColor = Color.Red Then
            SafeWrite("CO120000;")
        Else
            SafeWrite("CO120001;")
        End If
    End Sub

    Private Sub ChkRTS_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkRTS.CheckedChanged
        On Error Resume Next
        ' Settings are saved before RtsEnable is applied to SerialPort1; on an open port this
        ' changes the RTS line at once.
        BottoneRossoSave()

        If ChkRTS.Checked = True Then
            SerialPort1.RtsEnable = True
        Else
            SerialPort1.RtsEnable = False
        End If
    End Sub
    ''' <summary>
    ''' Button147, Button146 and Button149 each clear their own text boxes and then run the same
    ''' refresh as Button148.
    ''' </summary>
    Private Sub Button147_Click(sender As System.Object, e As System.EventArgs) Handles Button147.Click
        RichTextBox2.Text = ""
        AzioneButton148()
    End Sub

    Private Sub Button146_Click(sender As System.Object, e As System.EventArgs) Handles Button146.Click
        RichTextBox1.Text = ""
        AzioneButton148()
    End Sub

    Private Sub HistoryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HistoryToolStripMenuItem.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://downloads.example/ftdx101cat/history.htm")
    End Sub

    Private Sub Button149_Click(sender As System.Object, e As System.EventArgs) Handles Button149.Click
        TxtCAT.Text = ""
        TxtCatTX.Text = ""
        AzioneButton148()
    End Sub

    Private Sub CbSWRpwr_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CbSWRpwr.CheckedChanged
        On Error Resume Next
        ' Only triggers a save; nothing else changes in this handler.
        BottoneRossoSave()
    End Sub

    Private Sub Button155_Click(sender As System.Object, e As System.EventArgs) Handles Button155.Click
        'AN00
        'AN01; dark
        'AN02;
        'AN03; mwave

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT155)")
            Exit Sub
        End If
        ' Listed radios exit silently, and every other radio gets the fixed "AN01;" write
        ' regardless of any button state.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        SafeWrite("AN01;")
        Exit Sub
    End Sub
End Class
