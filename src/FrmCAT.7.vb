' Event handlers turn this form's scroll bars, buttons, check box and combo boxes into
' semicolon-terminated CAT command strings, sent one at a time through SafeWrite. Most handlers
' first check that SerialPort1 is open and Button13 does not read "OFF"; otherwise they show a
' message, though HSamc and HSmicgain return silently. Scroll values are padded, and sometimes
' signed, to fixed widths, and IDrtx picks the command prefix or meter digit layout, with
' MeterSW1, MeterSW2 and Label35 setting the meter selection. Every routine uses On Error Resume
' Next, so a runtime error skips to the next statement instead of stopping the handler.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub HScrollBar10_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar10.Scroll
        'scroll COUNTERLEVEL vs "0"- 1000 value
        On Error Resume Next

        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS10)")
        Else

            Dim mystring As String
            Dim Stringa As String

            Stringa = CStr(HScrollBar10.Value)

            ' Multiplying a String by 10 depends on late-bound conversion: the string becomes a
            ' number, and the product is turned back into a string. For example, a value of 5
            ' gives "50".
            mystring = Stringa * 10
            ' The label shows the unpadded product, so it reads "50Hz" while the command carries
            ' "0050".
            LblCONT.Text = mystring & "Hz"
            ' These three checks pad the product to four digits: 0 becomes "0000", 50 becomes
            ' "0050" (sent as "CO010050;"), and 1000 stays "1000". A product with five or more
            ' digits passes through unpadded.
            If Len(mystring) = 1 Then
                mystring = "000" & mystring
            End If
            If Len(mystring) = 2 Then
                mystring = "00" & mystring
            End If
            If Len(mystring) = 3 Then
                mystring = "0" & mystring
            End If
            mystring = "CO01" & mystring
            SafeWrite(mystring & ";")


        End If
    End Sub

    Private Sub HScrollBar9_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar9.Scroll
        'WIDTH DEFLET. FM:0-10 SSB/CW:50-3000 by 10Hz steps
        On Error Resume Next

        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS9)")
        Else

            Dim mystring As String
            Dim Stringa As String

            Stringa = CStr(HScrollBar9.Value)

            ' Setting Value in code does not raise the Scroll event, so this mirror bar is updated
            ' without re-entering a scroll handler.
            HScrollBar14.Value = HScrollBar9.Value

            mystring = Stringa

            ' Only single digits are padded, so 5 becomes "05". Values of two or more digits, such
            ' as 300, are used as they are.
            If Len(mystring) < 2 Then 'per formare tutti 2 caratteri se necessario
                mystring = "0" & mystring
            End If
            LblCntWdt.Text = mystring
            LblCntWdt2.Text = mystring

            ' If IDrtx matches no case, mystring keeps only the padded number and is sent with no
            ' prefix.
            Select Case IDrtx

                Case "FTDX101D", "FTDX101MP", "FTDX10"
                    mystring = "EX030203" & mystring

                Case "FT710"
                    mystring = "EX030203" & mystring

                Case "FTX1"
                    mystring = "EX030306" & mystring

                Case "FT991", "FT991A"
                    mystring = "EX113" & mystring

            End Select

            SafeWrite(mystring & ";")
        End If
    End Sub


    Private Sub HScrollBar5_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar5.Scroll
        'COMP LEVEL -/-100/+100  FT991: -80/+0
        On Error Resume Next

        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS5)")
        Else


            Dim mystring As String
            Dim Stringa As String

            Stringa = CStr(HScrollBar5.Value)

            ' This keeps HScrollBar13 in step without raising its Scroll event.
            HScrollBar13.Value = HScrollBar5.Value

            mystring = Stringa

            ' A negative single digit has two characters, so "-5" becomes "-05". Longer negatives
            ' such as "-42" or "-100" are left unchanged.
            If Mid(mystring, 1, 1) = "-" Then
                If Len(mystring) = 2 Then
                    mystring = "-0" & Mid(mystring, 2, 1)
                End If
            End If
            ' Zero and positive single digits get an explicit sign and padding: 0 becomes "+00"
            ' and 7 becomes "+07".
            If Len(mystring) = 1 Then
                mystring = "+0" & mystring
            End If
            ' A positive two-digit value gains a plus sign, so 42 becomes "+42". A value already
            ' padded above is now three characters long and skips this test. Three-digit positives
            ' such as 100 are sent unsigned.
            If Len(mystring) = 2 _
                    And Mid(mystring, 1, 1) <> "-" _
                    And Mid(mystring, 1, 1) <> "+" Then
                mystring = "+" & mystring
            End If

            LblCntLev.Text = mystring
            LblCntLev2.Text = mystring

            Select Case IDrtx

                Case "FTDX101D", "FTDX101MP", "FTDX10"
                    mystring = "EX030202" & mystring

                Case "FT710"
                    mystring = "EX030205" & mystring

                Case "FTX1"
                    mystring = "EX030305" & mystring

                Case "FT991", "FT991A"
                    mystring = "EX112" & mystring

            End Select

            SafeWrite(mystring & ";")
        End If
    End Sub

    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click
        On Error Resume Next
        CWzin()
    End Sub
    Private Sub CWzin()
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CWzin)")
        Else

            ' IDrtx values that start with the five-character prefix get "ZI;" with no parameter.
            ' All others get "ZI0;".
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                SafeWrite("ZI0;")
            Else
                SafeWrite("ZI;")
            End If

            ' IDrtx values that start with this seven-character prefix also got "ZI0;" above, so
            ' they receive two commands: "ZI0;" followed by "ZI1;".
            If Mid(IDrtx, 1, 7) = "FTDX101" Then
                SafeWrite("ZI1;")
            End If

        End If
    End Sub

    Private Sub HScrollBar2_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar2.Scroll
        On Error Resume Next
        ' TastoRossoMem runs after HSamc even when HSamc sent nothing because the port was closed
        ' or the radio group was skipped.
        HSamc()
        TastoRossoMem()
    End Sub

    Private Sub HSamc()
        On Error Resume Next
        ' Unlike the other handlers, nothing is shown when the port is closed. The empty Then
        ' branch simply skips the send.
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
        Else

            ' The command is never sent to IDrtx values that start with this five-character
            ' prefix, and the label is not updated for them.
            If Mid(IDrtx, 1, 5) = "FT991" Then
                Exit Sub
            End If

            Dim mystring As String
            Dim Stringa As String

            Stringa = CStr(HScrollBar2.Value)

            mystring = Stringa

            ' Val yields a Double, and assigning it to Text converts it back to a string without
            ' any padding.
            LblAMC.Text = Val(mystring)

            ' Both checks pad to three digits: 7 gives "AO007;", 45 gives "AO045;", and 100 gives
            ' "AO100;". The two-digit test must come first; otherwise a padded single digit would
            ' be padded again.
            If Len(mystring) = 2 Then
                mystring = "0" & mystring
            End If

            If Len(mystring) = 1 Then
                mystring = "00" & mystring
            End If
            mystring = "AO" & mystring
            SafeWrite(mystring & ";")
        End If
    End Sub

    Private Sub HScrollBar6_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar6.Scroll
        On Error Resume Next
        HSmicgain()
        TastoRossoMem()
    End Sub
    Private Sub HSmicgain()
        On Error Resume Next
        ' Like HSamc, this returns silently when the port is closed, and HScrollBar6_Scroll still
        ' calls TastoRossoMem afterwards.
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
        Else
            Dim mystring As String
            Dim Stringa As String

            Stringa = CStr(HScrollBar6.Value)

            mystring = Stringa

            LblMG.Text = Val(mystring)

            ' This uses the same three-digit padding as HSamc: 9 becomes "MG009;".
            If Len(mystring) = 2 Then
                mystring = "0" & mystring
            End If

            If Len(mystring) = 1 Then
                mystring = "00" & mystring
            End If
            mystring = "MG" & mystring
            SafeWrite(mystring & ";")
        End If
    End Sub

    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS1)")
        Else

            Dim mystring As String
            Dim Stringa As String

            Stringa = CStr(HScrollBar1.Value)

            mystring = Stringa

            ' A single digit receives "00" and is already three characters long, so the next test
            ' skips it. A two-digit value receives a single "0". For example, 3 gives "003" and 50
            ' gives "050".
            If Len(mystring) < 2 Then 'per formare tutti 2 caratteri se necessario
                mystring = "00" & mystring
            End If

            If Len(mystring) < 3 Then 'per formare tutti 3 caratteri se necessario
                mystring = "0" & mystring
            End If

            ' This sets a floor of 5: any value below it, including 0, is sent as "005".
            If Val(mystring) < 5 Then mystring = "005"

            If IDrtx = "FTX1" Then
                mystring = "PC2" & mystring
            Else
                mystring = "PC" & mystring
            End If

            SafeWrite(mystring & ";")
            ' The label is restyled and Button76 is hidden after the write, and On Error Resume
            ' Next means this happens even if SafeWrite raised an error.
            Label13.Text = "RF Power:"
            Label13.ForeColor = Color.PowderBlue
            Label13.BackColor = Color.Black
            Button76.Visible = False
        End If

    End Sub

    Private Sub Button77_Click(sender As Object, e As EventArgs) Handles Button77.Click 'PR P.B. AMP
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT77)")
        Else
            ' The button's current ForeColor stands for the state: red sends "PR00;", and any
            ' other colour sends "PR01;". Nothing here changes the colour.
            If Button77.ForeColor = Color.Red Then
                SafeWrite("PR00;")
            Else
                SafeWrite("PR01;")
            End If
        End If
    End Sub

    Private Sub Button79_Click(sender As Object, e As EventArgs) Handles Button79.Click 'NR
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT79)")
        Else
            ' For this IDrtx the handler stops after the message, and no command is sent.
            If IDrtx = "FTX1" Then
                MsgBox("ON/OFF not available for FTX1 => USE THE BAR: 0=OFF")
                Exit Sub
            End If

            If Button79.ForeColor = Color.Red Then
                SafeWrite("NR00;")
            Else
                SafeWrite("NR01;")
            End If
            ' After the toggle, a bare "NR0;" with no value is always written as a second command.
            SafeWrite("NR0;")
        End If
    End Sub

    Private Sub Button78_Click(sender As Object, e As EventArgs) Handles Button78.Click 'DNF
        On Error Resume Next
        MonitorDNFClick()
    End Sub
    Private Sub MonitorDNFClick()
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTdnf)")
        Else
            ' This uses the same colour-as-state rule as Button77: red sends "BC00;", and any
            ' other colour sends "BC01;".
            If Button78.ForeColor = Color.Red Then
                SafeWrite("BC00;")
            Else
                SafeWrite("BC01;")
            End If
        End If
    End Sub

    Private Sub BtPO_Click(sender As Object, e As EventArgs) Handles BtPO.Click
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTpo)")
        Else

            ' The first group sends a fixed meter command. The IDrtx tested here is also handled
            ' in the last block below, so it receives two writes.
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
                SafeWrite("MS00;")
            End If
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
                ' For this group the meter digit comes first and MeterSW2 second.
                SafeWrite("MS0" & MeterSW2 & ";")
            End If

            If IDrtx = "FT991" Or IDrtx = "FT991A" Then
                SafeWrite("MS2;")
            End If

            If IDrtx = "FTX1" Then
                ' When Label35 reads "SELECT METER 2", the command is built as in the group above.
                ' Otherwise the string is MeterSW1 followed directly by the meter digit, with no
                ' "MS" in front.
                If Label35.Text = "SELECT METER 2" Then
                    SafeWrite("MS0" & MeterSW2 & ";")
                Else
                    SafeWrite(MeterSW1 & "0;")
                End If
            End If

        End If
    End Sub

    Private Sub BtCOMP_Click(sender As Object, e As EventArgs) Handles BtCOMP.Click 'COMP
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTcomp)")
        Else
            ' This uses the same layout as BtPO with meter digit 1. The IDrtx listed both here and
            ' in the last block again gets two writes.
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then

                SafeWrite("MS10;")

            End If
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then

                SafeWrite("MS1" & MeterSW2 & ";")

            End If

            If IDrtx = "FT991" Or IDrtx = "FT991A" Then

                SafeWrite("MS0;")

            End If

            If IDrtx = "FTX1" Then
                If Label35.Text = "SELECT METER 2" Then
                    SafeWrite("MS1" & MeterSW2 & ";")
                Else
                    SafeWrite(MeterSW1 & "1;")
                End If
            End If

        End If
    End Sub

    Private Sub BtTEMP_Click(sender As Object, e As EventArgs) Handles BtTEMP.Click
        On Error Resume Next 'TEMP
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTtemp)")
        Else
            ' Only this group is handled. Any other IDrtx, including a matching port state,
            ' produces no write and no message.
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then

                SafeWrite("MS2" & MeterSW2 & ";")

            End If
        End If
    End Sub

    Private Sub BtALC_Click(sender As Object, e As EventArgs) Handles BtALC.Click 'ALC
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTalc)")
        Else
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then

                SafeWrite("MS20;")

            End If
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then

                ' For this group ALC, ID, VDD and SWR put MeterSW1 first and the meter digit
                ' second (0, 2, 1 and 3). PO, COMP and TEMP put the digit first and MeterSW2
                ' second.
                SafeWrite("MS" & MeterSW1 & "0;")

            End If

            If IDrtx = "FT991" Or IDrtx = "FT991A" Then

                SafeWrite("MS1;")

            End If

            If IDrtx = "FTX1" Then
                If Label35.Text = "SELECT METER 2" Then
                    SafeWrite("MS2" & MeterSW2 & ";")
                Else
                    SafeWrite(MeterSW1 & "2;")
                End If
            End If
        End If
    End Sub

    Private Sub BtID_Click(sender As Object, e As EventArgs) Handles BtID.Click 'ID
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTid)")
        Else
            ' Unlike BtPO, BtCOMP and BtALC, the first branch here does not include the IDrtx
            ' handled in the last block, so that radio gets a single write.
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Then

                SafeWrite("MS40;")

            End If
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then


                SafeWrite("MS" & MeterSW1 & "2;")


            End If

            If IDrtx = "FT991" Or IDrtx = "FT991A" Then

                SafeWrite("MS4;")

            End If
            If IDrtx = "FTX1" Then
                If Label35.Text = "SELECT METER 2" Then
                    SafeWrite("MS4" & MeterSW2 & ";")
                Else
                    SafeWrite(MeterSW1 & "4;")
                End If
            End If
        End If
    End Sub

    Private Sub BtVDD_Click(sender As Object, e As EventArgs) Handles BtVDD.Click 'VDD
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTvdd)")
        Else
            ' The meter digits vary by group. VDD is 3 in the first group, 1 in the MeterSW1
            ' position for the second group, and 5 for the third.
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Then

                SafeWrite("MS30;")

            End If
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then

                SafeWrite("MS" & MeterSW1 & "1;")

            End If
            If IDrtx = "FT991" Or IDrtx = "FT991A" Then

                SafeWrite("MS5;")

            End If

            If IDrtx = "FTX1" Then
                If Label35.Text = "SELECT METER 2" Then
                    SafeWrite("MS3" & MeterSW2 & ";")
                Else
                    SafeWrite(MeterSW1 & "3;")

                End If

            End If
        End If
    End Sub

    Private Sub BtSWR_Click(sender As Object, e As EventArgs) Handles BtSWR.Click 'SWR
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTswr)")
        Else
            ' In the last block SWR uses digit 5, which the first group sends as "MS50;".
            If IDrtx = "FTDX10" Or IDrtx = "FT710" Then

                SafeWrite("MS50;")

            End If
            If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then

                SafeWrite("MS" & MeterSW1 & "3;")

            End If
            If IDrtx = "FT991" Or IDrtx = "FT991A" Then

                SafeWrite("MS3;")

            End If

            If IDrtx = "FTX1" Then
                If Label35.Text = "SELECT METER 2" Then
                    SafeWrite("MS5" & MeterSW2 & ";")
                Else
                    SafeWrite(MeterSW1 & "5;")

                End If

            End If
        End If

    End Sub

    Private Sub ChkCATactive_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCATactive.CheckedChanged

        On Error Resume Next

        ' This handler also runs when the box is unchecked. With Trial equal to "0" the box is
        ' forced off and RichiestaComandi is never reached.
        If Trial = "0" Then
            ChkCATactive.Checked = False
            MsgBox("DEMO/TRIAL" & vbNewLine & vbNewLine & "THANKS FOR REGISTER!")
            ' Clearing TopMost lets the registration form, prefilled from MemoKey1, come to the
            ' front instead of staying behind this form.
            ChkOnTop.Checked = False
            Me.TopMost = False
            My.Forms.FrmRegister.TxtCode.Text = MemoKey1
            My.Forms.FrmRegister.Show()
            My.Forms.FrmRegister.BringToFront()
            Exit Sub
        End If

        ' RichiestaComandi runs on both checking and unchecking, so it must work out for itself
        ' which state applies.
        RichiestaComandi()

    End Sub

    Private Sub CmbBaud1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBaud1.SelectedIndexChanged
        On Error Resume Next

        ' The stored baud is updated before the conversion. If the text is not numeric, CInt
        ' fails, BaudRate keeps its old value, and BottoneRossoSave still runs.
        COMBaud1 = CmbBaud1.Text
        SerialPort1.BaudRate = CInt(COMBaud1)
        BottoneRossoSave()
    End Sub

    Private Sub CmbBaud2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBaud2.SelectedIndexChanged
        On Error Resume Next
        ' This follows the same order as CmbBaud1, applied to SerialPort2 and COMBaud2.
        COMBaud2 = CmbBaud2.Text
        SerialPort2.BaudRate = CInt(COMBaud2)
        BottoneRossoSave()
    End Sub

    Private Sub Button80_Click(sender As Object, e As EventArgs) Handles Button80.Click 'SPLIT ON/OFF
        On Error Resume Next
        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT80)")
        Else
            ' IDrtx values with the five-character prefix go through SplitRadio. All others
            ' receive two commands joined in one write.
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SplitRadio()

            Else

                SafeWrite("VS0;SS04;")

            End If
        End If
    End Sub

    Private Sub Button81_Click(sender As Object, e As EventArgs) Handles Button81.Click 'VFOB polling to TX (def)
        On Error Resume Next

        If Not (SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT81)")
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SplitRadio()
            Else

                ' The seven-character prefix group adds "SS14;" after "VS1;". Other radios receive
                ' "VS1;" alone.
                If Mid(IDrtx, 1, 7) = "FTDX101" Then
                    SafeWrite("VS1;SS14;")
                Else
                    SafeWrite("VS1;")
                End If
            End If


        End If

    End Sub


End Class
