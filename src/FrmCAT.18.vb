' Seven scroll-bar handlers turn each slider position into a menu-setting command for the
' connected radio and send it over SerialPort1 through SafeWrite. Each handler stops with a
' message box when the port is closed or Button13 shows "OFF", formats the slider value as a
' two-digit field, and picks a command prefix by the radio model held in IDrtx. It then sends the
' full command, waits CatGapMs milliseconds, and sends the prefix alone, so the set command always
' goes before the query of the same item.
Imports System.IO.Ports
Imports System.Runtime.InteropServices 'DLL.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Public Sub HScrollBar24_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar24.Scroll
        'CW/CWL PITCH level
        On Error Resume Next
        ' Because of On Error Resume Next, a failing write later in the handler is skipped
        ' silently, so this guard is the only feedback the user gets.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS24)") : Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = ""
        Dim temp3 As String = "" 'to store very short pitchs off etc

        ' Assigning the Integer Value to a String converts it to text, so the length test below
        ' can count digits.
        temp2 = (HScrollBar24.Value)

        temp = temp2
        ' The field always needs two digits: a value of 5 becomes "05", while 12 stays "12".
        If Len(temp2) = 1 Then temp2 = "0" & temp2
        ' Str puts a leading space before a non-negative number, so a value of 5 gives " 500Hz"
        ' and 0 gives "OFF".
        If temp = "0" Then temp = "OFF" Else temp = Str(Val(temp) * 100) & "Hz"

        ' The same slider value goes to a different menu number on each model family. Only the
        ' FT991 branch shows the Hz text in Label184, before temp is overwritten with the command.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030303" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030302" & temp2
            Case "FTX1"
                temp = "EX030402" & temp2
            Case "FT991", "FT991A"
                Label184.Text = temp
                temp = "EX119" & temp2
        End Select

        ' The command must end with ";" before it is sent.
        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        ' The set command is followed by a query of the same item. The FT991 prefix is five
        ' characters ("EX119" from "EX11905") and the others are eight ("EX030303" from
        ' "EX03030305"), so the value digits are cut off.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If

        ' The handler sleeps on the UI thread, so pending window messages are processed here
        ' before the next scroll event.
        Application.DoEvents()
    End Sub

    Public Sub HScrollBar25_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar25.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS25)") : Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = "" 'to store very short pitchs off etc
        temp2 = (HScrollBar25.Value)
        ' Option Strict is off, so the text is compared as a number. 0 to 9 get a plus sign and a
        ' zero, for example 5 gives "+05", and Mid takes the single digit.
        If temp2 >= 0 And temp2 < 10 Then temp2 = "+0" & Mid(temp2, 1, 1)
        ' For -1 to -9, the zero goes between the sign and the digit, so -3 becomes "-03". A value
        ' of -10 already has three characters and is left as it is.
        If temp2 < 0 And temp2 > -10 Then temp2 = Mid(temp2, 1, 1) & "0" & Mid(temp2, 2, 1)
        ' A value of 10 has no sign yet, so one is added here to give "+10".
        If temp2 = "10" Then temp2 = "+10"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030304" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030303" & temp2
            Case "FTX1"
                temp = "EX030403" & temp2
            Case "FT991", "FT991A"
                temp = "EX120" & temp2
        End Select

        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If

        Application.DoEvents()
    End Sub

    Public Sub HScrollBar26_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar26.Scroll
        On Error Resume Next
        'CW fine tune. 
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS26)") : Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = "" 'to store very short pitchs off etc
        temp2 = (HScrollBar26.Value)
        ' Values 0 to 9 get a leading zero, so 7 is sent as "07". Values with two digits are sent
        ' unchanged.
        If Len(temp2) < 2 Then temp2 = "0" & temp2 'add zero if <2 digits

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030305" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030304" & temp2
            Case "FTX1"
                temp = "EX030404" & temp2
            Case "FT991", "FT991A"
                temp = "EX121" & temp2
        End Select

        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If
        Application.DoEvents()
    End Sub

    Public Sub HScrollBar27_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar27.Scroll
        'CW-R PITCH level
        On Error Resume Next
        ' When Trial is "0", VersioneTrial is called and no command is sent. Only handlers 27 to
        ' 30 have this check.
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS27)") : Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = ""

        temp2 = (HScrollBar27.Value)

        temp = temp2
        ' Uses the same two-digit field as the CW pitch handler above.
        If Len(temp2) = 1 Then temp2 = "0" & temp2
        ' Here the label is offset by 600, so a value of 3 gives " 900Hz", and 0 still gives
        ' "OFF".
        If temp = "0" Then temp = "OFF" Else temp = Str(Val(temp) * 100 + 600) & "Hz"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030306" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030305" & temp2
            Case "FTX1"
                temp = "EX030405" & temp2
            Case "FT991", "FT991A"
                temp = "EX122" & temp2
        End Select

        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If

        Application.DoEvents()
    End Sub

    Public Sub HScrollBar28_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar28.Scroll
        On Error Resume Next
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS28)") : Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = "" 'to store very short pitchs off etc
        temp2 = (HScrollBar28.Value)
        ' Same signed formatting as HScrollBar25: 0 to 9 become "+00" to "+09".
        If temp2 >= 0 And temp2 < 10 Then temp2 = "+0" & Mid(temp2, 1, 1)
        If temp2 < 0 And temp2 > -10 Then temp2 = Mid(temp2, 1, 1) & "0" & Mid(temp2, 2, 1)
        If temp2 = "10" Then temp2 = "+10"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030307" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030306" & temp2
            Case "FTX1"
                temp = "EX030406" & temp2
            Case "FT991", "FT991A"
                temp = "EX123" & temp2
        End Select

        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If

        Application.DoEvents()
    End Sub

    Public Sub HScrollBar29_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar29.Scroll
        On Error Resume Next
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS29)") : Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = ""
        temp2 = (HScrollBar29.Value)
        ' Pads to two digits the same way as the fine-tune handler, so 4 becomes "04".
        If Len(temp2) < 2 Then temp2 = "0" & temp2 'add zero if <2 digits

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030308" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030307" & temp2
            Case "FTX1"
                temp = "EX030407" & temp2
            Case "FT991", "FT991A"
                temp = "EX124" & temp2
        End Select

        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If
        Application.DoEvents()
    End Sub

    Public Sub HScrollBar30_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar30.Scroll
        On Error Resume Next
        If Trial = "0" Then VersioneTrial() : Exit Sub
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS30)") : Exit Sub
        Dim temp As String = ""
        ' The Value is converted to its decimal text when it is declared.
        Dim temp2 As String = (HScrollBar30.Value)

        temp = temp2

        If Len(temp2) = 1 Then temp2 = "0" & temp2
        ' This handler adds an offset of 1400, so a value of 2 gives " 1600Hz".
        If temp = "0" Then temp = "OFF" Else temp = Str(Val(temp) * 100 + 1400) & "Hz"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                temp = "EX030309" & temp2
            Case "FTDX10", "FT710"
                temp = "EX030308" & temp2
            Case "FTX1"
                temp = "EX030408" & temp2
            Case "FT991", "FT991A"
                temp = "EX125" & temp2
        End Select

        ' The query below goes out CatGapMs milliseconds after this set command.
        SafeWrite(temp & ";")
        System.Threading.Thread.Sleep(CatGapMs)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(temp, 1, 5) & ";")
        Else
            SafeWrite(Mid(temp, 1, 8) & ";")
        End If

        Application.DoEvents()
    End Sub

End Class
