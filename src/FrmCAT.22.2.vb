' These handlers turn slider moves, radio-button choices, button clicks and a timer tick into text
' commands written to SerialPort1, ending in ";" and chosen by the radio model name held in IDrtx.
' Most of them first check the link: they stop when the port is closed or Button13 reads "OFF",
' and some also stop for models listed in the code. The four EQ sliders share one pattern. Each
' builds a menu prefix for the model and adds a formatted level, writes it, waits 100 ms, and then
' writes the prefix alone. Timer5 either polls EQ state and copies the eighteen EQ slider
' positions into shared fields through MandaEQchart, or polls general commands.
Imports System.IO.Ports
Imports System.Net.WebRequestMethods
Imports System.Threading
Imports AForge.Video
Imports AForge.Video.DirectShow


Partial Public Class FrmCAT
    Inherits Form


    ''' <summary>
    ''' Sends a signed EQ level. With On Error Resume Next, a failing statement is skipped and the
    ''' handler goes on to the next line.
    ''' </summary>
    Public Sub HScrollBar37_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar37.Scroll
        '''''''''TX EQ LEVEL CONTROL''''''''
        On Error Resume Next
        ' In trial mode, VersioneTrial is called and nothing is sent.
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS37)")
            Exit Sub
        End If
        Dim MemSkompr As String = ""
        Dim MemSkompr1 As String = "" 'set memory varible
        MemSkompr1 = HScrollBar37.Value
        ' The level is a String, so numeric comparisons convert it back. Value 5 gives "5" and
        ' then "+05". Value -3 fails this test, and the next block turns it into "-" & "0" & "3" =
        ' "-03". Value 10 passes neither test and becomes "+10" below. So each case shown here
        ' ends with a sign and two digits.
        If MemSkompr1 >= 0 And MemSkompr1 < 10 Then
            MemSkompr1 = "+0" & Mid(MemSkompr1, 1, 1)
        End If
        If MemSkompr1 < 0 And MemSkompr1 > -10 Then
            MemSkompr1 = Mid(MemSkompr1, 1, 1) & "0" & Mid(MemSkompr1, 2, 1)
        End If
        ' This is a string comparison, so only the exact text "10" matches. A value already
        ' formatted, such as "+05", does not.
        If MemSkompr1 = "10" Then
            MemSkompr1 = "+10"
        End If
        ' The menu number depends on the model. If IDrtx matches no case, MemSkompr stays empty
        ' and only ";" is written.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MemSkompr = "EX030316" & MemSkompr1
            Case "FTDX10", "FT710"
                MemSkompr = "EX030315" & MemSkompr1
            Case "FTX1"
                MemSkompr = "EX030415" & MemSkompr1
            Case "FT991", "FT991A"
                MemSkompr = "EX132" & MemSkompr1
        End Select

        ' The full command is sent first, for example "EX030316+05;" on an FTDX101D.
        SerialPort1.Write(MemSkompr & ";")
        Thread.Sleep(100)
        ' After the pause, the bare prefix is written with no level and no ";" added: "EX132" for
        ' FT991 models, or the first eight characters, such as "EX030316", for the others.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            'FT991/A LAST ONLY RX OFF LEVEL
            SerialPort1.Write(Mid(MemSkompr, 1, 5))
        Else
            SerialPort1.Write(Mid(MemSkompr, 1, 8))
        End If

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sends an unsigned EQ level. It uses the same guards and the same send-pause-prefix order as
    ''' the signed handlers.
    ''' </summary>
    Public Sub HScrollBar38_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar38.Scroll
        '''''''''TX EQ LEVEL CONTROL''''''''
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS38)")
            Exit Sub
        End If
        Dim MemSkompr As String = ""
        Dim MemSkompr1 As String = "" 'set memory varible
        MemSkompr1 = HScrollBar38.Value
        ' Only single-digit values are padded. For example, 7 becomes "07" and 12 stays "12",
        ' which gives "EX03031707;" for 7 on an FTDX101D.
        If Len(MemSkompr1) < 2 Then
            MemSkompr1 = "0" & MemSkompr1
        End If
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MemSkompr = "EX030317" & MemSkompr1
            Case "FTDX10", "FT710"
                MemSkompr = "EX030316" & MemSkompr1
            Case "FTX1"
                MemSkompr = "EX030416" & MemSkompr1
            Case "FT991", "FT991A"
                MemSkompr = "EX133" & MemSkompr1
        End Select

        SerialPort1.Write(MemSkompr & ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            'FT991/A LAST ONLY RX OFF LEVEL
            SerialPort1.Write(Mid(MemSkompr, 1, 5))
        Else
            SerialPort1.Write(Mid(MemSkompr, 1, 8))
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Follows the same signed formatting as HScrollBar37 but uses the next menu items. For
    ''' example, -3 on an FTDX10 gives "EX030318-03;".
    ''' </summary>
    Public Sub HScrollBar40_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar40.Scroll
        '''''''''TX EQ LEVEL CONTROL''''''''
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS40)")
            Exit Sub
        End If
        Dim MemSkompr As String = ""
        Dim MemSkompr1 As String = "" 'set memory varible
        MemSkompr1 = HScrollBar40.Value
        If MemSkompr1 >= 0 And MemSkompr1 < 10 Then
            MemSkompr1 = "+0" & Mid(MemSkompr1, 1, 1)
        End If
        If MemSkompr1 < 0 And MemSkompr1 > -10 Then
            MemSkompr1 = Mid(MemSkompr1, 1, 1) & "0" & Mid(MemSkompr1, 2, 1)
        End If
        If MemSkompr1 = "10" Then
            MemSkompr1 = "+10"
        End If
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MemSkompr = "EX030319" & MemSkompr1
            Case "FTDX10", "FT710"
                MemSkompr = "EX030318" & MemSkompr1
            Case "FTX1"
                MemSkompr = "EX030418" & MemSkompr1
            Case "FT991", "FT991A"
                MemSkompr = "EX135" & MemSkompr1
        End Select

        SerialPort1.Write(MemSkompr & ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            'FT991/A LAST ONLY RX OFF LEVEL
            SerialPort1.Write(Mid(MemSkompr, 1, 5))
        Else
            SerialPort1.Write(Mid(MemSkompr, 1, 8))
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Follows the same unsigned padding as HScrollBar38 but uses the next menu items. For example,
    ''' 4 on an FT991 gives "EX13604;".
    ''' </summary>
    Public Sub HScrollBar41_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar41.Scroll
        '''''''''TX EQ LEVEL CONTROL''''''''
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS41)")
            Exit Sub
        End If
        Dim MemSkompr As String = ""
        Dim MemSkompr1 As String = "" 'set memory varible
        MemSkompr1 = HScrollBar41.Value
        If Len(MemSkompr1) < 2 Then
            MemSkompr1 = "0" & MemSkompr1
        End If
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                MemSkompr = "EX030320" & MemSkompr1
            Case "FTDX10", "FT710"
                MemSkompr = "EX030319" & MemSkompr1
            Case "FTX1"
                MemSkompr = "EX030419" & MemSkompr1
            Case "FT991", "FT991A"
                MemSkompr = "EX136" & MemSkompr1
        End Select

        SerialPort1.Write(MemSkompr & ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            'FT991/A LAST ONLY RX OFF LEVEL
            SerialPort1.Write(Mid(MemSkompr, 1, 5))
        Else
            SerialPort1.Write(Mid(MemSkompr, 1, 8))
        End If

        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Chooses on each tick what to poll. While TabPage9 is shown and a model has been detected, it
    ''' asks for EQ values and copies the sliders into the shared fields; otherwise it runs
    ''' RichiestaComandi.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        On Error Resume Next
        If TabPage9.Visible = True And LblDMP.Text <> "DETECT RTX" Then
            ' A red Button72 skips the EQ poll completely on this tick, and the general poll does
            ' not run either.
            If Button72.BackColor = Color.Red Then
                Exit Sub
            End If
            RichiestaEQ()
            ' DoEvents lets pending UI events run between the EQ request and the copy of slider
            ' values.
            Application.DoEvents()
            MandaEQchart()
        Else
            RichiestaComandi()
        End If
    End Sub


    ''' <summary>
    ''' Copies the eighteen EQ slider positions into shared fields. HScrollBar24 to 32 fill the
    ''' EQtab set and HScrollBar33 to 41 fill the pEQtab set, with frequency, level and width for
    ''' each of three bands.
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

    ''' <summary>
    ''' CheckedChanged fires both when a radio button gains its check and when it loses it, so
    ''' switching buttons runs the handler for each of them.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FT710" Or IDrtx = "FTDX10" Or IDrtx = "FTX1" Then
            MsgBox("NOT FOR FT991 FT991A FT710 FTDX10 FTX1")
            ' On the listed models the message is shown and RadioButton5 is checked, and no
            ' command is sent from this handler.
            RadioButton5.Checked = True
            Exit Sub
        End If
        CambiaProc("0303010")
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        ' Uses the same model list as RadioButton5 and falls back to checking RadioButton5, not
        ' RadioButton6.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FT710" Or IDrtx = "FTX1" Or IDrtx = "FTDX10" Then
            MsgBox("NOT FOR FT991 FT991A FT710 FTDX10 FTX1")
            RadioButton5.Checked = True
            Exit Sub
        End If
        CambiaProc("0303011")
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        ' The menu code depends on the model: FTX1 uses 0304xxx, FTDX10 and FT710 use 0303xxx, and
        ' all other models use 0303020.
        Select Case IDrtx
            Case "FT991", "FT991A"
                MsgBox("NOT FOR FT991/991A")
            Case "FTX1"
                CambiaProc("0304010")
            Case "FTDX10", "FT710"
                CambiaProc("0303010")
            Case Else
                CambiaProc("0303020")
        End Select
    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        ' Follows the same model mapping as RadioButton7, ending in 1.
        Select Case IDrtx
            Case "FT991", "FT991A"
                MsgBox("NOT AVAILABLE FOR FT991/991A")
            Case "FTX1"
                CambiaProc("0304011")
            Case "FTDX10", "FT710"
                CambiaProc("0303011")
            Case Else
                CambiaProc("0303021")
        End Select
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        ' Follows the same model mapping as RadioButton7, ending in 2.
        Select Case IDrtx
            Case "FT991", "FT991A"
                MsgBox("NOT AVAILABLE FOR FT991/991A")
            Case "FTX1"
                CambiaProc("0304012")
            Case "FTDX10", "FT710"
                CambiaProc("0303012")
            Case Else
                CambiaProc("0303022")
        End Select
    End Sub

    ''' <summary>
    ''' Wraps a menu code as an EX command. For example, "0303020" is sent as "EX0303020;". The
    ''' FT991 check here also stops callers that do not test for it themselves.
    ''' </summary>
    Private Sub CambiaProc(ProcAmc As String)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Proc)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            MsgBox("NOT FOR FT991/991A PLEASE REQUEST SUPPORT OR MODS!")
            Exit Sub
        End If
        SerialPort1.Write("EX" & ProcAmc & ";")
    End Sub

    ''' <summary>
    ''' Sends the keyer speed. Unlike the other handlers, it returns without a message when the link
    ''' is closed.
    ''' </summary>
    Private Sub HScrollBar42_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar42.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        Dim s2 As String
        Dim s4 As String = HScrollBar42.Value
        s2 = s4
        ' Pads to three digits, so 25 becomes "025". The label then shows "25 wpm" and "KS025;" is
        ' written.
        If Len(s2) = 2 Then
            s2 = "0" & s2
        End If
        If Len(s2) = 1 Then
            s2 = "00" & s2
        End If
        Label182.Text = Val(s2) & " wpm"
        s2 = "KS" & s2
        SerialPort1.Write(s2 & ";")
    End Sub

    ''' <summary>
    ''' Does not run on the listed models. The button's current ForeColor decides which VT commands
    ''' are sent.
    ''' </summary>
    Private Sub Button156_Click_1(sender As Object, e As EventArgs) Handles Button156.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT156)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If
        ' When the button is red, a single VT00 command is sent and Button160 is reset to black.
        ' Otherwise VT01 and VT02 are both sent.
        If Button156.ForeColor = Color.Red Then
            SerialPort1.Write("VT00+0;")
            Button160.ForeColor = Color.Black
        Else
            SerialPort1.Write("VT01+0;")
            SerialPort1.Write("VT02+0;")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same pattern as Button156 but with the VT1x commands, and it resets Button161.
    ''' </summary>
    Private Sub Button159_Click(sender As Object, e As EventArgs) Handles Button159.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT159)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If
        If Button159.ForeColor = Color.Red Then
            SerialPort1.Write("VT10+0;")
            Button161.ForeColor = Color.Black
        Else
            SerialPort1.Write("VT11+0;")
            SerialPort1.Write("VT12+0;")
        End If
    End Sub

    ''' <summary>
    ''' Here the model check runs before the port check, the reverse of the other handlers.
    ''' </summary>
    Private Sub HScrollBar43_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar43.Scroll
        On Error Resume Next
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("NOT AVAILABLE ON FTDX10 FT710 FTX1 and FT991/991A!")
            Exit Sub
        End If
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS43)")
            Exit Sub
        End If
        ' Sets the slider back to the value in Label183, so dragging does not keep a new position
        ' here. If the label text cannot convert, the error is skipped by On Error Resume Next.
        HScrollBar43.Value = Label183.Text
    End Sub

End Class
