' Turns clicks on the radio panel into Yaesu-style CAT command strings, each ended by a semicolon
' and sent through SafeWrite. Every handler that writes first checks that SerialPort1 is open and
' that Button13 does not read "OFF". Command text is then chosen from the model string IDrtx,
' matched exactly or by its leading characters. For buttons whose caption shows a state, such as
' the RF/SQ knob and the clarifiers, the caption picks the command; no handler here changes a
' caption. Most handlers use On Error Resume Next, so a failing write lets the rest of the handler
' run.
Imports System.Drawing.Printing

Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow

Imports System.Net.Mail

Imports NAudio.Wave
Imports NAudio.Dsp
Imports NAudio.CoreAudioApi


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub Label226_Click(sender As Object, e As EventArgs) Handles Label226.Click
        'VR RF GAIN/SQ -LblB13
        On Error Resume Next
        ' Or evaluates both sides. An open port is not enough, because Button13 reading "OFF"
        ' marks stand-by. Either condition stops the write and shows a message naming this label.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl226)")
            Exit Sub
        End If
        ' Mid(IDrtx, 1, 7) compares only the first seven characters. "FTDX101D" and "FTDX101MP"
        ' both pass, while "FTDX10" yields just "FTDX10" and exits here, as does any other model.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub
        SafeWrite("RG1255;")
    End Sub
    Private Sub Label232_Click(sender As Object, e As EventArgs) Handles Label232.Click
        'minimo 0000 - LblB17
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl232)")
            Exit Sub
        End If
        ' This label and Label9 have no IDrtx check, so they send their fixed value whatever model
        ' is connected.
        SafeWrite("SQ0000;")
    End Sub
    Private Sub Label231_Click(sender As Object, e As EventArgs) Handles Label231.Click
        'RF GAIN = SQ - LblB19
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl231)")
            Exit Sub
        End If
        ' Same seven-character prefix test as Label226, so only the FTDX101 variants receive this
        ' command.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub
        SafeWrite("SQ1000;")
    End Sub
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        'minimo 0000 - LblB14
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl9)")
            Exit Sub
        End If
        SafeWrite("AG0000;")
    End Sub
    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        'maximo AG1000 -LblB16
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl16)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub
        SafeWrite("AG1000;")
    End Sub

    ''' <summary>
    ''' Sets which function the radio's shared RF/SQ control drives, taking the wanted function from
    ''' the button caption. Each branch writes the menu setting with a trailing value digit, then
    ''' the same menu number alone, which in this command set reads the setting back.
    ''' </summary>
    Private Sub BtnVRrfSQ_Click(sender As Object, e As EventArgs) Handles BtnVRrfSQ.Click
        ' Holds the menu command without its value, used for the read-back write.
        Dim cmd2 As String
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:VRB)")
            Exit Sub
        End If
        ' Any model whose name starts with "FT991" leaves here, before the caption is examined.
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub

        If BtnVRrfSQ.Text = "RF GAIN" Then
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    cmd2 = "EX030107" ''rf gain
                    SafeWrite("EX0301071;")
                    SafeWrite(cmd2 & ";")
                Case "FTDX10"
                    cmd2 = "EX030104" ''rf gain
                    SafeWrite("EX0301041;")
                    SafeWrite(cmd2 & ";")
                Case "FT710", "FTX1"
                    ' On FT710 and FTX1, RF GAIN writes value 2 when either the main or the sub
                    ' mode label starts with "FM", and otherwise writes 1. For example, main "USB"
                    ' with sub "FM-N" sends EX0301022.
                    If LblModeMain.Text.StartsWith("FM") Or LblModeSub.Text.StartsWith("FM") Then
                        cmd2 = "EX030102"   ''sql fm
                        SafeWrite("EX0301022;")
                    Else
                        cmd2 = "EX030102"
                        SafeWrite("EX0301021;")
                    End If

                    SafeWrite(cmd2 & ";")
                Case "FT991", "FT991A"
                Case Else
            End Select

        ElseIf BtnVRrfSQ.Text = "SQUELCH" Or BtnVRrfSQ.Text = "RF/SQ FM" Then
            ' Both "SQUELCH" and "RF/SQ FM" write value 0 for each listed model. A caption
            ' matching neither branch sends nothing.
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"

                    cmd2 = "EX030107" ''sq
                    SafeWrite("EX0301070;")
                    SafeWrite(cmd2 & ";")

                Case "FTDX10"
                    cmd2 = "EX030104" ''sq
                    SafeWrite("EX0301040;")
                    SafeWrite(cmd2 & ";")
                Case "FT710", "FTX1"
                    cmd2 = "EX030102" ''sq
                    SafeWrite("EX0301020;")
                    SafeWrite(cmd2 & ";")
                Case "FT991", "FT991A"

                Case Else
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Stores the trimmed TxtKM1 text in keyer memory 1 as KM1&lt;text&gt;;. A closed port or
    ''' stand-by returns silently, and because errors are skipped, the confirmation box appears even
    ''' if the write failed.
    ''' </summary>
    Private Sub Label233_Click(sender As Object, e As EventArgs) Handles Label233.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("KM1" & Trim(TxtKM1.Text) & ";")
        MsgBox("MEM KEYER 1 SAVED")
    End Sub
    Private Sub Label234_Click(sender As Object, e As EventArgs) Handles Label234.Click
        On Error Resume Next
        ' When Trial equals "0", VersioneTrial runs and the handler exits before the port check,
        ' so memories 2 to 5 are not written in that state. Memory 1 above has no such check.
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("KM2" & Trim(TxtKM2.Text) & ";")
        MsgBox("MEM KEYER 2 SAVED")
    End Sub
    Private Sub Label235_Click(sender As Object, e As EventArgs) Handles Label235.Click
        On Error Resume Next
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("KM3" & Trim(TxtKM3.Text) & ";")
        MsgBox("MEM KEYER 3 SAVED")
    End Sub
    Private Sub Label236_Click(sender As Object, e As EventArgs) Handles Label236.Click
        On Error Resume Next
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("KM4" & Trim(TxtKM4.Text) & ";")
        MsgBox("MEM KEYER 4 SAVED")
    End Sub
    Private Sub Label237_Click(sender As Object, e As EventArgs) Handles Label237.Click
        On Error Resume Next
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("KM5" & Trim(TxtKM5.Text) & ";")
        MsgBox("MEM KEYER 5 SAVED")
    End Sub

    Private Sub Button172_Click(sender As Object, e As EventArgs) Handles Button172.Click
        CWrichiesta()
    End Sub

    Private Sub BtClarifier_Click(sender As Object, e As EventArgs) Handles BtClarifier.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then 'stand-by (aperto ma non connesso)
            Exit Sub
        End If
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP", "FTDX10", "FTX1", "FT710"
            Case "FT991", "FT991A"
        End Select
    End Sub
    Private Sub BtClarifierSub_Click(sender As Object, e As EventArgs) Handles BtClarifierSub.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then 'stand-by (aperto ma non connesso)
            Exit Sub
        End If
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP", "FTDX10", "FTX1", "FT710"
            Case "FT991", "FT991A"
        End Select
    End Sub
    ''' <summary>
    ''' A left click sends the command matching the current caption. A right click sends one fixed
    ''' command per model family. Models outside both lists, and other mouse buttons, send nothing.
    ''' </summary>
    Private Sub BtClarifier_MouseDown(sender As Object, e As MouseEventArgs) Handles BtClarifier.MouseDown
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then 'stand-by (aperto ma non connesso)
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Clarifier MouseDown)")
            Exit Sub
        End If
        Select Case e.Button
            Case MouseButtons.Left
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"
                        ' Each of the four captions maps to one fixed CF string. A caption outside
                        ' these four sends nothing.
                        If BtClarifier.Text = "CLR OFF" Then
                            SafeWrite("CF00010000;")
                        ElseIf BtClarifier.Text = "CLR RX" Then
                            SafeWrite("CF00001000;")
                        ElseIf BtClarifier.Text = "CLR TX" Then
                            SafeWrite("CF00011000;")
                        ElseIf BtClarifier.Text = "CLR RTX" Then
                            SafeWrite("CF00000000;")
                        End If
                    ' On the FT991 family, one write carries a menu command, the RT and XT
                    ' switches and an If request, in that order.
                    Case "FT991", "FT991A"
                        If BtClarifier.Text = "CLR OFF" Then
                            SafeWrite("EX0400;RT1;XT0;If;")
                        ElseIf BtClarifier.Text = "CLR RX" Then
                            SafeWrite("EX0401;RT0;XT1;If;")

                        ElseIf BtClarifier.Text = "CLR TX" Then
                            SafeWrite("EX0402;RT1;XT1;If;")

                        ElseIf BtClarifier.Text = "CLR RTX" Then
                            SafeWrite("EX0400;RT0;XT0;If;")
                        End If
                End Select

            Case MouseButtons.Right
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"
                        ' The right click uses a single CF command carrying a +0000 field,
                        ' followed by If.
                        SafeWrite("CF001+0000;If;")
                    Case "FT991", "FT991A"
                        SafeWrite("RC;")
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors the main clarifier handler, with CF1 in place of CF0 in the command and OI; in place
    ''' of If; at the end of each write.
    ''' </summary>
    Private Sub BtClarifierSub_MouseDown(sender As Object, e As MouseEventArgs) Handles BtClarifierSub.MouseDown
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then 'stand-by (aperto ma non connesso)
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Clarifier Sub)")
            Exit Sub
        End If
        Select Case e.Button
            Case MouseButtons.Left
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"
                        If BtClarifierSub.Text = "CLR OFF" Then
                            SafeWrite("CF10010000;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RX" Then
                            SafeWrite("CF10001000;OI;")
                        ElseIf BtClarifierSub.Text = "CLR TX" Then
                            SafeWrite("CF10011000;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RTX" Then
                            SafeWrite("CF10000000;OI;")
                        End If
                    Case "FT991", "FT991A"
                        If BtClarifierSub.Text = "CLR OFF" Then
                            ' These FT991 strings match the main clarifier's; only the trailing
                            ' OI; differs.
                            SafeWrite("EX0400;RT1;XT0;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RX" Then
                            SafeWrite("EX0401;RT0;XT1;OI;")
                        ElseIf BtClarifierSub.Text = "CLR TX" Then
                            SafeWrite("EX0402;RT1;XT1;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RTX" Then
                            SafeWrite("EX0400;RT0;XT0;OI;")
                        End If
                End Select

            Case MouseButtons.Right
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"
                        SafeWrite("CF101+0000;OI;")
                    Case "FT991", "FT991A"
                        SafeWrite("RC;")
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the EQ window: a visible window is closed, otherwise MandaEQchart runs and then the
    ''' window is shown.
    ''' </summary>
    Private Sub BtEQtab_Click(sender As Object, e As EventArgs) Handles BtEQtab.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then 'stand-by (aperto ma non connesso)
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:EQ-pEQ)")
            Exit Sub
        End If
        If EqTAB.Visible = True Then
            EqTAB.Close() : Exit Sub
        End If
        MandaEQchart() : EqTAB.Show()
    End Sub
    Private Sub BtpEQtab_Click(sender As Object, e As EventArgs) Handles BtpEQtab.Click
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then 'stand-by (aperto ma non connesso)
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:EQ-pEQ)")
            Exit Sub
        End If
        ' Placed after the guard here, so errors in the port check are not skipped in this
        ' handler, unlike in BtEQtab_Click.
        On Error Resume Next
        If pEqTAB.Visible = True Then
            pEqTAB.Close() : Exit Sub
        End If
        ' As with the EQ window, MandaEQchart runs each time before pEqTAB is shown.
        MandaEQchart() : pEqTAB.Show()
    End Sub

    Private Sub Captured(sender As Object, eventargs As NewFrameEventArgs)
    End Sub


End Class
