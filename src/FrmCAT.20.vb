' Event handlers for a form that controls a transceiver over the CAT serial port by sending
' semicolon-terminated text commands through SafeWrite. The handlers that send commands first
' require SerialPort1 to be open and Button13 not to read "OFF". Most of them also branch on the
' model string in IDrtx to pick the command code or to refuse with a message. The equalizer scroll
' bars write an EX menu value and then, after CatGapMs, send the bare menu prefix so the radio
' reports the setting back. Timer5 picks between EQ polling and general polling, and MandaEQchart
' copies the EQ scroll bar positions into shared fields.
Imports System.Media
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Net.NetworkInformation
Imports System.Timers
Imports System.Threading
Imports System.IO.Ports
Imports NAudio.Mixer
Imports NAudio.Wave

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Public Sub HScrollBar37_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar37.Scroll
        ' Any runtime error, including a failed write or a bad conversion, is skipped and
        ' execution continues with the next statement.
        On Error Resume Next

        ' When Trial is "0", VersioneTrial runs in place of the command and nothing is sent.
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS37)")
            Exit Sub
        End If

        Dim MRList As String = ""
        Dim A As String = ""
        A = HScrollBar37.Value

        ' The value is turned into a signed two-digit field: 5 becomes "+05" and -3 becomes "-" &
        ' "0" & "3" = "-03". The string comparisons against numbers rely on VB implicit
        ' conversion.
        If A >= 0 And A < 10 Then A = "+0" & Mid(A, 1, 1)
        If A < 0 And A > -10 Then A = Mid(A, 1, 1) & "0" & Mid(A, 2, 1)
        ' 10 is given an explicit plus sign, giving "+10". -10 is already three characters and
        ' passes through unchanged.
        If A = "10" Then A = "+10"

        ' The same setting has a different menu number on each model, so the prefix is chosen
        ' here. For example, FTDX101D with "+05" gives "EX030316+05".
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MRList = "EX030316" & A
            Case "FTDX10", "FT710"
                MRList = "EX030315" & A
            Case "FTX1"
                MRList = "EX030415" & A
            Case "FT991", "FT991A"
                MRList = "EX132" & A
        End Select

        SafeWrite(MRList & ";")

        ' The pause spaces the set command from the read-back query so the radio receives them as
        ' separate commands.
        Thread.Sleep(CatGapMs)

        ' FT991 menu prefixes are five characters ("EX132") and the others are eight ("EX030316").
        ' Cutting MRList at that length leaves only the query part.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(MRList, 1, 5) & ";")
        Else
            SafeWrite(Mid(MRList, 1, 8) & ";")
        End If
        ' Lets the form process pending events, such as replies or repaints, before the handler
        ' returns.
        Application.DoEvents()

    End Sub
    Public Sub HScrollBar38_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar38.Scroll
        On Error Resume Next

        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS38)")
            Exit Sub
        End If

        Dim MRList As String = ""
        Dim A As String = ""
        A = HScrollBar38.Value

        ' Unsigned values are zero-padded to two digits, so 7 becomes "07" and 12 stays "12".
        If Len(A) < 2 Then A = "0" & A
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MRList = "EX030317" & A
            Case "FTDX10", "FT710"
                MRList = "EX030316" & A
            Case "FTX1"
                MRList = "EX030416" & A
            Case "FT991", "FT991A"
                MRList = "EX133" & A
        End Select
        SafeWrite(MRList & ";")

        Thread.Sleep(CatGapMs)

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(MRList, 1, 5) & ";")
        Else
            SafeWrite(Mid(MRList, 1, 8) & ";")
        End If
        Application.DoEvents()
    End Sub
    Public Sub HScrollBar40_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar40.Scroll
        On Error Resume Next

        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS40)")
            Exit Sub
        End If

        Dim MRList As String = ""
        Dim A As String = ""
        A = HScrollBar40.Value

        ' Uses the same signed formatting as HScrollBar37; for example, -9 becomes "-09".
        If A >= 0 And A < 10 Then A = "+0" & Mid(A, 1, 1)
        If A < 0 And A > -10 Then A = Mid(A, 1, 1) & "0" & Mid(A, 2, 1)
        If A = "10" Then A = "+10"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MRList = "EX030319" & A
            Case "FTDX10", "FT710"
                MRList = "EX030318" & A
            Case "FTX1"
                MRList = "EX030418" & A
            Case "FT991", "FT991A"
                MRList = "EX135" & A
        End Select

        SafeWrite(MRList & ";")
        Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(MRList, 1, 5) & ";")
        Else
            SafeWrite(Mid(MRList, 1, 8) & ";")
        End If
        Application.DoEvents()

    End Sub
    Public Sub HScrollBar41_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar41.Scroll
        On Error Resume Next

        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS41)")
            Exit Sub
        End If

        Dim MRList As String = ""
        Dim A As String = ""
        A = HScrollBar41.Value

        ' Padded to two digits like HScrollBar38; for example, 3 becomes "03".
        If Len(A) < 2 Then A = "0" & A
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MRList = "EX030320" & A
            Case "FTDX10", "FT710"

                MRList = "EX030319" & A
            Case "FTX1"
                MRList = "EX030419" & A
            Case "FT991", "FT991A"
                MRList = "EX136" & A
        End Select
        SafeWrite(MRList & ";")
        Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(MRList, 1, 5) & ";")
        Else
            SafeWrite(Mid(MRList, 1, 8) & ";")
        End If
        Application.DoEvents()

    End Sub


    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        'AUDIO SPECTRUM Q MP ONLY ATUT MOD and Q menu OFF in FTDX-10
        'menu ATU SETUP Q MP OFF
        On Error Resume Next
        ' EQ polling runs only while TabPage9 is shown and LblDMP no longer reads "DETECT RTX". In
        ' every other case the general command polling runs instead.
        If TabPage9.Visible = True And LblDMP.Text <> "DETECT RTX" Then
            ' A red Button72 suspends EQ polling, so RichiestaEQ and MandaEQchart are skipped for
            ' this tick.
            If Button72.BackColor = Color.Red Then Exit Sub
            RichiestaEQ()
            Application.DoEvents()
            MandaEQchart()

        Else
            RichiestaComandi()
        End If

    End Sub

    ''' <summary>
    ''' Takes a snapshot of all eighteen EQ scroll bars as three bands (frequency, level, bandwidth)
    ''' for each of two sets. HScrollBar37/38 and 40/41, which the handlers above send to the radio,
    ''' become pEQtab2LVL/BWTH and pEQtab3LVL/BWTH.
    ''' </summary>
    Public Sub MandaEQchart()


        On Error Resume Next

        EQtab1FREQ = HScrollBar24.Value
        EQtab1LVL = HScrollBar25.Value
        EQtab1BWTH = HScrollBar26.Value

        EQtab2FREQ = HScrollBar27.Value
        EQtab2LVL = HScrollBar28.Value
        EQtab2BWTH = HScrollBar29.Value

        EQtab3FREQ = HScrollBar30.Value
        EQtab3LVL = HScrollBar31.Value
        EQtab3BWTH = HScrollBar32.Value

        pEQtab1FREQ = HScrollBar33.Value
        pEQtab1LVL = HScrollBar34.Value
        pEQtab1BWTH = HScrollBar35.Value


        pEQtab2FREQ = HScrollBar36.Value
        pEQtab2LVL = HScrollBar37.Value
        pEQtab2BWTH = HScrollBar38.Value


        pEQtab3FREQ = HScrollBar39.Value
        pEQtab3LVL = HScrollBar40.Value
        pEQtab3BWTH = HScrollBar41.Value

    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = False Then Exit Sub
        ' These models are refused with a message. Only the other models get menu code 0303010.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FT710" Or IDrtx = "FTDX10" Or IDrtx = "FTX1" Then
            MsgBox("NOT FOR FT991 FT991A FT710 FTDX10 FTX1")
            RadioButton5.Checked = True
            Exit Sub
        End If
        CambiaProc("0303010")
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = False Then Exit Sub
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FT710" Or IDrtx = "FTX1" Or IDrtx = "FTDX10" Then
            MsgBox("NOT FOR FT991 FT991A FT710 FTDX10 FTX1")
            RadioButton5.Checked = True
            Exit Sub
        End If
        CambiaProc("0303011")
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked = False Then Exit Sub

        ' RadioButton7 to 9 pick a code family by model: FTX1 uses 03040xx, FTDX10 and FT710 use
        ' 03030xx, and any other model uses 03030(2x). FT991 and FT991A are refused with a
        ' message.
        Select Case IDrtx
            Case "FT991", "FT991A"
                MsgBox("NOT FOR FT991/991A")
                Exit Sub

            Case "FTX1"
                CambiaProc("0304010")
            Case "FTDX10", "FT710"
                CambiaProc("0303010")
            Case Else
                CambiaProc("0303020")

        End Select
    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked = False Then Exit Sub

        Select Case IDrtx
            Case "FT991", "FT991A"
                MsgBox("NOT AVAILABLE FOR FT991/991A")
                Exit Sub
            Case "FTX1"
                CambiaProc("0304011")
            Case "FTDX10", "FT710"
                CambiaProc("0303011")
            Case Else
                CambiaProc("0303021")

        End Select

    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked = False Then Exit Sub
        Select Case IDrtx
            Case "FT991", "FT991A"
                MsgBox("NOT AVAILABLE FOR FT991/991A")
                Exit Sub
            Case "FTX1"
                CambiaProc("0304012")
            Case "FTDX10", "FT710"
                CambiaProc("0303012")
            Case Else
                CambiaProc("0303022")

        End Select
    End Sub

    ''' <summary>
    ''' Sends "EX" plus the given menu code and value, so "0303021" goes out as "EX0303021;". There
    ''' is no read-back query.
    ''' </summary>
    Private Sub CambiaProc(ProcAmc As String)
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Proc)")
            Exit Sub
        End If

        ' The FT991 and FT991A are also refused here, so they are blocked even if a caller does
        ' not check the model.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            MsgBox("NOT FOR FT991/991A PLEASE REQUEST SUPPORT OR MODS!")
            Exit Sub
        End If
        '500 HZ 0304010
        '1000 HZ 0304011
        '2000 HZ  0304012
        '500 HZ 0304020
        '250 HZ  0303010
        '500 HZ  0303011
        '2500 HZ  0303012
        '250 HZ &turi 0303020
        '500 HZ &turi 0303021
        '2500 HZ &turi 0303022

        SafeWrite("EX" & ProcAmc & ";")


    End Sub

    Private Sub HScrollBar42_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar42.Scroll
        On Error Resume Next
        ' scrittura CW SPEED x DRT max 60 WPM min5 wpm

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            ' A closed port ends the handler silently, with no message, unlike the other handlers.
            Exit Sub
        End If

        Dim A As String = ""
        Dim Cw As String = ""
        A = HScrollBar42.Value

        Cw = A

        ' The speed is zero-padded to three digits, so 25 becomes "025" and the command sent is
        ' "KS025;".
        If Len(Cw) = 2 Then Cw = "0" & Cw
        If Len(Cw) = 1 Then Cw = "00" & Cw


        ' Val strips the padding for display, so "025" is shown as "25 wpm".
        Label182.Text = Val(Cw) & " wpm"
        Cw = "KS" & Cw
        SafeWrite(Cw & ";")

    End Sub

    Private Sub Button156_Click_1(sender As Object, e As EventArgs) Handles Button156.Click
        ' vt00 right send
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT156)")
            Exit Sub
        End If
        'VT11+0;NextVFO
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If
        ' A red Button156 sends "VT00+0;" and resets Button160 to black. Otherwise two commands,
        ' VT01 and VT02, are sent one after the other.
        If Button156.ForeColor = Color.Red Then
            SafeWrite("VT00+0;")
            Button160.ForeColor = Color.Black
        Else
            SafeWrite("VT01+0;") 'NB SINGLE DUAL
            SafeWrite("VT02+0;") 'NB DUAL ONLY

        End If

    End Sub

    Private Sub Button159_Click(sender As Object, e As EventArgs) Handles Button159.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT159)")
            Exit Sub
        End If
        'VT11+0;NextVF0
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If

        ' Mirrors Button156: a red Button159 sends "VT10+0;" and resets Button161 to black.
        ' Otherwise VT11 and VT12 are sent.
        If Button159.ForeColor = Color.Red Then
            SafeWrite("VT10+0;")
            Button161.ForeColor = Color.Black
        Else
            SafeWrite("VT11+0;")
            SafeWrite("VT12+0;") 'NB DUAL ONLY
        End If
    End Sub

    Private Sub HScrollBar43_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar43.Scroll
        On Error Resume Next

        ' The model is checked before the port here, so refused models get the model message even
        ' when the port is closed.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS43)")
            Exit Sub
        End If
        ' Nothing is sent to the radio. The bar is set back to the number shown in Label183, so a
        ' drag only sticks at that value. If the label text does not convert, the error is skipped
        ' and the bar keeps its position.
        HScrollBar43.Value = Label183.Text
    End Sub
End Class
