' Event handlers on the FrmCAT form turn scroll-bar moves and button clicks into
' semicolon-terminated CAT command strings written to SerialPort1. Nearly every handler first
' requires SerialPort1 to be open and Button13 not to read "OFF"; otherwise it shows a message box
' tagged with a Ref code and returns, while HSamc and HSmicgain return silently. The shared model
' string IDrtx picks the command prefix or menu number for each radio, and the shared MeterSW1,
' MeterSW2 and Label35 text steer the meter commands. Numbers are zero-padded to fixed widths
' before being appended. Because of On Error Resume Next, a failed conversion or port write is
' skipped and the rest of the handler still runs.
Imports System
Imports System.Net.Sockets
Imports System.Math
Imports cAmbientColor
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Windows.Forms.CheckedListBox

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''' - FTDX10 - SUB FUNCTIONS
    Private Sub HScrollBar9_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar9.Scroll
        'ON CW WIDTH BAR

        On Error Resume Next
        ' Or evaluates both sides, so either a closed port or Button13 showing "OFF" stops the
        ' send; the Ref tag in the message names the control that asked.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS9)")
            Exit Sub
        End If

        Dim tx As String
        ' The integer scroll value is converted implicitly to its decimal text, for example 7
        ' becomes "7".
        tx = HScrollBar9.Value

        ' Keeps the twin width bar in step; setting Value from code does not raise that bar's
        ' Scroll event, so nothing is sent twice.
        HScrollBar14.Value = HScrollBar9.Value

        ' Pads to at least two digits, e.g. 7 becomes "07", which both labels then show.
        If Len(tx) < 2 Then
            tx = "0" & tx
        End If

        LblCntWdt.Text = tx
        LblCntWdt2.Text = tx
        '___________________________________________________
        '___________________________________________________
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP", "FTDX10"
                ' The menu prefix is joined to the padded value, e.g. value 7 on an FTDX10 gives
                ' "EX03020307".
                tx = "EX030203" & tx
            Case "FT710"
                tx = "EX030203" & tx
            Case "FTX1"
                tx = "EX030306" & tx
            ' The FT991 family uses a three-digit menu number instead of the six-digit group form.
            Case "FT991", "FT991A"
                tx = "EX113" & tx
        End Select

        ' If IDrtx matches no case, tx is still the bare padded number and is sent as-is, e.g.
        ' "07;".
        SerialPort1.Write(tx & ";")
    End Sub

    Private Sub HScrollBar5_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar5.Scroll
        'CW LEVEL BAR

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS5)")
            Exit Sub
        End If

        Dim tx As String
        tx = HScrollBar5.Value
        ' Mirrors the level onto HScrollBar13 the same way the width bar is mirrored.
        HScrollBar13.Value = HScrollBar5.Value

        'EX030202-30
        'EX030205-00
        'EX030305-00

        If Mid(tx, 1, 1) = "-" Then
            ' A negative single digit gets a zero after its sign, e.g. "-5" becomes "-05"; "-30"
            ' is already three characters and is left alone.
            If Len(tx) = 2 Then
                tx = "-0" & Mid(tx, 2, 1)
            End If
        End If
        ' A single non-negative digit gets a plus sign and a zero, e.g. "5" becomes "+05" and "0"
        ' becomes "+00".
        If Len(tx) = 1 Then
            tx = "+0" & tx
        End If
        ' A two-digit positive value only gets its sign, e.g. "30" becomes "+30", so every result
        ' is a sign plus at least two digits.
        If Len(tx) = 2 And Mid(tx, 1, 1) <> "-" And Mid(tx, 1, 1) <> "+" Then
            tx = "+" & tx
        End If
        LblCntLev.Text = tx
        LblCntLev2.Text = tx
        '___________________________________________________
        '___________________________________________________
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP", "FTDX10"
                ' Example: level 5 on an FTDX101D is sent as "EX030202+05;".
                tx = "EX030202" & tx
            Case "FT710"
                tx = "EX030205" & tx
            Case "FTX1"
                tx = "EX030305" & tx
            Case "FT991", "FT991A"
                ' Any other model falls through and the signed value alone is written, e.g.
                ' "+05;".
                tx = "EX112" & tx
        End Select
        SerialPort1.Write(tx & ";")
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        'ZI1 CW WIDTH BUTTON
        On Error Resume Next
        ' All the work happens in CWzin, so the reset can be called without a button click.
        CWzin()
    End Sub
    Private Sub CWzin()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CWzin)")
            Exit Sub
        End If

        ' The first five characters cover both "FT991" and "FT991A", which get the bare "ZI;"
        ' form; every other model gets "ZI0;".
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SerialPort1.Write("ZI0;")
        Else
            SerialPort1.Write("ZI;") 'RESET CWDELAY
        End If

        ' The seven-character test matches both FTDX101D and FTDX101MP, which also receive "ZI1;"
        ' after the first reset.
        If Mid(IDrtx, 1, 7) = "FTDX101" Then
            SerialPort1.Write("ZI1;")  'RESET CWWIDTH
        End If

    End Sub

    Private Sub HScrollBar2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar2.Scroll
        'COMP/PO/ALC METER analog
        On Error Resume Next
        ' TastoRossoMem runs after HSamc even when HSamc returned early without sending.
        HSamc()
        TastoRossoMem()
    End Sub
    Private Sub HSamc()
        On Error Resume Next

        ' Returns without a message box, unlike most handlers here, so dragging the bar with the
        ' port closed stays quiet.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        ' The FT991 family gets no AO command and its label is not updated either.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If

        Dim adc As String
        Dim txt As String
        txt = HScrollBar2.Value
        adc = txt
        ' The label shows the plain number before padding, e.g. 45 and not "045".
        LblAMC.Text = Val(adc)

        ' The two checks pad to three digits: 45 becomes "045", 5 becomes "005"; the order
        ' matters, because a one-digit value would pass a two-length test only after its first
        ' padding.
        If Len(adc) = 2 Then
            adc = "0" & adc
        End If
        If Len(adc) = 1 Then
            adc = "00" & adc
        End If
        adc = "AO" & adc

        ' Example: value 45 is written as "AO045;".
        SerialPort1.Write(adc & ";")
    End Sub

    Private Sub HScrollBar6_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar6.Scroll
        'MIC GAIN
        On Error Resume Next
        HSmicgain()
        TastoRossoMem()
    End Sub
    Private Sub HSmicgain()
        On Error Resume Next

        ' No model filter here, unlike HSamc, so every model receives the MG command.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If


        Dim adc As String
        Dim txt As String
        txt = HScrollBar6.Value
        adc = txt
        LblMG.Text = Val(adc)

        ' Same three-digit padding as HSamc, so 50 is sent as "MG050;" and 5 as "MG005;".
        If Len(adc) = 2 Then
            adc = "0" & adc
        End If
        If Len(adc) = 1 Then
            adc = "00" & adc
        End If
        adc = "MG" & adc

        SerialPort1.Write(adc & ";")
    End Sub


    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS1)")
            Exit Sub
        End If

        Dim tx As String
        tx = HScrollBar1.Value

        ' A single digit gets two zeros and is then three long, so the next check skips it: 7
        ' becomes "007", while 50 only gets one zero to become "050".
        If Len(tx) < 2 Then
            tx = "00" & tx
        End If
        If Len(tx) < 3 Then
            tx = "0" & tx
        End If

        ' Power below 5 is raised to 5, e.g. a bar value of 2 sends "005".
        If Val(tx) < 5 Then
            tx = "005"
        End If

        ' FTX1 takes a "PC2" prefix and the others "PC", e.g. 50 sends "PC2050;" or "PC050;".
        If IDrtx = "FTX1" Then tx = "PC2" & tx Else tx = "PC" & tx
        SerialPort1.Write(tx & ";")

        ' After each power command the label goes back to its normal "RF Power:" look and Button76
        ' is hidden.
        Label13.Text = "RF Power:"
        Label13.ForeColor = Color.PowderBlue
        Label13.BackColor = Color.Black
        Button76.Visible = False

    End Sub


    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        'proc rx BUTTON ON/OFF
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT77)")
            Exit Sub
        End If

        ' The button's red ForeColor is read as the current state, so a red button sends the off
        ' form "PR00;" and any other colour sends "PR01;"; the colour is not changed in this
        ' handler.
        If Button77.ForeColor = Color.Red Then
            SerialPort1.Write("PR00;")
        Else
            SerialPort1.Write("PR01;")
        End If
    End Sub

    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        'noise red BUTTON ON/OFF
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT79)")
            Exit Sub
        End If

        ' Same colour-driven toggle as the RX processor button, here for noise reduction with
        ' "NR00;" and "NR01;".
        If Button79.ForeColor = Color.Red Then
            SerialPort1.Write("NR00;")
        Else
            SerialPort1.Write("NR01;")
        End If
    End Sub

    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        'tasto noise rec BUTTON ON/OFF
        On Error Resume Next
        ' The work is in MonitorDNFClick so it can run without a click.
        MonitorDNFClick()
    End Sub
    Private Sub MonitorDNFClick()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTdnf)")
            Exit Sub
        End If

        ' Red ForeColor sends "BC00;" and any other colour "BC01;"; the colour is left as it is.
        If Button78.ForeColor = Color.Red Then
            SerialPort1.Write("BC00;")
        Else
            SerialPort1.Write("BC01;")
        End If
    End Sub



    Private Sub BtPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPO.Click
        'meter PO
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTpo)")
            Exit Sub
        End If

        ' FTX1 matches this test and also the FTX1 test below, so it gets "MS00;" first and then a
        ' second meter command.
        If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            SerialPort1.Write("MS00;")
        End If
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            ' On FTDX101 models the meter digit comes first and MeterSW2 supplies the second
            ' character.
            SerialPort1.Write("MS0" & MeterSW2 & ";")
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            SerialPort1.Write("MS2" & ";")
        End If
        If IDrtx = "FTX1" Then
            If Label35.Text = "SELECT METER 2" Then
                ' Label35 showing "SELECT METER 2" sends the meter digit with MeterSW2; otherwise
                ' MeterSW1 itself begins the command text, followed by the digit.
                SerialPort1.Write($"MS0{MeterSW2};")
            Else
                SerialPort1.Write($"{MeterSW1}0;")
            End If
        End If
    End Sub

    Private Sub BtCOMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCOMP.Click
        'meter comp luvel
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTcomp)")
            Exit Sub
        End If

        If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            ' Meter digit 1 selects compression, following the same shape as the PO handler; FTX1
            ' again receives two writes.
            SerialPort1.Write("MS10;")
        End If
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            SerialPort1.Write("MS1" & MeterSW2 & ";")
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            SerialPort1.Write("MS0" & ";")
        End If
        If IDrtx = "FTX1" Then
            If Label35.Text = "SELECT METER 2" Then
                SerialPort1.Write($"MS1{MeterSW2};")
            Else
                SerialPort1.Write($"{MeterSW1}1;")
            End If
        End If
    End Sub

    Private Sub BtTEMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTEMP.Click
        'meter temp
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTtemp)")
            Exit Sub
        End If

        ' Only FTDX101D and FTDX101MP get a temperature meter command; on any other model the
        ' click sends nothing.
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            SerialPort1.Write("MS2" & MeterSW2 & ";")
        End If
    End Sub

    Private Sub BtALC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtALC.Click
        'meter ALC level
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTalc)")
            Exit Sub
        End If

        If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            SerialPort1.Write("MS20;")
        End If
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            ' For FTDX101 models the order flips for this and the next meters: MeterSW1 is written
            ' before the meter digit, e.g. "MS" & MeterSW1 & "0;".
            SerialPort1.Write("MS" & MeterSW1 & "0;")
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            SerialPort1.Write("MS1" & ";")
        End If
        If IDrtx = "FTX1" Then
            If Label35.Text = "SELECT METER 2" Then
                SerialPort1.Write($"MS2{MeterSW2};")
            Else
                SerialPort1.Write($"{MeterSW1}2;")
            End If
        End If
    End Sub


    Private Sub BtID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtID.Click
        'meter ID current ampere
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTid)")
            Exit Sub
        End If

        ' FTX1 is left out of this first test, so it gets only the single command from its own
        ' branch below.
        If IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            SerialPort1.Write("MS40;")
        End If
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            SerialPort1.Write("MS" & MeterSW1 & "2;")
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            SerialPort1.Write("MS4" & ";")
        End If
        If IDrtx = "FTX1" Then
            If Label35.Text = "SELECT METER 2" Then
                SerialPort1.Write($"MS4{MeterSW2};")
            Else
                SerialPort1.Write($"{MeterSW1}4;")
            End If
        End If
    End Sub

    Private Sub BtVDD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtVDD.Click
        'meter vdd
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTvdd)")
            Exit Sub
        End If

        ' VDD uses digit 3 on FTDX10/FT710, the "1" position after MeterSW1 on FTDX101 models,
        ' digit 5 on the FT991 family and 3 on FTX1.
        If IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            SerialPort1.Write("MS30;")
        End If
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            SerialPort1.Write("MS" & MeterSW1 & "1;")
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            SerialPort1.Write("MS5" & ";")
        End If
        If IDrtx = "FTX1" Then
            If Label35.Text = "SELECT METER 2" Then
                SerialPort1.Write($"MS3{MeterSW2};")
            Else
                SerialPort1.Write($"{MeterSW1}3;")
            End If
        End If
    End Sub

    Private Sub BtSWR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSWR.Click
        'meter SWR
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTswr)")
            Exit Sub
        End If


        ' SWR uses digit 5 on FTDX10/FT710, the "3" position after MeterSW1 on FTDX101 models,
        ' digit 3 on the FT991 family and 5 on FTX1.
        If IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            SerialPort1.Write("MS50;")
        End If
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            SerialPort1.Write("MS" & MeterSW1 & "3;")
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            SerialPort1.Write("MS3" & ";")
        End If
        If IDrtx = "FTX1" Then
            If Label35.Text = "SELECT METER 2" Then
                SerialPort1.Write($"MS5{MeterSW2};")
            Else
                SerialPort1.Write($"{MeterSW1}5;")
            End If
        End If

    End Sub

    Private Sub ChkCATactive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCATactive.CheckedChanged
        On Error Resume Next
        ' In trial mode the box is forced back off, the form stops being topmost and the
        ' registration form opens with MemoKey1 filled in, before any command request is made.
        If Trial = "0" Then
            ChkCATactive.Checked = False
            MsgBox("DEMO/TRIAL" & vbCrLf & vbCrLf & "THANKS FOR REGISTER!")
            ChkOnTop.Checked = 0
            TopMost = 0
            FrmRegister.TxtCode.Text = MemoKey1
            FrmRegister.Show()
            FrmRegister.BringToFront()
            Exit Sub
        End If

        ' RichiestaComandi runs whether the box was just checked or unchecked.
        RichiestaComandi()

        RichiestaComandi()
    End Sub

    Private Sub CmbBaud1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBaud1.SelectedIndexChanged
        On Error Resume Next
        ' The combo text is kept in COMBaud1 and applied to SerialPort1; text that does not
        ' convert leaves the rate unchanged, yet Button50 still turns red.
        COMBaud1 = CmbBaud1.Text
        SerialPort1.BaudRate = COMBaud1
        Button50.ForeColor = Color.Red
    End Sub

    Private Sub CmbBaud2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBaud2.SelectedIndexChanged
        On Error Resume Next
        COMBaud2 = CmbBaud2.Text
        ' Same as the first baud list but for SerialPort2, and it also turns Button50 red.
        SerialPort2.BaudRate = COMBaud2
        Button50.ForeColor = Color.Red
    End Sub

    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        'split
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT80)")
            Exit Sub
        End If

        ' The FT991 family is handled by SplitRadio; the other models get both commands in one
        ' write, "VS0;SS04;".
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SplitRadio()
        Else
            SerialPort1.Write("VS0;" & "SS04;")
        End If
    End Sub

    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        'split vfo B
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT81)")
            Exit Sub
        End If

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SplitRadio()
        Else

            ' FTDX101D and FTDX101MP receive "VS1;SS14;" together, and every other non-FT991 model
            ' only "VS1;".
            If Mid(IDrtx, 1, 7) = "FTDX101" Then
                SerialPort1.Write("VS1;" & "SS14;")       'select SUB VFOA oppure aggiornare sub vfobx
            Else
                SerialPort1.Write("VS1;")
            End If
        End If
    End Sub


    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        'proc tx BUTTON ON/OFF
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT82)")
            Exit Sub
        End If

        ' The TX processor uses the "PR1" pair, "PR10;" when the button is red and "PR11;"
        ' otherwise, matching the RX button's "PR0" pair.
        If Button82.ForeColor = Color.Red Then
            SerialPort1.Write("PR10;")
        Else
            SerialPort1.Write("PR11;")
        End If

    End Sub

End Class
