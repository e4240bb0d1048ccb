' Event handlers on the main form turn clicks, scrolls and mouse presses into CAT text commands,
' each ending in ";", and write them to SerialPort1. Most handlers first stop if the port is
' closed or Button13 reads "OFF", and many show a message naming the control that was used. The
' radio model string IDrtx decides which command set is sent, or whether anything is sent at all.
' On Error Resume Next lets a failed write pass without interrupting the user.
Imports System.IO.Ports
Imports System.Math
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports NAudio.Dsp
Imports NAudio.Wave
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports NAudio.Wave.SampleProviders
Imports System.Media

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the main squelch level as "SQ0" plus three digits. The scroll value becomes a string
    ''' and is left-padded with zeros: 7 becomes "007" and goes out as "SQ0007;", 45 becomes "045",
    ''' and 120 is sent unchanged.
    ''' </summary>
    Private Sub VScrollBarSQA_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarSQA.Scroll
        ' IMPOSTAZIONE DEL LIVELLO DELLA SQUELCH DEL MAIN

        On Error Resume Next
        ' Or evaluates both operands; either condition alone is enough to block the write.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SQA)")
            Exit Sub
        End If

        Dim sVal As String
        ' The Integer scroll value is implicitly converted to text here, so the padding below
        ' works on its digit count.
        sVal = VScrollBarSQA.Value

        Dim conversa As String
        ' Int turns the string back into a number so the label shows the plain value without
        ' padding.
        LblMainSQ.Text = Int(sVal)

        Dim pippo As String
        pippo = sVal
        ' completa il valore della squelch da inviare via CAT
        If Len(pippo) = 1 Then pippo = "00" & pippo
        ' Runs after the one-digit padding, so "7" has already become "007" and is not padded
        ' again; only a two-digit value gains a single zero here.
        If Len(pippo) = 2 Then pippo = "0" & pippo

        ' invia il nuovo valore via CAT
        conversa = "SQ0" & pippo
        SerialPort1.Write(conversa & ";")

    End Sub

    ''' <summary>
    ''' Sub-receiver version of the squelch scroll, using the "SQ1" prefix and the same three-digit
    ''' padding.
    ''' </summary>
    Private Sub VScrollBarSQB_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarSQB.Scroll
        'IMPOSTAZIONE DEL LIVELLO DELLA SQUELCH DEL SUB

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SQB)")
            Exit Sub
        End If

        Dim sVal As String
        sVal = VScrollBarSQB.Value

        Dim conversa As String
        LblSubSQ.Text = Int(sVal)

        Dim pippo As String
        pippo = sVal
        ' completa il valore della squelch da inviare via CAT
        If Len(pippo) < 2 Then pippo = "00" + pippo
        ' The less-than tests give the same result as the main handler: "7" becomes "007" after
        ' the first step and skips this one, while "45" becomes "045".
        If Len(pippo) < 3 Then pippo = "0" + pippo

        ' invia il nuovo valore via CAT
        conversa = "SQ1" & pippo
        SerialPort1.Write(conversa & ";")

    End Sub


    ''' <summary>
    ''' Sends one fixed main-side command for every model, with no check on IDrtx.
    ''' </summary>
    Private Sub Label225_Click(sender As Object, e As EventArgs) Handles Label225.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl225)")
            Exit Sub
        End If
        SerialPort1.Write("RG0255;")

    End Sub

    Private Sub Label226_Click(sender As Object, e As EventArgs) Handles Label226.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl226)")
            Exit Sub
        End If
        ' Comparing only the first seven characters matches both "FTDX101D" and "FTDX101MP". Every
        ' other model leaves without sending and without any message.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            Exit Sub
        Else
            SerialPort1.Write("RG1255;")
            Exit Sub
        End If
    End Sub


    Private Sub Label232_Click(sender As Object, e As EventArgs) Handles Label232.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl232)")
            Exit Sub
        End If
        ' Sends the same frame the main squelch scroll produces at value 0, but leaves
        ' VScrollBarSQA and LblMainSQ untouched.
        SerialPort1.Write("SQ0000;")
    End Sub
    Private Sub Label231_Click(sender As Object, e As EventArgs) Handles Label231.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl231)")
            Exit Sub
        End If
        ' The sub-side squelch reset is sent only to FTDX101 models, following the same prefix
        ' check as Label226.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            Exit Sub
        Else
            SerialPort1.Write("SQ1000;")
            Exit Sub
        End If
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl9)")
            Exit Sub
        End If
        ' Fixed main-side command with no model check; its sub counterpart below is limited to
        ' FTDX101 models.
        SerialPort1.Write("AG0000;")
    End Sub
    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl16)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            Exit Sub
        Else
            SerialPort1.Write("AG1000;")
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Switches the RF/squelch control assignment according to the button's current text. Each
    ''' supported model gets an EX frame with a value digit, followed by the same menu number
    ''' without a value.
    ''' </summary>
    Private Sub BtnVRrfSQ_Click(sender As Object, e As EventArgs) Handles BtnVRrfSQ.Click
        ' tasto per il settaggio del controllo volume RF/SQUELCH a marker rosso

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:VRB)")
            Exit Sub
        End If

        ' Any model beginning with "FT991" leaves here, so the FT991 cases inside the Select
        ' blocks below are never reached.
        If Mid(IDrtx, 1, 5) = "FT991" Then

            GoTo FINE
        End If


        If (BtnVRrfSQ.Text = "RF GAIN") Then
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    SerialPort1.Write("EX0301071;")
                    SerialPort1.Write("EX030107;")
                Case "FTDX10"
                    SerialPort1.Write("EX0301041;")
                    SerialPort1.Write("EX030104;")
                Case "FT710", "FTX1"

                    ' For FT710 and FTX1, the value digit is 2 when either the main or the sub
                    ' mode label starts with "FM", and 1 otherwise.
                    If LblModeMain.Text.StartsWith("FM") = True Or LblModeSub.Text.StartsWith("FM") = True Then
                        SerialPort1.Write("EX0301022;")
                    Else
                        SerialPort1.Write("EX0301021;")
                    End If

                    SerialPort1.Write("EX030102;")

                Case "FT991", "FT991A"

                    GoTo FINE

            End Select

            ' Leaving here keeps the squelch branch from being tested after the RF GAIN commands
            ' are sent.
            Exit Sub
        End If
        ' Both "SQUELCH" and "RF/SQ FM" send value 0. A model matching no case sends nothing, and
        ' the handler falls through to FINE.
        If (BtnVRrfSQ.Text = "SQUELCH") Or (BtnVRrfSQ.Text = "RF/SQ FM") Then
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    SerialPort1.Write("EX0301070;")
                    SerialPort1.Write("EX030107;")
                Case "FTDX10"
                    SerialPort1.Write("EX0301040;")
                    SerialPort1.Write("EX030104;")
                Case "FT710", "FTX1"
                    SerialPort1.Write("EX0301020;")
                    SerialPort1.Write("EX030102;")

                Case "FT991", "FT991A"

                    GoTo FINE

            End Select

        End If

' Shared exit reached by the GoTo statements above.
FINE:
        Exit Sub

    End Sub
    ''' <summary>
    ''' Unlike the keyer 2–5 handlers, memory 1 has no Trial check. A closed port returns silently,
    ''' with no message.
    ''' </summary>
    Private Sub Label233_Click(sender As Object, e As EventArgs) Handles Label233.Click
        ' FTDX101 attivazione del tasto KEYER M1 da PC
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            Exit Sub
        End If

        ' Clearing Err first makes the test below reflect only this Write.
        Err.Clear()
        SerialPort1.Write("KM1" & Trim(TxtKM1.Text) & ";")

        ' Shown only when the write raised no error. No reply is read.
        If Err.Number = 0 Then MsgBox("MEM KEYER 1 SAVED")

    End Sub

    Private Sub Label234_Click(sender As Object, e As EventArgs) Handles Label234.Click
        ' FTDX101 attivazione del tasto KEYER M2 da PC
        On Error Resume Next
        ' When Trial is "0", VersioneTrial is called and nothing is sent, even if the port is
        ' open.
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then

            Exit Sub

        End If

        SerialPort1.Write("KM2" & Trim(TxtKM2.Text) & ";")
        ' On Error Resume Next continues past a failed Write, so this message appears whether or
        ' not the text reached the radio.
        MsgBox("MEM KEYER 2 SAVED")

    End Sub

    Private Sub Label235_Click(sender As Object, e As EventArgs) Handles Label235.Click
        ' FTDX101 attivazione del tasto KEYER M3 da PC
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            Exit Sub
        End If


        SerialPort1.Write("KM3" & Trim(TxtKM3.Text) & ";")
        MsgBox("MEM KEYER 3 SAVED")

    End Sub

    Private Sub Label236_Click(sender As Object, e As EventArgs) Handles Label236.Click
        ' FTDX101 attivazione del tasto KEYER M4 da PC
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then

            Exit Sub

        End If

        SerialPort1.Write("KM4" & Trim(TxtKM4.Text) & ";")
        MsgBox("MEM KEYER 4 SAVED")

    End Sub

    Private Sub Label237_Click(sender As Object, e As EventArgs) Handles Label237.Click
        ' FTDX101 attivazione del tasto KEYER M5 da PC
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            Exit Sub
        End If

        SerialPort1.Write("KM5" & Trim(TxtKM5.Text) & ";")
        MsgBox("MEM KEYER 5 SAVED")

    End Sub


    Private Sub Button172_Click(sender As Object, e As EventArgs) Handles Button172.Click
        ' Delegates straight to CWrichiesta with no port check in this handler.
        CWrichiesta()
    End Sub

    Private Sub BtClarifier_Click(sender As Object, e As EventArgs) Handles _
        BtClarifier.Click

        ' After the port check nothing else happens; the clarifier commands are sent from the
        ' MouseDown handler instead.
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            Exit Sub
        End If

    End Sub

    Private Sub BtClarifierSub_Click(sender As Object, e As EventArgs) Handles _
        BtClarifierSub.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            Exit Sub
        End If

    End Sub

    Private Sub BtClarifier_MouseDown(sender As Object, e As MouseEventArgs) Handles _
        BtClarifier.MouseDown

        ' CON TASTO SX IMPOSTA IL CLARIFIER ON/OFF/RX/TX
        ' CON TASTO DX AZZERA IL CLARIFIER

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Clarifier MouseDown)")
            Exit Sub
        End If

        ' Only the left and right buttons act; other mouse buttons send nothing.
        Select Case e.Button

            Case MouseButtons.Left
                ' tasto sx

                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"

                        ' The button's current text selects one CF frame, and Exit Select stops at
                        ' the first match. Text matching none of the four states sends nothing,
                        ' and the button text is not changed here.
                        If BtClarifier.Text = "CLR OFF" Then
                            SerialPort1.Write("CF00010000;")
                            Exit Select
                        End If
                        If BtClarifier.Text = "CLR RX" Then
                            SerialPort1.Write("CF00001000;")
                            Exit Select
                        End If
                        If BtClarifier.Text = "CLR TX" Then
                            SerialPort1.Write("CF00011000;")
                            Exit Select
                        End If
                        If BtClarifier.Text = "CLR RTX" Then
                            SerialPort1.Write("CF00000000;")
                            Exit Select
                        End If

                    Case "FT991", "FT991A"

                        If BtClarifier.Text = "CLR OFF" Then
                            ' FT991 models receive several commands in a single write: an EX
                            ' setting followed by RT and XT flags that differ per state, then
                            ' "If;".
                            SerialPort1.Write("EX0400;RT1;XT0;If;")
                            Exit Select
                        End If
                        If BtClarifier.Text = "CLR RX" Then
                            SerialPort1.Write("EX0401;RT0;XT1;If;")
                            Exit Select
                        End If
                        If BtClarifier.Text = "CLR TX" Then
                            SerialPort1.Write("EX0402;RT1;XT1;If;")
                            Exit Select
                        End If
                        If BtClarifier.Text = "CLR RTX" Then
                            SerialPort1.Write("EX0400;RT0;XT0;If;")
                            Exit Select
                        End If

                    Case Else

                End Select


            Case MouseButtons.Right
                ' tasto dx azzera il clarifier
                Select Case IDrtx
                    ' The right button clears the clarifier offset: newer models get
                    ' "CF001+0000;If;" and FT991 models get "RC;". Any other model is ignored.
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"

                        SerialPort1.Write("CF001+0000;If;")
                    Case "FT991", "FT991A"
                        SerialPort1.Write("RC;")
                    Case Else
                End Select
        End Select
        Exit Sub

    End Sub

End Class
