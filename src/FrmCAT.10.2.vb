' Click and scroll handlers that turn control states into text commands and write them to the
' radio over SerialPort1. Most handlers first check that the port is open and Button13 does not
' read "OFF", show a message box with a reference tag otherwise, and then often skip the model IDs
' listed against IDrtx. Each command is a prefix, a fixed-width value and a ';' terminator.
' Toggles pick the value from a button's ForeColor or Text, and sliders zero-pad or sign the
' scroll value. The width buttons call RRF methods that send NA, an optional RF and an SH command,
' chosen by IDrtx and the mode shown in LblModeMain.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub Button87_Click(sender As System.Object, e As System.EventArgs) Handles Button87.Click
        ' On Error Resume Next skips any failing statement, including a failed Write, and runs the
        ' rest, so a handler can send only part of its commands without reporting it.
        On Error Resume Next

        ' Both sides of Or are evaluated. The Ref tag in the message names the control that raised
        ' it, and every guard in this class follows the same pattern.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT87)")
            Exit Sub
        End If

        ' "FTX1" is not in this exclusion list, unlike the lists for Button88 and Button84, so
        ' that model still receives the CO1 command.
        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 and FT991/991A!")
            Exit Sub
        End If

        ' ForeColor is read as the current state and is never changed here: red sends value 0000
        ' and any other colour sends 0001.
        If Button87.ForeColor = Color.Red Then
            SerialPort1.Write("CO100000;")
        Else
            SerialPort1.Write("CO100001;")
        End If
    End Sub

    Private Sub Button88_Click(sender As System.Object, e As System.EventArgs) Handles Button88.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT88)")
            Exit Sub
        End If

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1") Then
            MsgBox("NOT AVAILABLE ON FTDX10 and FT991/991A/FTX1!")
            Exit Sub
        End If

        ' Text "NB OFF" sends NB11 and "NB ON" sends NB10. Any other text sends neither command.
        Select Case Button88.Text
            Case "NB OFF"
                SerialPort1.Write("NB11;")
            Case "NB ON"
                SerialPort1.Write("NB10;")
        End Select
        ' Written on every path through the Select above, including when no case matched.
        SerialPort1.Write("NL0;")
    End Sub

    Private Sub Button84_Click(sender As System.Object, e As System.EventArgs) Handles Button84.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT84)")
            Exit Sub
        End If

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1") Then
            MsgBox("NOT AVAILABLE ON FTDX10 and FT991/991A/FTX1")
            Exit Sub
        End If

        ' Uses the same colour-as-state rule as Button87: red sends NR10 and any other colour
        ' sends NR11.
        If Button84.ForeColor = Color.Red Then
            SerialPort1.Write("NR10;")
        Else
            SerialPort1.Write("NR11;")
        End If
    End Sub

    Private Sub Button85_Click(sender As System.Object, e As System.EventArgs) Handles Button85.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT85)")
            Exit Sub
        End If
        ' "FTDX10" is absent from this list, so it reaches the branches below, which use menu
        ' prefix EX030204 for it and EX030205 for every other model.
        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FT710" Or IDrtx = "FTX1") Then
            Exit Sub
        End If
        ' Example: Button85 red on "FTDX10" writes "EX0302040;" then "EX030204;". Black on another
        ' model writes "EX0302051;" then "EX030205;".
        If Button85.ForeColor = Color.Red Then
            If IDrtx = "FTDX10" Then
                SerialPort1.Write("EX0302040;")
            Else
                SerialPort1.Write("EX0302050;")
            End If
        Else
            If IDrtx = "FTDX10" Then
                SerialPort1.Write("EX0302041;")
            Else
                SerialPort1.Write("EX0302051;")
            End If
        End If
        ' Repeats the same menu prefix chosen above, with no value digit after it.
        If (IDrtx = "FTDX10") Then
            SerialPort1.Write("EX030204;")
        Else
            SerialPort1.Write("EX030205;")
        End If
    End Sub

    Private Sub Button83_Click(sender As System.Object, e As System.EventArgs) Handles Button83.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT83)")
            Exit Sub
        End If
        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If
        ' Red sends BC10 and any other colour sends BC11.
        If Button83.ForeColor = Color.Red Then
            SerialPort1.Write("BC10;")
        Else
            SerialPort1.Write("BC11;")
        End If
    End Sub

    Private Sub HScrollBar15_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar15.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS15)")
            Exit Sub
        End If

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If


        Dim a As String
        Dim b As String

        ' The Integer scroll value passes through String to Double. The product with 10 is then
        ' stored back into the String a.
        Dim s2 As String = HScrollBar15.Value
        Dim n As Double = CDbl(s2)
        a = n * 10

        ' The label shows the unpadded product, before the zero-padding below.
        LblCont2.Text = a & "Hz"

        ' Pads to four digits. Example: value 5 gives "50", the label "50Hz", then "0050" and
        ' "CO110050;". Value 0 gives "0000". Products of five or more digits are sent as they are.
        If Len(a) = 1 Then a = "000" & a
        If Len(a) = 2 Then a = "00" & a
        If Len(a) = 3 Then a = "0" & a

        a = "CO11" & a

        b = a & ";"
        SerialPort1.Write(b)

    End Sub

    ''' <summary>
    ''' The mirror to HScrollBar9 and both width labels happen before the model check, so excluded
    ''' models still see the labels change even though nothing is sent.
    ''' </summary>
    Private Sub HScrollBar14_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar14.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS14)")
            Exit Sub
        End If

        Dim a As String
        Dim b As String

        Dim s2 As String = HScrollBar14.Value

        ' Assigning Value raises ValueChanged but not Scroll, so this sync does not re-enter a
        ' Scroll handler. A value outside HScrollBar9's range throws, and On Error Resume Next
        ' continues at the next line.
        HScrollBar9.Value = HScrollBar14.Value

        a = s2

        ' Two-digit pad. Example: 7 becomes "07" and the command "EX03020307;". Values of 10 and
        ' above are unchanged.
        If Len(a) < 2 Then
            a = "0" & a
        End If

        LblCntWdt2.Text = a
        LblCntWdt.Text = a

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1") Then
            Exit Sub
        End If

        a = "EX030203" & a

        b = a & ";"
        SerialPort1.Write(b)

    End Sub

    Private Sub HScrollBar13_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar13.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS13)")
            Exit Sub
        End If


        Dim a As String
        Dim b As String

        Dim s2 As String = HScrollBar13.Value

        ' Mirrors into HScrollBar5 under the same rules as the HScrollBar9 sync above.
        HScrollBar5.Value = HScrollBar13.Value

        a = s2

        ' These steps build a sign plus two digits. Examples: -5 becomes "-05", 5 becomes "+05",
        ' 12 becomes "+12", 0 becomes "+00", and -12 is already three characters, so it stays as
        ' it is.
        If Mid(a, 1, 1) = "-" Then
            If Len(a) = 2 Then a = "-0" & Mid(a, 2, 1)

        End If

        If Len(a) = 1 Then a = "+0" & a

        If (Len(a) = 2 And (Mid(a, 1, 1) <> "-" And Mid(a, 1, 1) <> "+")) Then a = "+" & a


        LblCntLev2.Text = a
        LblCntLev.Text = a

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1") Then
            Exit Sub
        End If

        ' Example: "+05" becomes "EX030202+05;".
        a = "EX030202" & a


        b = a & ";"
        SerialPort1.Write(b)
    End Sub

    ''' <summary>
    ''' The four first-set AGC buttons send GT0 followed by a digit: fast 1, mid 2, slow 3, auto 4.
    ''' They have no model check.
    ''' </summary>
    Private Sub BtAGCauto1_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCauto1.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcAauto1)")
            Exit Sub
        End If

        SerialPort1.Write("GT04;")
    End Sub

    Private Sub BtAGCfast1_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCfast1.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcFast1)")
            Exit Sub
        End If

        SerialPort1.Write("GT01;")
    End Sub

    Private Sub BtAGCmid1_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCmid1.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcMid1)")
            Exit Sub
        End If

        SerialPort1.Write("GT02;")
    End Sub

    Private Sub BtAGCslow1_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCslow1.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcSlow1)")
            Exit Sub
        End If

        SerialPort1.Write("GT03;")
    End Sub


    ''' <summary>
    ''' The second set sends GT1 with the same digits, and it exits silently for the listed models.
    ''' </summary>
    Private Sub BtAGCauto2_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCauto2.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcAuto2)")
            Exit Sub
        End If

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If

        SerialPort1.Write("GT14;")
    End Sub

    Private Sub BtAGCfast2_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCfast2.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcFast2)")
            Exit Sub
        End If

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If

        SerialPort1.Write("GT11;")
    End Sub

    Private Sub BtAGCmid2_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCmid2.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcMid2)")
            Exit Sub
        End If

        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If
        SerialPort1.Write("GT12;")
    End Sub

    Private Sub BtAGCslow2_Click(sender As System.Object, e As System.EventArgs) Handles BtAGCslow2.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTagcSlow2)")
            Exit Sub
        End If
        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If
        SerialPort1.Write("GT13;")

    End Sub

    Private Sub HScrollBar8_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar8.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS8)")
            Exit Sub
        End If
        If (IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710") Then
            Exit Sub
        End If

        Dim a As String
        Dim b As String

        Dim s2 As String = HScrollBar8.Value

        a = s2
        ' Two-digit pad. Example: 3 sends "RL103;".
        If Len(a) < 2 Then
            a = "0" & a
        End If

        a = "RL1" & a

        b = a & ";"
        SerialPort1.Write(b)

    End Sub

    Private Sub Button92_Click(sender As Object, e As EventArgs) Handles Button92.Click
        RRF300A()
    End Sub
    ''' <summary>
    ''' Sends NA01, then RF05 only for IDs starting "FTDX101" or exactly "FTDX10", then an SH width
    ''' chosen by mode and model.
    ''' </summary>
    Private Sub RRF300A()
        On Error Resume Next


        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF300A)")
            Exit Sub
        End If

        SerialPort1.Write("NA01;")

        ' The seven-character prefix test matches any ID beginning "FTDX101". The "FTDX10" test
        ' matches only that exact ID.
        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SerialPort1.Write("RF05;")
        End If

        ' "USB" and "LSB" take the first value. Any other mode text, not only CW, falls into Case
        ' Else.
        Select Case LblModeMain.Text
            Case "USB", "LSB"
                ' Mid(IDrtx, 1, 5) = "FT991" matches both "FT991" and "FT991A". Those IDs get a
                ' three-digit SH value and all other IDs get four digits.
                If Mid(IDrtx, 1, 5) = "FT991" Then

                    SerialPort1.Write("SH001;")

                Else

                    SerialPort1.Write("SH0001;")
                End If

            Case Else ''CWU/CWLD

                If Mid(IDrtx, 1, 5) = "FT991" Then

                    SerialPort1.Write("SH006;")

                Else

                    SerialPort1.Write("SH0006;")

                End If
        End Select
    End Sub

    Private Sub Button93_Click(sender As Object, e As EventArgs) Handles Button93.Click
        RRF600A()
    End Sub
    ''' <summary>
    ''' Follows the RRF300A pattern with RF04 and SH 003/0003 for sideband. Across the four methods
    ''' shown, RF steps 05, 04, 03, 02 from RRF300A to RRF3000A, and NA is 01 for the first two and
    ''' 00 for the last two.
    ''' </summary>
    Private Sub RRF600A()
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF600A)")
            Exit Sub
        End If

        SerialPort1.Write("NA01;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SerialPort1.Write("RF04;")
        End If

        Select Case LblModeMain.Text
            Case "USB", "LSB"

                If Mid(IDrtx, 1, 5) = "FT991" Then

                    SerialPort1.Write("SH003;")

                Else

                    SerialPort1.Write("SH0003;")

                End If

            Case Else ''CWU/CWLD

                If Mid(IDrtx, 1, 5) = "FT991" Then

                    SerialPort1.Write("SH010;")

                Else

                    ' Here the two model branches differ in value as well as width: 010 for FT991
                    ' IDs and 0011 for the rest.
                    SerialPort1.Write("SH0011;")
                End If

        End Select
    End Sub

    Private Sub Button95_Click(sender As Object, e As EventArgs) Handles Button95.Click
        RRF1200A()
    End Sub
    ''' <summary>
    ''' Sends NA00 and RF03. Of the RRF methods shown, this is the only one that also recolours the
    ''' width buttons.
    ''' </summary>
    Private Sub RRF1200A()
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF1200A)")
            Exit Sub
        End If

        SerialPort1.Write("NA00;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SerialPort1.Write("RF03;")
        End If

        ' Sets every width button black and Button95 red. For IDs starting "FT991", Button95 keeps
        ' whatever colour it had.
        Button92.ForeColor = Color.Black
        Button93.ForeColor = Color.Black
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            Button95.ForeColor = Color.Red
        End If
        Button94.ForeColor = Color.Black
        Button100.ForeColor = Color.Black

        ' Uses If/Else instead of Select: USB or LSB sends 006/0006, and any other mode sends
        ' 012/0013.
        If LblModeMain.Text = "USB" Or LblModeMain.Text = "LSB" Then
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SerialPort1.Write("SH006;")
            Else
                SerialPort1.Write("SH0006;")
            End If
        Else ''CW

            If Mid(IDrtx, 1, 5) = "FT991" Then

                SerialPort1.Write("SH012;")
            Else

                SerialPort1.Write("SH0013;")
            End If

        End If
        ' Repeats the colour block from before the SH writes, so the final colours are the same
        ' whichever branch ran.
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
    ''' <summary>
    ''' Sends NA00 and RF02, then SH 020/0020 for sideband or 017/0018 for any other mode.
    ''' </summary>
    Private Sub RRF3000A()
        On Error Resume Next


        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF3000A)")
            Exit Sub
        End If

        SerialPort1.Write("NA00;")

        If Mid(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SerialPort1.Write("RF02;")
        End If

        Select Case LblModeMain.Text
            Case "USB", "LSB"

                If Mid(IDrtx, 1, 5) = "FT991" Then

                    SerialPort1.Write("SH020;")

                Else

                    SerialPort1.Write("SH0020;")

                End If

            Case Else ''CWU/CWLD

                If Mid(IDrtx, 1, 5) = "FT991" Then

                    SerialPort1.Write("SH017;")

                Else

                    SerialPort1.Write("SH0018;")
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Button100 is one of the buttons RRF1200A resets to black. Its click delegates to RRF12000A.
    ''' </summary>
    Private Sub Button100_Click(sender As Object, e As EventArgs) Handles Button100.Click
        RRF12000A()
    End Sub


End Class
