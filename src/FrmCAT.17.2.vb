' Picks an antenna for the radio from its transmit frequency and switches it with text commands
' over SerialPort1. AutoAntenna takes the frequency of the side chosen by the Main, Sub, Main+Sub
' or TX buttons and maps it to a band by text range. For each checked control in that band's group
' box it calls SelectAntenna with the control's text. SelectAntenna writes the AN commands and
' stores the antenna number in NumeroAntennaUguale, so asking again for the same antenna sends
' nothing. BtAntSave_Click calls SalvaAntenna, clears that stored number and reruns the selection,
' so the saved choice reaches the radio at once.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the band and detected-frequency labels, then asks SelectAntenna to switch to each
    ''' antenna checked for that band; it does nothing unless CAT is on, the model starts with
    ''' FTDX101 and ChkAntMain is checked.
    ''' </summary>
    Private Sub AutoAntenna()
        ' Any runtime error in this routine is skipped over. The lines after it
        ' still run, so the labels can change even when the radio did not.
        On Error Resume Next
        ' If no branch below sets this, no band range matches and Case Else treats it as BCL.
        Dim Frequenza As String = ("")
        ' A closed port or Button13 reading "OFF" means CAT is off, so nothing is sent and no
        ' label changes.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' Only the first seven characters are compared, so any model ID that starts with FTDX101
        ' passes.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub
        If ChkAntMain.Checked = True Then
            If BtMain.Checked = True Then
                ' The slices assume a nine-digit frequency string, so "014074000" is shown as
                ' "014.074.000".
                LblDetectFreq.Text = Mid(FrequenzaTXA, 1, 3) & "." & Mid(FrequenzaTXA, 4, 3) & "." & Mid(FrequenzaTXA, 7, 3)
                Frequenza = FrequenzaTXA
            Else
                If BtSub.Checked = True Then
                    LblDetectFreq.Text = Mid(FrequenzaTXB, 1, 3) & "." & Mid(FrequenzaTXB, 4, 3) & "." & Mid(FrequenzaTXB, 7, 3)
                    Frequenza = FrequenzaTXB
                Else
                    If BtMainSub.Checked = True Then
                        LblDetectFreq.Text = Mid(FrequenzaTXA, 1, 3) & "." & Mid(FrequenzaTXA, 4, 3) & "." & Mid(FrequenzaTXA, 7, 3)
                        Frequenza = FrequenzaTXA
                    Else
                        ' In TX mode MAINSUB decides the side: 0 uses VFO A's frequency, 1 uses
                        ' VFO B's; any other value leaves Frequenza unset.
                        If BtTX.Checked = True Then
                            If MAINSUB = 0 Then
                                LblDetectFreq.Text = Mid(FrequenzaTXA, 1, 3) & "." & Mid(FrequenzaTXA, 4, 3) & "." & Mid(FrequenzaTXA, 7, 3)
                                Frequenza = FrequenzaTXA
                            End If
                            If MAINSUB = 1 Then
                                LblDetectFreq.Text = Mid(FrequenzaTXB, 1, 3) & "." & Mid(FrequenzaTXB, 4, 3) & "." & Mid(FrequenzaTXB, 7, 3)
                                Frequenza = FrequenzaTXB
                            End If
                        End If
                    End If
                End If
            End If
        Else
            Exit Sub
        End If
        If ChkAntMain.Checked = True Then
            Label285.Text = "Freq: " & Frequenza
        End If
        ' The ranges compare text, not numbers, so they work only because frequencies are
        ' zero-padded to nine digits: "014074000" falls between "014000000" and "014400000" and
        ' gives 20m. Any value in a gap between bands, such as "002500000", goes to BCL.
        Select Case Frequenza
            Case "001800000" To "002000000"
                LblDetectBand.Text = "160m"
                ' c is late-bound, so Checked and Text are looked up at run time. If several
                ' controls are checked, SelectAntenna runs for each in control order, and the last
                ' one decides NumeroAntennaUguale.
                For Each c In GbAnt160.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "003500000" To "004000000"
                LblDetectBand.Text = "80m"
                For Each c In GbAnt80.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "005000000" To "005990000"
                LblDetectBand.Text = "60m"
                For Each c In GbAnt60.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "007000000" To "007500000"
                LblDetectBand.Text = "40m"
                For Each c In GbAnt40.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "010100000" To "010150000"
                LblDetectBand.Text = "30m"
                For Each c In GbAnt30.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "014000000" To "014400000"
                LblDetectBand.Text = "20m"
                For Each c In GbAnt20.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "018000000" To "018200000"
                LblDetectBand.Text = "17m"
                For Each c In GbAnt17.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "021000000" To "021500000"
                LblDetectBand.Text = "15m"
                For Each c In GbAnt15.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "024800000" To "025000000"
                LblDetectBand.Text = "12m"
                For Each c In GbAnt12.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "028000000" To "030000000"
                LblDetectBand.Text = "10m"
                For Each c In GbAnt10.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "050000000" To "054000000"
                LblDetectBand.Text = "6m"
                For Each c In GbAnt6.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            Case "070000000" To "075000000"
                LblDetectBand.Text = "4m"
                For Each c In GbAnt4.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
            ' Frequencies outside every amateur band listed above use the BCL group's antenna.
            Case Else
                LblDetectBand.Text = "BCL"
                For Each c In GbAntBCL.Controls
                    If c.checked Then
                        SelectAntenna(c.text, LblDetectBand.Text)
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Switches to ANT1, ANT2 or ANT3 on the side picked by the mode buttons, but only when that
    ''' number differs from the last one stored in NumeroAntennaUguale.
    ''' </summary>
    Private Sub SelectAntenna(SelectAntenna As String, BandaAntenna As String)
        ' Any error jumps to the label at the end, which skips the rest, including the update of
        ' NumeroAntennaUguale.
        On Error GoTo ErrSelectAntenna
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' These models leave the method without sending any antenna command.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        ' Text other than ANT1, ANT2 or ANT3 matches no case, so nothing is sent and the stored
        ' number stays the same.
        Select Case SelectAntenna
            Case "ANT1"
                ' NumeroAntennaUguale holds the antenna last chosen, so repeated calls for the
                ' same band make no serial traffic; callers set it to 0 to force a resend.
                If NumeroAntennaUguale <> 1 Then
                    If BtMain.Checked = True Then
                        ' In these commands the second character marks the side (0 goes with the
                        ' main label, 1 with the sub label) and the third is the antenna number.
                        SerialPort1.Write("AN01;")
                        LblDetectAnt.Text = SelectAntenna
                    End If
                    If BtSub.Checked = True Then
                        SerialPort1.Write("AN11;")
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    ' Main+Sub writes both commands in a row, main first, and updates both labels.
                    If BtMainSub.Checked = True Then
                        SerialPort1.Write("AN01;")
                        SerialPort1.Write("AN11;")
                        LblDetectAnt.Text = SelectAntenna
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    ' In TX mode a red back color on BTtxA or BTtxB marks the side to switch; if
                    ' both are red, both commands are sent.
                    If BtTX.Checked = True And BTtxA.BackColor = Color.Red Then
                        SerialPort1.Write("AN01;")
                        LblDetectAnt.Text = SelectAntenna
                    End If
                    If BtTX.Checked = True And BTtxB.BackColor = Color.Red Then
                        SerialPort1.Write("AN11;")
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    ' Counts switches in two digits and wraps: "41" becomes "42" and "99" becomes
                    ' "00". If the label text is not a number, Integer.Parse throws and control
                    ' jumps to ErrSelectAntenna, so the stored number is not updated and the next
                    ' call sends the command again.
                    Label222.Text = If(Integer.Parse(Label222.Text) + 1 = 100, "00", String.Format("{0:00}", (Integer.Parse(Label222.Text) + 1) Mod 100))
                End If
                ' This is stored even when no mode button was checked and nothing was written.
                NumeroAntennaUguale = 1

            Case "ANT2"
                If NumeroAntennaUguale <> 2 Then
                    If BtMain.Checked = True Then
                        SerialPort1.Write("AN02;")
                        LblDetectAnt.Text = SelectAntenna
                    End If
                    If BtSub.Checked = True Then
                        SerialPort1.Write("AN12;")
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    If BtMainSub.Checked = True Then
                        SerialPort1.Write("AN02;")
                        SerialPort1.Write("AN12;")
                        LblDetectAnt.Text = SelectAntenna
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    If BtTX.Checked = True And BTtxA.BackColor = Color.Red Then
                        SerialPort1.Write("AN02;")
                        LblDetectAnt.Text = SelectAntenna
                    End If
                    If BtTX.Checked = True And BTtxB.BackColor = Color.Red Then
                        SerialPort1.Write("AN12;")
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    Label222.Text = If(Integer.Parse(Label222.Text) + 1 = 100, "00", String.Format("{0:00}", (Integer.Parse(Label222.Text) + 1) Mod 100))
                End If
                NumeroAntennaUguale = 2

            Case "ANT3"
                If NumeroAntennaUguale <> 3 Then
                    If BtMain.Checked = True Then
                        SerialPort1.Write("AN03;")
                        LblDetectAnt.Text = SelectAntenna
                    End If
                    If BtSub.Checked = True Then
                        SerialPort1.Write("AN13;")
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    If BtMainSub.Checked = True Then
                        SerialPort1.Write("AN03;")
                        SerialPort1.Write("AN13;")
                        LblDetectAnt.Text = SelectAntenna
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    If BtTX.Checked = True And BTtxA.BackColor = Color.Red Then
                        SerialPort1.Write("AN03;")
                        LblDetectAnt.Text = SelectAntenna
                    End If
                    If BtTX.Checked = True And BTtxB.BackColor = Color.Red Then
                        SerialPort1.Write("AN13;")
                        LblDetectAntSub.Text = SelectAntenna
                    End If
                    Label222.Text = If(Integer.Parse(Label222.Text) + 1 = 100, "00", String.Format("{0:00}", (Integer.Parse(Label222.Text) + 1) Mod 100))
                End If
                NumeroAntennaUguale = 3
        End Select
' Errors land here and the method ends with no message.
ErrSelectAntenna:
    End Sub
    ''' <summary>
    ''' Saves the antenna table, then at once reapplies both the main and Wi-Fi automatic selections
    ''' so the radio matches the new settings.
    ''' </summary>
    Private Sub BtAntSave_Click(sender As Object, e As EventArgs) Handles BtAntSave.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:AntSave)")
            Exit Sub
        End If
        ' A Trial value of "0" blocks saving, and only a message is shown.
        If Trial = "0" Then    'attiva o disattiva per trial
            MsgBox("TRIAL")
            Exit Sub
        Else
            SalvaAntenna()
            If ChkAntMain.Checked = True Then
                ' Clearing the stored antenna makes AutoAntenna send the command even if the
                ' antenna did not change.
                NumeroAntennaUguale = 0
                AutoAntenna()
            Else
                ' With automatic main selection off, both labels show OFF and no command is sent.
                LblDetectAnt.Text = "OFF"
                LblDetectAntSub.Text = "OFF"
            End If
            If ChkAntWiFi.Checked = True Then
                ' Clearing this stored number has the same role for AutoAntennaWiFi, forcing a
                ' fresh selection.
                NumeroAntennaWifiUguale = 0
                AutoAntennaWiFi()
            Else
                LblDetectAntWifi.Text = "OFF"
            End If
            ' Because of On Error Resume Next, this message appears even if saving or switching
            ' hit an error.
            MsgBox("OK AUTO FREQ ANTENNA SAVED!")
        End If
    End Sub
End Class
