' Event handlers for the CAT command controls. Each one builds a semicolon-terminated command
' string and hands it to SafeWrite for the radio link on SerialPort1. Nearly every handler first
' checks that SerialPort1 is open and that Button13 does not read "OFF", and shows a message
' naming its control if either fails. Toggle buttons read their current ForeColor to pick which of
' two commands to send. RichiestaComandi is the polling routine: it queues a long run of queries
' shaped by the model string in IDrtx, steps the Label248 counter, then calls RichiestaEQ for the
' equalizer items.
Imports System.Data.SqlTypes
Imports System.Drawing
Imports System.Math
Imports System.Reflection.Emit
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading.Thread
Imports System.Xml.Serialization

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

#Region "TUTTI I COMANDI DAL RADIO"

    ''' <summary>
    ''' The red/non-red ForeColor picks PR10 or PR11. This handler never changes the color itself,
    ''' so the next command depends on whatever last set ForeColor.
    ''' </summary>
    Private Sub Button82_Click(sender As Object, e As EventArgs) Handles Button82.Click
        ' With On Error Resume Next, a runtime error in any statement, such as a failed write,
        ' skips to the next statement instead of reaching the user.
        On Error Resume Next
        ' VB's Or does not short-circuit, so both conditions are evaluated; either a closed port
        ' or Button13 reading "OFF" blocks the send.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT82)")
        Else

            If Button82.ForeColor = Color.Red Then
                SafeWrite("PR10" + ";")
            Else
                SafeWrite("PR11" + ";")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same colour toggle as Button82, with AC000/AC001. After either branch it also sends the
    ''' bare "AC;" form, the same one RichiestaComandi sends on every poll.
    ''' </summary>
    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT69)")
        Else
            If Button69.ForeColor = Color.Red Then
                SafeWrite("AC000" + ";")
                SafeWrite("AC" + ";")
            Else
                SafeWrite("AC001" + ";")
                SafeWrite("AC" + ";")
            End If

        End If
    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT68)")
        Else
            ' Only the exact string "FTX1" gets AC003. Every other IDrtx value, including an
            ' unrecognised model, gets AC002, and both are followed by the bare AC request.
            If IDrtx <> "FTX1" Then
                SafeWrite("AC002" + ";")
            Else
                SafeWrite("AC003" + ";")
            End If
            SafeWrite("AC" + ";")
        End If
    End Sub

    Private Sub Button74_Click(sender As Object, e As EventArgs) Handles Button74.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT74)")
        Else
            ' For these five models the handler returns silently, with no message, so AN01 is sent
            ' only for the remaining models.
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or
               IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If
            SafeWrite("AN01" + ";")
        End If
    End Sub

    ''' <summary>
    ''' The same model exclusion as Button74, but sending AN02.
    ''' </summary>
    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT63)")
        Else
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or
               IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If
            SafeWrite("AN02" + ";")
        End If
    End Sub

    ''' <summary>
    ''' The same model exclusion as Button74, but sending AN03.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT40)")
        Else
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or
               IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If
            SafeWrite("AN03" + ";")
        End If
    End Sub

    ''' <summary>
    ''' Delegates entirely to MonitorIPO; unlike its neighbours it does no port check and sets no
    ''' error handler here.
    ''' </summary>
    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click

        MonitorIPO()

    End Sub

    ''' <summary>
    ''' Polling routine that runs a fixed order of gates. Until a model is known it only asks for
    ''' "ID;". Once the port is usable it always asks for TX and MX. It stops there while
    ''' transmitting or inside the menu state. Otherwise it sends the common query set, then the
    ''' per-model set, steps the counter and chains into RichiestaEQ.
    ''' </summary>
    Private Sub RichiestaComandi()
        On Error Resume Next

        ' These identification checks come before the port check, so while IDrtx or LblDMP still
        ' reads "DETECT RTX", "ID;" is passed to SafeWrite whatever the state of Button13.
        If IDrtx = "DETECT RTX" Then SafeWrite("ID" + ";") : Exit Sub
        If LblDMP.Text = "DETECT RTX" Then SafeWrite("ID" + ";") : Exit Sub

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("TX" + ";")
        SafeWrite("MX" + ";")

        ' From here on, a Button72 showing "TX" or a red back colour, MenuEX equal to 1, or xxMnu
        ' equal to "EX" each end the poll. In those states only the TX and MX queries go out.
        If Button72.Text = "TX" Then Exit Sub
        If Button72.BackColor = System.Drawing.Color.Red Then Exit Sub
        If MenuEX = 1 Then Exit Sub

        If xxMnu = "EX" Then Exit Sub


        SafeWrite("AI1" + ";")
        SafeWrite("FA" + ";")
        SafeWrite("FB" + ";")
        SafeWrite("IF" + ";")
        SafeWrite("OI" + ";")
        SafeWrite("MD0" + ";")

        ' Mid(IDrtx, 1, 5) compares the first five characters, so both "FT991" and "FT991A" skip
        ' this block. Every other model string, including ones with no Case below, receives it.
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SafeWrite("ST" + ";")
            SafeWrite("MD1" + ";")
            SafeWrite("CF001" + ";")
            SafeWrite("CF101" + ";")
            SafeWrite("CF000" + ";")
            SafeWrite("CF100" + ";")
            SafeWrite("VS" + ";")
            SafeWrite("AO" + ";")
        End If


        ' The empty Then branch means FT710 and FTX1 skip RT and BY, while every other model gets
        ' both.
        If IDrtx = "FT710" Or IDrtx = "FTX1" Then
        Else
            SafeWrite("RT" + ";")
            SafeWrite("BY" + ";")
        End If

        SafeWrite("MS" + ";")

        SafeWrite("FT" + ";")
        SafeWrite("XT" + ";")

        SafeWrite("PC" + ";")

        SafeWrite("PR0" + ";")

        SafeWrite("PR1" + ";")

        SafeWrite("AC" + ";")

        SafeWrite("NB0" + ";")

        SafeWrite("PA0" + ";")

        SafeWrite("VX" + ";")

        SafeWrite("KP" + ";")

        SafeWrite("SQ0" + ";")

        SafeWrite("RG0" + ";")

        SafeWrite("AG0" + ";")

        SafeWrite("BP00" + ";")

        SafeWrite("BP01" + ";")

        SafeWrite("CO00" + ";")

        SafeWrite("CO01" + ";")

        SafeWrite("CO02" + ";")

        SafeWrite("CO03" + ";")

        SafeWrite("PA0" + ";")

        SafeWrite("GT0" + ";")

        SafeWrite("PL" + ";")

        SafeWrite("MG" + ";")

        SafeWrite("SH0" + ";")

        SafeWrite("IS0" + ";")

        SafeWrite("BC0" + ";")

        SafeWrite("RA0" + ";")

        SafeWrite("NR0" + ";")

        SafeWrite("RL0" + ";")

        SafeWrite("NL0" + ";")

        SafeWrite("BI" + ";")

        SafeWrite("FS" + ";")

        SafeWrite("ML0" + ";")

        SafeWrite("ML1" + ";")

        SafeWrite("KS" + ";")

        ' Exact match on IDrtx. A model not listed in any Case gets only the common queries above.
        Select Case (IDrtx)
            Case "FTDX101D", "FTDX101MP"
                SafeWrite("EX030205" + ";")

                SafeWrite("EX030203" + ";")

                SafeWrite("EX030204" + ";")

                SafeWrite("EX030201" + ";")

                SafeWrite("EX010411" + ";")

                SafeWrite("EX010415" + ";")

                SafeWrite("EX030103" + ";")

                SafeWrite("EX020111" + ";")

                SafeWrite("EX030107" + ";")

                SafeWrite("EX010110" + ";")

                SafeWrite("NB1" + ";")
                SafeWrite("AN0" + ";")
                SafeWrite("AN1" + ";")
                SafeWrite("RA1" + ";")
                SafeWrite("NR1" + ";")
                SafeWrite("AG1" + ";")
                SafeWrite("BC1" + ";")
                SafeWrite("BP10" + ";")
                SafeWrite("BP11" + ";")
                SafeWrite("CO10" + ";")
                SafeWrite("CO11" + ";")
                SafeWrite("CO12" + ";")
                SafeWrite("CO13" + ";")
                SafeWrite("PA1" + ";")
                SafeWrite("GT1" + ";")
                SafeWrite("SH1" + ";")
                SafeWrite("IS1" + ";")
                SafeWrite("RL1" + ";")
                SafeWrite("VT0" + ";")
                SafeWrite("VT1" + ";")
                SafeWrite("FR" + ";")
                SafeWrite("PA1" + ";")
                SafeWrite("SQ1" + ";")
                SafeWrite("RG1" + ";")
                SafeWrite("SS00" + ";")
                SafeWrite("SS01" + ";")
                SafeWrite("SS02" + ";")
                SafeWrite("SS03" + ";")
                SafeWrite("SS04" + ";")
                SafeWrite("SS05" + ";")
                SafeWrite("SS06" + ";")
                SafeWrite("SS07" + ";")
                SafeWrite("SS08" + ";")
                SafeWrite("SS10" + ";")
                SafeWrite("SS11" + ";")
                SafeWrite("SS12" + ";")
                SafeWrite("SS13" + ";")
                SafeWrite("SS14" + ";")
                SafeWrite("SS15" + ";")
                SafeWrite("SS16" + ";")
                SafeWrite("SS17" + ";")
                SafeWrite("SS18" + ";")

                ' RoofingFilter works as a one-shot flag. While it is 0, the RF sequence (RF0, RF1
                ' twice) is sent and the flag is set to 1, so later polls skip it until something
                ' sets it back to 0.
                If RoofingFilter = 0 Then
                    SafeWrite("RF0" & ";")
                    SafeWrite("RF1" & ";")
                    SafeWrite("RF0" & ";")
                    SafeWrite("RF1" & ";")
                    RoofingFilter = 1
                End If

            ' The FTDX10 branch reads its own EX items and SS00 to SS08. It also repeats VS and AO
            ' even though it already received them in the block above, since its ID does not start
            ' with "FT991".
            Case "FTDX10"

                SafeWrite("EX010112" + ";")
                SafeWrite("EX010413" + ";")
                SafeWrite("EX010417" + ";")
                SafeWrite("EX020113" + ";")
                SafeWrite("EX030204" + ";")


                SafeWrite("EX030203" + ";")

                SafeWrite("EX030201" + ";")

                SafeWrite("EX030104" + ";")


                SafeWrite("SS00" + ";")
                SafeWrite("SS01" + ";")
                SafeWrite("SS02" + ";")
                SafeWrite("SS03" + ";")
                SafeWrite("SS04" + ";")
                SafeWrite("SS05" + ";")
                SafeWrite("SS06" + ";")
                SafeWrite("SS07" + ";")
                SafeWrite("SS08" + ";")
                SafeWrite("VS" + ";")

                SafeWrite("AO" & ";")

                ' The same one-shot RoofingFilter flag as the FTDX101 branch, but only RF0 is
                ' sent, twice.
                If RoofingFilter = 0 Then
                    SafeWrite("RF0" & ";")
                    SafeWrite("RF0" & ";")
                    RoofingFilter = 1
                End If


            ' The FT710 branch has no RoofingFilter step, so the flag is neither read nor changed
            ' for this model.
            Case "FT710"

                SafeWrite("EX010113" + ";")
                SafeWrite("EX010411" + ";")
                SafeWrite("EX010412" + ";")
                SafeWrite("EX010413" + ";")
                SafeWrite("EX010415" + ";")
                SafeWrite("EX010416" + ";")
                SafeWrite("EX020116" + ";")
                SafeWrite("EX030102" + ";")
                SafeWrite("EX030301" + ";")
                SafeWrite("EX030304" + ";")
                SafeWrite("EX030305" + ";")
                SafeWrite("EX030306" + ";")
                SafeWrite("SS00" + ";")
                SafeWrite("SS01" + ";")
                SafeWrite("SS02" + ";")
                SafeWrite("SS03" + ";")
                SafeWrite("SS04" + ";")
                SafeWrite("SS05" + ";")
                SafeWrite("SS06" + ";")
                SafeWrite("SS07" + ";")

            ' The FTX1 branch reads SS00 to SS07 plus its own EX item list.
            Case "FTX1"
                SafeWrite("EX030301" + ";")
                SafeWrite("EX030304" + ";")
                SafeWrite("EX030305" + ";")
                SafeWrite("EX030306" + ";")
                SafeWrite("EX010411" + ";")
                SafeWrite("EX010412" + ";")
                SafeWrite("EX010414" + ";")
                SafeWrite("EX020115" + ";")
                SafeWrite("EX030102" + ";")  'I/O port select DATA9
                SafeWrite("SS00" + ";")
                SafeWrite("SS01" + ";")
                SafeWrite("SS02" + ";")
                SafeWrite("SS03" + ";")
                SafeWrite("SS04" + ";")
                SafeWrite("SS05" + ";")
                SafeWrite("SS06" + ";")
                SafeWrite("SS07" + ";")
                SafeWrite("EX010112" + ";")

            ' The FT991 models get only three short three-digit EX reads, matching their shorter
            ' menu numbers elsewhere in this file.
            Case "FT991", "FT991A"


                SafeWrite("EX056" + ";")
                SafeWrite("EX111" + ";")
                SafeWrite("EX110" + ";")

        End Select

        ' Steps the two-digit counter and wraps it at 100, for example "41" becomes "42" and
        ' "99" becomes "00".
        Label248.Text = If(Integer.Parse(Label248.Text) + 1 = 100, "00", String.Format("{0:00}", (Integer.Parse(Label248.Text) + 1) Mod 100))
        ' DoEvents lets the form process pending messages, such as repainting the updated counter
        ' label, before the equalizer requests are queued.
        System.Windows.Forms.Application.DoEvents()

        ' RichiestaEQ is reached only when the poll has passed every gate above.
        RichiestaEQ()
    End Sub

    ''' <summary>
    ''' Equalizer poll. Unlike RichiestaComandi, it checks the port first, so here the "ID;" request
    ''' goes out only when the port is open and Button13 is not "OFF".
    ''' </summary>
    Private Sub RichiestaEQ()
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then Exit Sub

        If IDrtx = "DETECT RTX" Then SafeWrite("ID" + ";") : Exit Sub
        If LblDMP.Text = "DETECT RTX" Then SafeWrite("ID" + ";") : Exit Sub

        ' EX items are requested only while TabPage9 is visible, so a hidden tab costs no serial
        ' traffic.
        If TabPage9.Visible = True And LblDMP.Text <> "DETECT RTX" Then

            Select Case (IDrtx)
                Case "FT991", "FT991A"
                    ' For the FT991 models all 18 items, EX119 through EX136, go out in one write.
                    ' The other branches issue one write per item.
                    SafeWrite("EX119;EX120;EX121;EX122;EX123;EX124;EX125;EX126;EX127;EX128;EX129;EX130;EX131;EX132;EX133;EX134;EX135;EX136;")
                ' FTDX10 and FT710 share the same 19 items, EX030301 to EX030319.
                Case "FTDX10", "FT710"
                    SafeWrite("EX030301" + ";")
                    SafeWrite("EX030302" + ";")
                    SafeWrite("EX030303" + ";")
                    SafeWrite("EX030304" + ";")
                    SafeWrite("EX030305" + ";")
                    SafeWrite("EX030306" + ";")
                    SafeWrite("EX030307" + ";")
                    SafeWrite("EX030308" + ";")
                    SafeWrite("EX030309" + ";")
                    SafeWrite("EX030310" + ";")
                    SafeWrite("EX030311" + ";")
                    SafeWrite("EX030312" + ";")
                    SafeWrite("EX030313" + ";")
                    SafeWrite("EX030314" + ";")
                    SafeWrite("EX030315" + ";")
                    SafeWrite("EX030316" + ";")
                    SafeWrite("EX030317" + ";")
                    SafeWrite("EX030318" + ";")
                    SafeWrite("EX030319" + ";")

                ' FTX1 uses a different block, 19 items from EX030401 to EX030419.
                Case "FTX1"
                    SafeWrite("EX030401" + ";")
                    SafeWrite("EX030402" + ";")
                    SafeWrite("EX030403" + ";")
                    SafeWrite("EX030404" + ";")
                    SafeWrite("EX030405" + ";")
                    SafeWrite("EX030406" + ";")
                    SafeWrite("EX030407" + ";")
                    SafeWrite("EX030408" + ";")
                    SafeWrite("EX030409" + ";")
                    SafeWrite("EX030410" + ";")
                    SafeWrite("EX030411" + ";")
                    SafeWrite("EX030412" + ";")
                    SafeWrite("EX030413" + ";")
                    SafeWrite("EX030414" + ";")
                    SafeWrite("EX030415" + ";")
                    SafeWrite("EX030416" + ";")
                    SafeWrite("EX030417" + ";")
                    SafeWrite("EX030418" + ";")
                    SafeWrite("EX030419" + ";")

                ' FTDX101D and FTDX101MP read 20 items, one more than the FTDX10 branch, ending at
                ' EX030320.
                Case "FTDX101D", "FTDX101MP"
                    SafeWrite("EX030301" + ";")
                    SafeWrite("EX030302" + ";")
                    SafeWrite("EX030303" + ";")
                    SafeWrite("EX030304" + ";")
                    SafeWrite("EX030305" + ";")
                    SafeWrite("EX030306" + ";")
                    SafeWrite("EX030307" + ";")
                    SafeWrite("EX030308" + ";")
                    SafeWrite("EX030309" + ";")
                    SafeWrite("EX030310" + ";")
                    SafeWrite("EX030311" + ";")
                    SafeWrite("EX030312" + ";")
                    SafeWrite("EX030313" + ";")
                    SafeWrite("EX030314" + ";")
                    SafeWrite("EX030315" + ";")
                    SafeWrite("EX030316" + ";")
                    SafeWrite("EX030317" + ";")
                    SafeWrite("EX030318" + ";")
                    SafeWrite("EX030319" + ";")
                    SafeWrite("EX030320" + ";")

            End Select

        End If

        ' Runs whether or not anything was sent, yielding to the message loop before returning to
        ' the caller.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The same ForeColor toggle pattern, choosing between VX0 and VX1.
    ''' </summary>
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT41)")
        Else
            If Button41.ForeColor = Color.Red Then
                SafeWrite("VX0" + ";")
            Else
                SafeWrite("VX1" + ";")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only forwards to MonitorATT; the port check, if any, is left to that method.
    ''' </summary>
    Private Sub Button73_Click(sender As Object, e As EventArgs) Handles Button73.Click

        On Error Resume Next
        MonitorATT()


    End Sub

    ''' <summary>
    ''' Fires on every scroll step, so with the port closed the message box reappears on each
    ''' movement. The value is sent as a three-digit level after "AG0".
    ''' </summary>
    Private Sub HScrollBarVolA_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBarVolA.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HSvolA)")
            Exit Sub
        End If

        Dim VMa As String
        VMa = CStr(HScrollBarVolA.Value)
        ' The label shows the unpadded value, while VMa is padded below for the command.
        LblAFmain.Text = CStr(Int(VMa))
        ' A two-step pad to three digits. A value of 7 becomes "007" (length 1, gets "00", and the
        ' second test is then skipped). A value of 45 becomes "045". So 45 is sent as "AG0045;".
        If Len(VMa) < 2 Then VMa = "00" & VMa
        If Len(VMa) < 3 Then VMa = "0" & VMa
        VMa = "AG0" & VMa
        SafeWrite(VMa + ";")
    End Sub


    ''' <summary>
    ''' The same three-digit padding as HScrollBarVolA, but for the sub receiver: the command prefix
    ''' is AG1 and the label is LblAFsub.
    ''' </summary>
    Private Sub HScrollBarVolB_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBarVolB.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HSvolB)")
            Exit Sub
        End If

        Dim VMa As String
        VMa = CStr(HScrollBarVolB.Value)
        LblAFsub.Text = CStr(Int(VMa))
        If Len(VMa) < 2 Then VMa = "00" & VMa
        If Len(VMa) < 3 Then VMa = "0" & VMa
        VMa = "AG1" & VMa
        SafeWrite(VMa + ";")
    End Sub

    Private Sub Button86_Click(sender As Object, e As EventArgs) Handles Button86.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT86)")
            Exit Sub
        End If

        ' FT991, FT991A, FTDX10 and FT710 are refused with a message. FTX1 and the FTDX101 models
        ' go on to send BP1 commands.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("NOT AVAILABLE ON FTDX10 and FT991/991A!")
            Exit Sub
        End If

        ' Only the "on" branch changes ForeColor. The "off" branch changes the text and sends
        ' BP10000 but leaves the colour as it is.
        If Button86.ForeColor = Color.Red Then

            Button86.Text = "NOTCH off"
            SafeWrite("BP10000" + ";")
        Else
            Button86.ForeColor = Color.Red
            Button86.Text = "NOTCH On"
            SafeWrite("BP10001" + ";")
        End If
    End Sub

    ''' <summary>
    ''' Sends a raw user-typed CAT command. It checks the port and the Trial state first, then
    ''' requires at least two characters.
    ''' </summary>
    Private Sub TxtCatTXtx_Click(sender As Object, e As EventArgs) Handles TxtCatTXtx.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:TXcatTX)")
            Exit Sub
        End If

        ' When Trial is "0", the registration form is shown instead of sending. TopMost is cleared
        ' first so this form cannot stay above it.
        If Trial = "0" Then
            MsgBox("DEMO/TRIAL" & vbCrLf & vbCrLf & "THANKS For REGISTER!")
            ChkOnTop.Checked = False
            Me.TopMost = False
            FrmRegister.TxtCode.Text = MemoKey1
            FrmRegister.Show()
            FrmRegister.BringToFront()
            Exit Sub
        End If

        ' The length test uses the untrimmed text, so a space followed by one letter passes here.
        If Len(TxtCatTX.Text) < 2 Then
            MsgBox("Write at least the 2 first CAT characters command!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Makes sure exactly one trailing semicolon is sent. For example, " fa; " is trimmed and
        ' sent as "FA;", and "fa" gets one appended and becomes "FA;". UCase applies to the whole
        ' string.
        If Mid(Trim(TxtCatTX.Text), Len(Trim(TxtCatTX.Text)), 1) = ";" Then
            SafeWrite(UCase(Trim(TxtCatTX.Text)))
        Else
            SafeWrite(UCase(Trim(TxtCatTX.Text) & ";"))
        End If

    End Sub

    ''' <summary>
    ''' The box can stay checked only while SerialPort2 or SerialPort3 is open. Unchecking is always
    ''' allowed. When the code forces it back to False, the event fires again, but then finds it
    ''' unchecked and does nothing.
    ''' </summary>
    Private Sub CbScrollSPE_CheckedChanged(sender As Object, e As EventArgs) Handles CbScrollSPE.CheckedChanged
        On Error Resume Next
        If SerialPort2.IsOpen = False And SerialPort3.IsOpen = False Then
            If CbScrollSPE.Checked = True Then
                MsgBox("EXT1 or EXT2 > COM PORT Not OPEN!")
                CbScrollSPE.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every check or uncheck triggers BottoneRossoSave, with any error from it suppressed.
    ''' </summary>
    Private Sub CbSWR_CheckedChanged(sender As Object, e As EventArgs) Handles CbSWR.CheckedChanged
        On Error Resume Next
        BottoneRossoSave()
    End Sub

    ''' <summary>
    ''' Sends a two-digit level after "RL0", then the bare "RL0;". For example, a value of 5 becomes
    ''' "05" and is sent as "RL005;" followed by "RL0;".
    ''' </summary>
    Private Sub HScrollBar7_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar7.Scroll

        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS7)")
            Exit Sub
        End If
        Dim VMa As String
        VMa = CStr(HScrollBar7.Value)
        If Len(VMa) < 2 Then VMa = "0" & VMa
        VMa = "RL0" & VMa


        SafeWrite(VMa + ";")
        SafeWrite("RL0" + ";")
    End Sub


#End Region

End Class
