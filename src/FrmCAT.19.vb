' Handles seven horizontal scroll bars on the CAT form, each turning the bar position into a
' menu-setting command for the connected transceiver and writing it through SafeWrite. Every
' handler first checks that SerialPort1 is open and Button13 does not read OFF, and four of them
' also stop in trial mode through VersioneTrial. A handler then formats the value as a two-digit
' or signed field and picks the command prefix from the model name in IDrtx. It sends prefix plus
' value, waits CatGapMs and sends the bare prefix, whose length also depends on the model.
Imports System.Threading
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the bar value as a two-digit menu value, e.g. value 5 on an FTDX101D writes
    ''' "EX03031205;" and then "EX030312;".
    ''' </summary>
    Public Sub HScrollBar33_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar33.Scroll

        ' Any runtime error, such as a failed write, is skipped and the handler carries on with
        ' the next statement instead of raising.
        On Error Resume Next

        ' Or evaluates both tests, so the message appears when the port is closed or the CAT
        ' switch shows OFF, and nothing is written.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS33)")
            Exit Sub
        End If

        Dim scrollValue As String
        Dim FrequenzaStr As String
        scrollValue = HScrollBar33.Value

        FrequenzaStr = scrollValue
        ' Single digits get a leading zero so the value field is always at least two characters,
        ' e.g. 7 becomes "07".
        If Len(scrollValue) = 1 Then
            scrollValue = "0" & scrollValue
        End If

        'frequency calculation
        If FrequenzaStr = "0" Then
            FrequenzaStr = "OFF"
        Else
            FrequenzaStr = Str(Val(FrequenzaStr) * 100) & "Hz"
        End If

        ' Only these model names get a menu prefix; the FTDX101 pair, the FTDX10/FT710 pair and
        ' the FTX1 use eight-character prefixes while the FT991 pair uses a five-character one.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030312" & scrollValue
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030311" & scrollValue
            Case "FTX1"
                FrequenzaStr = "EX030411" & scrollValue
            Case "FT991", "FT991A"
                FrequenzaStr = "EX128" & scrollValue
        End Select

        ' The trailing semicolon terminates each CAT command.
        SafeWrite(FrequenzaStr & ";")
        ' Blocks the UI thread for CatGapMs milliseconds so the setting and the following query go
        ' out as separate writes.
        Thread.Sleep(CatGapMs)

        ' The first five characters of the model name match both FT991 and FT991A, so their short
        ' prefix is kept whole. Other models keep eight characters, dropping the value and leaving
        ' the bare menu prefix.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If

        ' Lets pending window messages run after the thread was blocked by the sleep.
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Same command flow as HScrollBar33 but for another menu item, and refused in trial mode
    ''' before the port check.
    ''' </summary>
    Public Sub HScrollBar36_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar36.Scroll

        On Error Resume Next

        ' A Trial value of "0" shows the trial notice and sends nothing.
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS36)")
            Exit Sub
        End If

        Dim scrollValue As String
        Dim FrequenzaStr As String
        scrollValue = HScrollBar36.Value

        FrequenzaStr = scrollValue
        If Len(scrollValue) = 1 Then
            scrollValue = "0" & scrollValue
        End If

        'frequency calculation
        If FrequenzaStr = "0" Then
            FrequenzaStr = "OFF"
        Else
            FrequenzaStr = Str(Val(FrequenzaStr) * 100 + 600) & "Hz"
        End If

        ' For an FT991A at value 12 this builds "EX13112", and the second write sends "EX131;".
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030315" & scrollValue
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030314" & scrollValue
            Case "FTX1"
                FrequenzaStr = "EX030414" & scrollValue
            Case "FT991", "FT991A"
                FrequenzaStr = "EX131" & scrollValue
        End Select

        SafeWrite(FrequenzaStr & ";")
        Thread.Sleep(CatGapMs)

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If

        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Same flow again with its own menu numbers per model, also blocked in trial mode.
    ''' </summary>
    Public Sub HScrollBar39_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar39.Scroll

        On Error Resume Next

        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS39)")
            Exit Sub
        End If

        Dim scrollValue As String
        Dim FrequenzaStr As String
        scrollValue = HScrollBar39.Value

        FrequenzaStr = scrollValue
        If Len(scrollValue) = 1 Then
            scrollValue = "0" & scrollValue
        End If

        'frequency calculation
        If FrequenzaStr = "0" Then
            FrequenzaStr = "OFF"
        Else
            FrequenzaStr = Str(Val(FrequenzaStr) * 100 + 1400) & "Hz"
        End If

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030318" & scrollValue
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030317" & scrollValue
            Case "FTX1"
                FrequenzaStr = "EX030417" & scrollValue
            Case "FT991", "FT991A"
                FrequenzaStr = "EX134" & scrollValue
        End Select

        SafeWrite(FrequenzaStr & ";")
        Thread.Sleep(CatGapMs)

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If

        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Sends a signed value field, so negative bar positions are supported.
    ''' </summary>
    Public Sub HScrollBar31_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar31.Scroll

        On Error Resume Next

        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS31)")
            Exit Sub
        End If

        Dim FrequenzaStr As String = ""
        Dim scrollValueBCD As String = ""
        ' Assigning the integer Value to a String lets the following tests compare it numerically,
        ' since VB converts the string back to a number when compared with a numeric literal.
        scrollValueBCD = HScrollBar31.Value

        ' Zero to nine become "+00" to "+09", giving the sign plus two digits.
        If scrollValueBCD >= 0 And scrollValueBCD < 10 Then
            scrollValueBCD = "+0" & Mid(scrollValueBCD, 1, 1)
        End If

        ' Minus one to minus nine keep the minus sign and gain a zero, e.g. "-4" becomes "-04";
        ' the "+0x" strings from the previous step still convert to non-negative numbers here and
        ' are left alone.
        If scrollValueBCD < 0 And scrollValueBCD > -10 Then
            scrollValueBCD = Mid(scrollValueBCD, 1, 1) & "0" & Mid(scrollValueBCD, 2, 1)
        End If
        ' Ten has two digits already and only needs the plus sign; -10 passes through unchanged as
        ' "-10".
        If scrollValueBCD = "10" Then scrollValueBCD = "+10"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030310" & scrollValueBCD
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030309" & scrollValueBCD
            Case "FTX1"
                FrequenzaStr = "EX030409" & scrollValueBCD
            Case "FT991", "FT991A"
                FrequenzaStr = "EX126" & scrollValueBCD
        End Select

        SafeWrite(FrequenzaStr & ";")
        Thread.Sleep(CatGapMs)

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Sends an unsigned two-digit value, padding single digits the same way as HScrollBar33, and
    ''' is blocked in trial mode.
    ''' </summary>
    Public Sub HScrollBar32_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar32.Scroll

        On Error Resume Next

        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS32)")
            Exit Sub
        End If

        Dim FrequenzaStr As String = ""
        Dim scrollValueBCD As String = ""
        scrollValueBCD = HScrollBar32.Value

        ' E.g. value 3 becomes "03", so an FTDX10 receives "EX03031003;".
        If Len(scrollValueBCD) < 2 Then
            scrollValueBCD = "0" & scrollValueBCD
        End If

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030311" & scrollValueBCD
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030310" & scrollValueBCD
            Case "FTX1"
                FrequenzaStr = "EX030410" & scrollValueBCD
            Case "FT991", "FT991A"
                FrequenzaStr = "EX127" & scrollValueBCD
        End Select

        SafeWrite(FrequenzaStr & ";")
        Thread.Sleep(CatGapMs)

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Signed value formatting identical to HScrollBar31, with different menu numbers and no
    ''' trial-mode check.
    ''' </summary>
    Public Sub HScrollBar34_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar34.Scroll
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS34)")
            Exit Sub
        End If

        Dim FrequenzaStr As String = ""
        Dim scrollValueBCD As String = ""
        scrollValueBCD = HScrollBar34.Value

        If scrollValueBCD >= 0 And scrollValueBCD < 10 Then
            scrollValueBCD = "+0" & Mid(scrollValueBCD, 1, 1)
        End If

        If scrollValueBCD < 0 And scrollValueBCD > -10 Then
            scrollValueBCD = Mid(scrollValueBCD, 1, 1) & "0" & Mid(scrollValueBCD, 2, 1)
        End If
        ' As in HScrollBar31, only the exact string "10" gains a plus sign.
        If scrollValueBCD = "10" Then scrollValueBCD = "+10"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030313" & scrollValueBCD
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030312" & scrollValueBCD
            Case "FTX1"
                FrequenzaStr = "EX030412" & scrollValueBCD
            Case "FT991", "FT991A"
                FrequenzaStr = "EX129" & scrollValueBCD
        End Select

        SafeWrite(FrequenzaStr & ";")
        Thread.Sleep(CatGapMs)

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Unsigned two-digit formatting like HScrollBar32, with different menu numbers and no
    ''' trial-mode check.
    ''' </summary>
    Public Sub HScrollBar35_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar35.Scroll
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS35)")
            Exit Sub
        End If

        Dim FrequenzaStr As String = ""
        Dim scrollValueBCD As String = ""
        scrollValueBCD = HScrollBar35.Value

        If Len(scrollValueBCD) < 2 Then
            scrollValueBCD = "0" & scrollValueBCD
        End If

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                FrequenzaStr = "EX030314" & scrollValueBCD
            Case "FTDX10", "FT710"
                FrequenzaStr = "EX030313" & scrollValueBCD
            Case "FTX1"
                FrequenzaStr = "EX030413" & scrollValueBCD
            Case "FT991", "FT991A"
                FrequenzaStr = "EX130" & scrollValueBCD
        End Select

        SafeWrite(FrequenzaStr & ";")
        Thread.Sleep(CatGapMs)

        ' For the FT991 pair the query is "EX130;", and for the other models it is the
        ' eight-character prefix followed by a semicolon.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite(Mid(FrequenzaStr, 1, 5) & ";")
        Else
            SafeWrite(Mid(FrequenzaStr, 1, 8) & ";")
        End If
        Application.DoEvents()

    End Sub

End Class
