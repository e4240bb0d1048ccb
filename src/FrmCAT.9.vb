' Click and scroll handlers that turn front-panel controls into CAT command strings for the
' connected radio, each sent through SafeWrite as text ending in ';'. Every handler starts with
' the same gate: it refuses to send unless SerialPort1 is open and Button13 does not read "OFF".
' It then checks the model string IDrtx to skip commands for models that are excluded. Buttons
' choose between two command variants by their own ForeColor or Text. Scroll bars zero-pad their
' value into a fixed-width field. The RRF routines combine several commands whose values depend on
' LblModeMain.Text and the model.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub Button87_Click(sender As Object, e As EventArgs) Handles Button87.Click
        ' With On Error Resume Next, any exception from a control or from SafeWrite is passed over
        ' and execution continues with the following statement, so later writes in the same
        ' handler still go out.
        On Error Resume Next

        ' Or evaluates both sides, and the handler continues only when the port is open and
        ' Button13's text is anything but "OFF"; the Ref tag in the message names the control that
        ' hit the gate.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT87)")

            Return

        End If
        'wskaznik
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            ' These four models get a message box and nothing is sent; any other IDrtx value falls
            ' through to the write.
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 and FT991/991A!")
            Exit Sub
        End If
        ' Red selects the variant ending in 0 and any other colour the one ending in 1; the colour
        ' itself is not changed here.
        If Button87.ForeColor = Color.Red Then
            SafeWrite("CO100000;")
        Else
            SafeWrite("CO100001;")
        End If
    End Sub

    Private Sub Button88_Click(sender As Object, e As EventArgs) Handles Button88.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT88)")

            Return

        End If

        ' FTX1 is excluded here as well, unlike in Button87.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 and FT991/991A/FTX1!")
            Exit Sub
        End If
        ' Text other than the two listed sends no NB set command at all, but the NL0 write below
        ' still goes out.
        Select Case Button88.Text
            Case "NB OFF"

                ' Each branch sends the set command and then the same command without its value
                ' digit.
                SafeWrite("NB11;")
                SafeWrite("NB1;")
            Case "NB ON"
                SafeWrite("NB10;")
                SafeWrite("NB1;")

        End Select

        'ustawienie Nb level
        SafeWrite("NL0;")
    End Sub




    Private Sub Button84_Click(sender As Object, e As EventArgs) Handles Button84.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT84)")

            Return

        End If
        'toogle
        If IDrtx = "FTX1" Then
            ' FTX1 is tested before the general model list so that it gets its own message
            ' pointing to the scroll bar.
            MsgBox("ON/OFF not available for FTX1 => USE THE BAR: 0=OFF")

            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("NOT AVAILABLE ON FTDX10 and FT991/991A/FTX1")
            Exit Sub
        End If
        ' Red sends the value 0 and any other colour sends 1; in both cases the NR1 command
        ' without a value follows.
        If Button84.ForeColor = Color.Red Then
            SafeWrite("NR10;")
        Else

            SafeWrite("NR11;")
        End If
        ''NR level
        SafeWrite("NR1;")
    End Sub

    Private Sub Button85_Click(sender As Object, e As EventArgs) Handles Button85.Click
        On Error Resume Next


        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT85)")

            Return

        End If

        ' These models return without any message; FTDX10 is not excluded here and takes its own
        ' menu number below.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        If Button85.ForeColor = Color.Red Then

            ' The menu field depends on the model: FTDX10 uses 030204 and every other model
            ' reaching this point uses 030205. The trailing digit comes from the colour, 0 for red
            ' and 1 otherwise.
            If IDrtx = "FTDX10" Then
                SafeWrite("EX0302040;")

            Else
                SafeWrite("EX0302050;")

            End If
        Else


            If IDrtx = "FTDX10" Then
                SafeWrite("EX0302041;")

            Else
                SafeWrite("EX0302051;")

            End If
        End If
        ''automatic
        If IDrtx = "FTDX10" Then
            ' After the set, the same menu command is sent without a value, chosen by the same
            ' FTDX10 test.
            SafeWrite("EX030204;")
        Else
            SafeWrite("EX030205;")

        End If


    End Sub

    Private Sub Button83_Click(sender As Object, e As EventArgs) Handles Button83.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT83)")

            Return

        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If
        ' Red sends the BC value 0 and any other colour sends 1; the button colour is not updated
        ' here.
        If Button83.ForeColor = Color.Red Then
            SafeWrite("BC10;")
        Else
            SafeWrite("BC11;")
        End If
    End Sub

    Private Sub HScrollBar15_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar15.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS15)")

            Return
        End If

        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If
        'Hscrollbar 15 gdy przewijamy dla AIP
        Dim aux As String, aux2 As String

        ' The value is multiplied by 10 for both the label and the command. For example, value 5
        ' gives "50", the label shows "50Hz", the padding makes "0050" and the handler sends
        ' "CO110050;". One-, two- and three-character results are padded to four characters;
        ' longer ones are sent unchanged.
        aux2 = HScrollBar15.Value  'wczytanie pozycj suwaka
        aux = aux2 * 10
        LblCont2.Text = aux & "Hz" ''kontener ktryt mwi jakie miejsce suwaka
        If Len(aux) = 1 Then
            aux = "000" & aux
        End If
        If Len(aux) = 2 Then
            aux = "00" & aux
        End If

        If Len(aux) = 3 Then
            aux = "0" & aux
        End If

        aux = "CO11" & aux
        ''sesja bitu o narastajacej wartosci

        SafeWrite(aux & ";")
    End Sub

    Private Sub HScrollBar14_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar14.Scroll
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS14)")

            Return
        End If

        'Hscrollbar14 nb level setting

        Dim aux2 As String, aux As String
        aux2 = HScrollBar14.Value
        ' HScrollBar9 is kept in step with this bar; if the value is outside HScrollBar9's range,
        ' the assignment raises and On Error Resume Next skips it.
        HScrollBar9.Value = HScrollBar14.Value
        aux = aux2
        ' The value is padded to two digits: 7 becomes "07" and the command is "EX03020307;".
        If Len(aux) < 2 Then
            aux = "0" & aux
        End If
        ' Both labels are updated before the model check, so they change on every model even when
        ' no command is sent.
        LblCntWdt2.Text = aux
        LblCntWdt.Text = aux
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        aux = "EX030203" & aux
        SafeWrite(aux & ";")
    End Sub


    Private Sub HScrollBar13_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar13.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS13)")

            Return
        End If

        'nb nb2 level setting
        Dim aux2 As String, aux As String
        aux2 = HScrollBar13.Value
        ' HScrollBar5 mirrors this bar, with the same skipped-on-error behaviour for out-of-range
        ' values.
        HScrollBar5.Value = HScrollBar13.Value
        aux = aux2

        ' The value is formatted as a sign plus two digits: -3 becomes "-03", 5 becomes "+05", and
        ' 12 becomes "+12", while -12 already fits and is left unchanged.
        If Mid(aux, 1, 1) = "-" Then
            If Len(aux) = 2 Then
                aux = "-0" & Mid(aux, 2, 1)
            End If
        End If


        If Len(aux) = 1 Then
            aux = "+0" & aux
        End If
        If Len(aux) = 2 And Mid(aux, 1, 1) <> "-" And Mid(aux, 1, 1) <> "+" Then
            aux = "+" & aux
        End If


        ' As with HScrollBar14, the labels change before the model check.
        LblCntLev2.Text = aux
        LblCntLev.Text = aux
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If

        aux = "EX030202" & aux
        SafeWrite(aux & ";")

    End Sub

    Private Sub BtAGCauto1_Click(sender As Object, e As EventArgs) Handles BtAGCauto1.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcAauto1)")

            Return
        End If

        ' The first AGC group (auto, fast, mid, slow with suffix 1) sends the GT0 form on every
        ' model that passes the gate; only the last digit differs between the buttons.
        SafeWrite("GT04;")
    End Sub


    Private Sub BtAGCfast1_Click(sender As Object, e As EventArgs) Handles BtAGCfast1.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcFast1)")

            Return
        End If

        SafeWrite("GT01;")

    End Sub


    Private Sub BtAGCmid1_Click(sender As Object, e As EventArgs) Handles BtAGCmid1.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcMid1)")

            Return
        End If

        SafeWrite("GT02;")

    End Sub


    Private Sub BtAGCslow1_Click(sender As Object, e As EventArgs) Handles BtAGCslow1.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcSlow1)")

            Return
        End If

        SafeWrite("GT03;")
    End Sub


    Private Sub BtAGCauto2_Click(sender As Object, e As EventArgs) Handles BtAGCauto2.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcAuto2)")

            Return
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If

        ' The second AGC group sends the GT1 form and returns silently for FT991, FT991A, FTDX10
        ' and FT710.
        SafeWrite("GT14;")

    End Sub


    Private Sub BtAGCfast2_Click(sender As Object, e As EventArgs) Handles BtAGCfast2.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcFast2)")

            Return
        End If

        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If

        SafeWrite("GT11;")
    End Sub


    Private Sub BtAGCmid2_Click(sender As Object, e As EventArgs) Handles BtAGCmid2.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcMid2)")

            Return
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If
        SafeWrite("GT12;")

    End Sub


    Private Sub BtAGCslow2_Click(sender As Object, e As EventArgs) Handles BtAGCslow2.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcSlow2)")

            Return
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If
        SafeWrite("GT13;")
    End Sub



    Private Sub HScrollBar8_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar8.Scroll
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS8)")

            Return
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        End If
        Dim aux As String
        ' For example, value 4 is padded to "04" and sent as "RL104;".
        aux = HScrollBar8.Value

        If Len(aux) < 2 Then
            aux = "0" & aux
        End If
        aux = "RL1" & aux

        SafeWrite(aux & ";")
    End Sub


    Private Sub Button92_Click(sender As Object, e As EventArgs) Handles Button92.Click
        ' The click only delegates, so the filter preset in RRF300A stays in one routine.
        RRF300A()


    End Sub

    Private Sub RRF300A()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF300A)")

            Return
        End If
        ' Each RRF routine sends NA first and then RF only when IDrtx starts with "FTDX101" or
        ' equals "FTDX10"; other models get only the NA and SH commands.
        SafeWrite("NA01;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SafeWrite("RF05;")

        End If

        ' The SH value depends on whether the mode label reads USB or LSB or anything else. IDrtx
        ' starting with "FT991" (FT991 and FT991A) uses a three-digit field and all others use
        ' four digits; for example, FT991A in a non-SSB mode gets "SH006;" and FTDX10 gets
        ' "SH0006;".
        Select Case LblModeMain.Text
            Case "USB", "LSB"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH001;")

                Else
                    SafeWrite("SH0001;")

                End If
            Case Else
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH006;")

                Else
                    SafeWrite("SH0006;")

                End If
        End Select


    End Sub


    Private Sub Button93_Click(sender As Object, e As EventArgs) Handles Button93.Click
        RRF600A()
    End Sub

    Private Sub RRF600A()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF600A)")

            Return
        End If
        ' This follows the same sequence as RRF300A with different values. The three- and
        ' four-digit forms carry separately written numbers, so a change for one model family does
        ' not carry over to the other.
        SafeWrite("NA01;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SafeWrite("RF04;")

        End If

        Select Case LblModeMain.Text
            Case "USB", "LSB"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH003;")

                Else
                    SafeWrite("SH0003;")

                End If
            Case Else
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH010;")

                Else
                    SafeWrite("SH0011;")

                End If
        End Select


    End Sub


    Private Sub Button95_Click(sender As Object, e As EventArgs) Handles Button95.Click
        RRF1200A()
    End Sub

    Private Sub RRF1200A()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF1200A)")

            Return
        End If
        ' The NA value here is 00 rather than the 01 used by the 300 and 600 presets.
        SafeWrite("NA00;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SafeWrite("RF03;")

        End If

        ' This routine also sets the preset button colours: Button95 turns red unless IDrtx starts
        ' with "FT991", and Button92, Button93, Button94 and Button100 turn black. The same
        ' colouring runs again after the SH write.
        Button92.ForeColor = Color.Black
        Button93.ForeColor = Color.Black

        If Mid(IDrtx, 1, 5) <> "FT991" Then
            Button95.ForeColor = Color.Red
        End If

        Button94.ForeColor = Color.Black
        Button100.ForeColor = Color.Black

        ' This uses If/Else on USB or LSB instead of Select Case, with the same split as the other
        ' RRF routines.
        If LblModeMain.Text = "USB" Or LblModeMain.Text = "LSB" Then
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SafeWrite("SH006;")

            Else
                SafeWrite("SH0006;")

            End If


        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SafeWrite("SH012;")

            Else
                SafeWrite("SH0013;")

            End If

        End If


        Button92.ForeColor = Color.Black
        Button93.ForeColor = Color.Black

        If Mid(IDrtx, 1, 5) <> "FT991" Then
            Button95.ForeColor = Color.Red
        End If
        Button94.ForeColor = Color.Black
        Button100.ForeColor = Color.Black


    End Sub


    Private Sub Button94_Click(sender As Object, e As EventArgs) Handles Button94.Click
        RRF3000A()
    End Sub

    Private Sub RRF3000A()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF3000A)")

            Return
        End If
        ' Like RRF1200A, this sends NA00, but its RF value is 02 and it leaves the button colours
        ' unchanged.
        SafeWrite("NA00;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SafeWrite("RF02;")

        End If
        ' For example, FT991 in USB gets "SH020;" and an FTDX101 model in a non-SSB mode gets
        ' "SH0018;".
        Select Case LblModeMain.Text
            Case "USB", "LSB"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH020;")

                Else
                    SafeWrite("SH0020;")

                End If
            Case Else
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH017;")

                Else
                    SafeWrite("SH0018;")

                End If
        End Select

    End Sub

    Private Sub Button100_Click(sender As Object, e As EventArgs) Handles Button100.Click
        RRF12000A()
    End Sub
End Class
