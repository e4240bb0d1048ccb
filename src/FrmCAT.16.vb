' Picks the radio's antenna port from the current frequency and sends the choice to the radio over
' the serial port. AutoAntenna chooses a nine-digit frequency string (FrequenzaTXA or
' FrequenzaTXB) from the Main, Sub, Main+Sub or TX selector and maps it to a band by string range.
' It then calls SelectAntenna for each checked control in that band's group box. SelectAntenna
' sends the AN CAT commands and stores the antenna number in NumeroAntennaUguale, so a repeat
' request for the same antenna sends nothing. The save button clears that stored number so the
' next pass always transmits.
Imports System
Imports System.IO.Ports
Imports System.Media
Imports System.Environment
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Threading.Thread

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

#Region " SELECT AUTO ANTENNA "

#End Region

#Region " SELECT AUTO ANTENNA "

    ''' <summary>
    ''' Runs only when the port is open, Button13 is not "OFF", ChkAntMain is checked and IDrtx
    ''' starts with "FTDX101". If no selector button is checked, FQ stays empty and the band becomes
    ''' "BCL".
    ''' </summary>
    Private Sub AutoAntenna()
        On Error Resume Next
        Dim FQ As String = ""
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' Mid takes the first seven characters, so any model ID that begins with "FTDX101" passes
        ' this check.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub

        If ChkAntMain.Checked = True Then
            If BtMain.Checked = True Then
                ' Splits the nine-digit string into groups of three for display; for example
                ' "014074000" shows as "014.074.000".
                LblDetectFreq.Text = Mid(FrequenzaTXA, 1, 3) & "." & Mid(FrequenzaTXA, 4, 3) & "." & Mid(FrequenzaTXA, 7, 3)
                FQ = FrequenzaTXA
            Else
                If BtSub.Checked = True Then
                    LblDetectFreq.Text = Mid(FrequenzaTXB, 1, 3) & "." & Mid(FrequenzaTXB, 4, 3) & "." & Mid(FrequenzaTXB, 7, 3)
                    FQ = FrequenzaTXB
                Else
                    If BtMainSub.Checked = True Then
                        LblDetectFreq.Text = Mid(FrequenzaTXA, 1, 3) & "." & Mid(FrequenzaTXA, 4, 3) & "." & Mid(FrequenzaTXA, 7, 3)
                        FQ = FrequenzaTXA
                    Else
                        If BtTX.Checked = True Then
                            ' In TX mode MAINSUB chooses the VFO: 0 uses A and 1 uses B. Any other
                            ' value leaves FQ empty, which falls to the BCL case.
                            If MAINSUB = 0 Then
                                LblDetectFreq.Text = Mid(FrequenzaTXA, 1, 3) & "." & Mid(FrequenzaTXA, 4, 3) & "." & Mid(FrequenzaTXA, 7, 3)
                                FQ = FrequenzaTXA
                            End If
                            If MAINSUB = 1 Then
                                LblDetectFreq.Text = Mid(FrequenzaTXB, 1, 3) & "." & Mid(FrequenzaTXB, 4, 3) & "." & Mid(FrequenzaTXB, 7, 3)
                                FQ = FrequenzaTXB
                            End If
                        End If
                    End If
                End If
            End If
        Else
            Exit Sub
        End If

        If ChkAntMain.Checked = True Then Label285.Text = "Freq: " & FQ

        ' These ranges compare strings, not numbers, so they work only because FQ is a zero-padded
        ' string of nine digits. For example, "014074000" sorts between "014000000" and
        ' "014400000" and selects 20m. An empty FQ sorts before every range and reaches Case Else.
        Select Case FQ
            Case "001800000" To "002000000"  '160m

                LblDetectBand.Text = "160m"
                ' The controls are read late-bound as Object. Every checked control calls
                ' SelectAntenna in collection order, so if several are checked, the last one sent
                ' is the one left on the radio.
                For Each ant160band As Object In GbAnt160.Controls
                    If ant160band.checked Then SelectAntenna(ant160band.text, LblDetectBand.Text)
                Next

            Case "003500000" To "004000000"  '80m

                LblDetectBand.Text = "80m"
                For Each ant80band As Object In GbAnt80.Controls
                    If ant80band.checked Then SelectAntenna(ant80band.text, LblDetectBand.Text)
                Next
            Case "005000000" To "005990000"  '60m

                LblDetectBand.Text = "60m"
                For Each ant60band As Object In GbAnt60.Controls
                    If ant60band.checked Then SelectAntenna(ant60band.text, LblDetectBand.Text)
                Next
            Case "007000000" To "007500000"  '40m

                LblDetectBand.Text = "40m"
                For Each ant40band As Object In GbAnt40.Controls
                    If ant40band.checked Then SelectAntenna(ant40band.text, LblDetectBand.Text)
                Next

            Case "010100000" To "010150000"  '30m

                LblDetectBand.Text = "30m"
                For Each ant30band As Object In GbAnt30.Controls
                    If ant30band.checked Then SelectAntenna(ant30band.text, LblDetectBand.Text)
                Next
            Case "014000000" To "014400000"  '20m

                LblDetectBand.Text = "20m"
                For Each ant20band As Object In GbAnt20.Controls
                    If ant20band.checked Then SelectAntenna(ant20band.text, LblDetectBand.Text)
                Next

            Case "018000000" To "018200000"  '17m

                LblDetectBand.Text = "17m"
                For Each ant17band As Object In GbAnt17.Controls
                    If ant17band.checked Then SelectAntenna(ant17band.text, LblDetectBand.Text)
                Next

            Case "021000000" To "021500000"  '15m

                LblDetectBand.Text = "15m"
                For Each ant15band As Object In GbAnt15.Controls
                    If ant15band.checked Then SelectAntenna(ant15band.text, LblDetectBand.Text)
                Next

            Case "024800000" To "025000000"  '12m

                LblDetectBand.Text = "12m"
                For Each ant12band As Object In GbAnt12.Controls
                    If ant12band.checked Then SelectAntenna(ant12band.text, LblDetectBand.Text)
                Next
            Case "028000000" To "030000000"  '10m

                LblDetectBand.Text = "10m"
                For Each ant10band As Object In GbAnt10.Controls
                    If ant10band.checked Then SelectAntenna(ant10band.text, LblDetectBand.Text)
                Next

            Case "050000000" To "054000000"  '6m

                LblDetectBand.Text = "6m"
                For Each ant6band As Object In GbAnt6.Controls
                    If ant6band.checked Then SelectAntenna(ant6band.text, LblDetectBand.Text)
                Next
            Case "070000000" To "075000000"  '4m

                LblDetectBand.Text = "4m"
                For Each ant4band As Object In GbAnt4.Controls
                    If ant4band.checked Then SelectAntenna(ant4band.text, LblDetectBand.Text)
                Next

            ' Covers every frequency outside the listed ranges, including the gaps between bands,
            ' such as 6.0 MHz, and an empty FQ.
            Case Else

                LblDetectBand.Text = "BCL"
                For Each antbclband As Object In GbAntBCL.Controls
                    If antbclband.checked Then SelectAntenna(antbclband.text, LblDetectBand.Text)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing on the listed models, and does nothing for any text other than "ANT1", "ANT2"
    ''' or "ANT3". NumeroAntennaUguale holds the last antenna sent, so repeat calls for the same
    ''' antenna exit before any serial traffic.
    ''' </summary>
    Private Sub SelectAntenna(ByVal SelectAntenna As String, ByVal BandaAntenna As String)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        Select Case SelectAntenna
            Case "ANT1"
                ' This skip is what stops AutoAntenna from resending the command on every pass
                ' while the band stays the same.
                If NumeroAntennaUguale = 1 Then Exit Sub
                If BtMain.Checked = True Then
                    ' The digit after "AN" selects the receiver side: 0 targets main
                    ' (LblDetectAnt) and 1 targets sub (LblDetectAntSub). The last digit is the
                    ' antenna number.
                    SafeWrite("AN01;")
                    LblDetectAnt.Text = SelectAntenna
                End If
                If BtSub.Checked = True Then
                    SafeWrite("AN11;")
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If BtMainSub.Checked = True Then
                    SafeWrite("AN01;")
                    SafeWrite("AN11;")
                    LblDetectAnt.Text = SelectAntenna
                    LblDetectAntSub.Text = SelectAntenna
                End If
                ' In TX mode, the side that gets the command follows whichever of BTtxA or BTtxB
                ' is painted red. If both are red, both commands are sent.
                If BtTX.Checked = True And BTtxA.BackColor = Color.Red Then
                    SafeWrite("AN01;")
                    LblDetectAnt.Text = SelectAntenna
                End If
                If BtTX.Checked = True And BTtxB.BackColor = Color.Red Then
                    SafeWrite("AN11;")
                    LblDetectAntSub.Text = SelectAntenna
                End If
                ' Label222 counts antenna switches as a two-digit value that wraps around. For
                ' example, 41 becomes "42", and 99 reaches 100 and becomes "00".
                If Integer.Parse(Label222.Text) + 1 = 100 Then
                    Label222.Text = "00"
                Else
                    Label222.Text = String.Format("{0:00}", (Integer.Parse(Label222.Text) + 1) Mod 100)
                End If

                ' Stored only after the commands are sent. It stays set until another antenna is
                ' chosen or BtAntSave resets it.
                NumeroAntennaUguale = 1

            ' Same as ANT1, with antenna digit 2.
            Case "ANT2"
                If NumeroAntennaUguale = 2 Then Exit Sub
                If BtMain.Checked = True Then
                    SafeWrite("AN02;")
                    LblDetectAnt.Text = SelectAntenna
                End If
                If BtSub.Checked = True Then
                    SafeWrite("AN12;")
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If BtMainSub.Checked = True Then
                    SafeWrite("AN02;")
                    SafeWrite("AN12;")
                    LblDetectAnt.Text = SelectAntenna
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If BtTX.Checked = True And BTtxA.BackColor = Color.Red Then
                    SafeWrite("AN02;")
                    LblDetectAnt.Text = SelectAntenna
                End If
                If BtTX.Checked = True And BTtxB.BackColor = Color.Red Then
                    SafeWrite("AN12;")
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If Integer.Parse(Label222.Text) + 1 = 100 Then
                    Label222.Text = "00"
                Else
                    Label222.Text = String.Format("{0:00}", (Integer.Parse(Label222.Text) + 1) Mod 100)
                End If

                NumeroAntennaUguale = 2

            ' Same as ANT1, with antenna digit 3.
            Case "ANT3"
                If NumeroAntennaUguale = 3 Then Exit Sub
                If BtMain.Checked = True Then
                    SafeWrite("AN03;")
                    LblDetectAnt.Text = SelectAntenna
                End If
                If BtSub.Checked = True Then
                    SafeWrite("AN13;")
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If BtMainSub.Checked = True Then
                    SafeWrite("AN03;")
                    SafeWrite("AN13;")
                    LblDetectAnt.Text = SelectAntenna
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If BtTX.Checked = True And BTtxA.BackColor = Color.Red Then
                    SafeWrite("AN03;")
                    LblDetectAnt.Text = SelectAntenna
                End If
                If BtTX.Checked = True And BTtxB.BackColor = Color.Red Then
                    SafeWrite("AN13;")
                    LblDetectAntSub.Text = SelectAntenna
                End If
                If Integer.Parse(Label222.Text) + 1 = 100 Then
                    Label222.Text = "00"
                Else
                    Label222.Text = String.Format("{0:00}", (Integer.Parse(Label222.Text) + 1) Mod 100)
                End If

                NumeroAntennaUguale = 3


        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Requires the CAT port to be open and Trial to differ from "0". It saves the settings first
    ''' so that the antenna passes below run against the new assignments.
    ''' </summary>
    Private Sub BtAntSave_Click(sender As Object, e As EventArgs) Handles BtAntSave.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:AntSave)") : Exit Sub
        If Trial = "0" Then MsgBox("TRIAL") : Exit Sub
        SalvaAntenna()

        If ChkAntMain.Checked = True Then
            ' Zero matches none of ANT1 to ANT3, so the next SelectAntenna call always sends its
            ' command, even for the antenna already in use.
            NumeroAntennaUguale = 0
            AutoAntenna()
        Else
            ' With auto selection off, the labels show "OFF" and no command is sent.
            LblDetectAnt.Text = "OFF"
            LblDetectAntSub.Text = "OFF"
        End If

        If ChkAntWiFi.Checked = True Then
            ' Clears the Wi-Fi path's stored antenna in the same way, so AutoAntennaWiFi sends
            ' again.
            NumeroAntennaWifiUguale = 0
            AutoAntennaWiFi()
        Else
            LblDetectAntWifi.Text = "OFF"

        End If
        ' This message appears whenever execution gets this far, because On Error Resume Next
        ' continues past any error raised above.
        MsgBox("OK AUTO FREQ ANTENNA SAVED!")
    End Sub

End Class
