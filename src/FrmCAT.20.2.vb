' Turns the positions of scroll bars HScrollBar24 to HScrollBar30 into menu-setting commands for
' the model named in IDrtx, and writes them to SerialPort1. Each handler runs only when the port
' is open and Button13 does not read "OFF"; otherwise it shows a message box. The bar value is
' formatted as a two-digit or signed three-character field and appended to a menu prefix chosen by
' IDrtx. The handler then writes that command followed by the prefix alone. Handlers 27 to 30 also
' check Trial first.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal milliseconds As Long)

    ''' <summary>
    ''' Sends bar 24's position as a two-digit menu value; on the FT991 models it also shows the
    ''' position in hertz on Label184. On Error Resume Next skips any error, so a failed write does
    ''' not stop the later steps.
    ''' </summary>
    Public Sub HScrollBar24_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar24.Scroll
        On Error Resume Next
        ' Either a closed port or Button13 showing "OFF" blocks sending, and the handler only
        ' shows the message.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS24)", MsgBoxStyle.OkOnly)
        Else
            Dim y As String = ""
            Dim z As String = ""
            Dim aa As String = ""
            ' z becomes the command value and y the display text; position 5 gives z "05" and y "
            ' 500Hz", where the leading space comes from Str, and position 0 gives "OFF".
            z = CStr(HScrollBar24.Value)
            y = z
            ' Only single digits are padded; two-digit positions pass through unchanged.
            If Len(z) = 1 Then
                z = "0" & z
            End If
            If y = "0" Then
                y = "OFF"
            Else
                y = Str(Val(y) * 100) & "Hz"
            End If
            ' IDrtx picks the menu prefix; the other three model groups use eight-character
            ' prefixes that differ only in their digits, and the FT991 pair uses a five-character
            ' prefix.
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    y = "EX030303" & z
                Case "FTDX10", "FT710"
                    y = "EX030302" & z
                Case "FTX1"
                    y = "EX030402" & z
                Case "FT991", "FT991A"
                    ' The hertz text has to reach the label here, before y is replaced by the
                    ' command string.
                    Label184.Text = y
                    y = "EX119" & z
            End Select
            ' The command is prefix plus value plus the ";" terminator, e.g. "EX03030305;" for
            ' position 5 on the first model pair.
            SerialPort1.Write(y & ";")
            ' Blocks the UI thread for 100 ms between the command and the prefix-only write, so
            ' the form does not respond during that time.
            Threading.Thread.Sleep(100)
            ' The second write sends the prefix alone, cut to its five- or eight-character length,
            ' so it carries no value.
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SerialPort1.Write(Mid(y, 1, 5) & ";")
            Else
                SerialPort1.Write(Mid(y, 1, 8) & ";")
            End If
            ' DoEvents lets the form handle pending messages, including further scroll events,
            ' before this handler returns.
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same send sequence as bar 24, but the value is a signed three-character field and
    ''' no display text is built.
    ''' </summary>
    Public Sub HScrollBar25_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar25.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS25)", MsgBoxStyle.OkOnly)
        Else
            Dim y As String = ""
            Dim z As String = ""
            z = CStr(HScrollBar25.Value)
            ' Worked values: 3 becomes "+03" and -4 becomes "-" & "0" & "4" = "-04". The second
            ' test reads the already-signed text, which CDbl still parses as positive, so that
            ' text is not rewritten again.
            If CDbl(z) >= 0 And CDbl(z) < 10 Then
                z = "+0" & Mid(z, 1, 1)
            End If
            If CDbl(z) < 0 And CDbl(z) > -10 Then
                z = Mid(z, 1, 1) & "0" & Mid(z, 2, 1)
            End If
            ' CStr gives 10 no sign, so the plus is added here to keep the field at three
            ' characters; -10 already has three characters and stays "-10".
            If z = "10" Then
                z = "+10"
            End If
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    y = "EX030304" & z
                Case "FTDX10", "FT710"
                    y = "EX030303" & z
                Case "FTX1"
                    y = "EX030403" & z
                Case "FT991", "FT991A"
                    y = "EX120" & z
            End Select
            SerialPort1.Write(y & ";")
            Threading.Thread.Sleep(100)
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SerialPort1.Write(Mid(y, 1, 5) & ";")
            Else
                SerialPort1.Write(Mid(y, 1, 8) & ";")
            End If
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Bar 26 sends a plain zero-padded value with no display text; positions 0 through 9 become
    ''' "00" through "09".
    ''' </summary>
    Public Sub HScrollBar26_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar26.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS26)", MsgBoxStyle.OkOnly)
        Else
            Dim y As String = ""
            Dim z As String = ""
            z = CStr(HScrollBar26.Value)
            If Len(z) < 2 Then
                z = "0" & z
            End If
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    y = "EX030305" & z
                Case "FTDX10", "FT710"
                    y = "EX030304" & z
                Case "FTX1"
                    y = "EX030404" & z
                Case "FT991", "FT991A"
                    y = "EX121" & z
            End Select
            SerialPort1.Write(y & ";")
            Threading.Thread.Sleep(100)
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SerialPort1.Write(Mid(y, 1, 5) & ";")
            Else
                SerialPort1.Write(Mid(y, 1, 8) & ";")
            End If
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Bars 27 to 30 first check Trial; when it is "0" they call VersioneTrial and send nothing.
    ''' </summary>
    Public Sub HScrollBar27_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar27.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
        Else
            If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
                MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS27)", MsgBoxStyle.OkOnly)
            Else
                Dim y As String = ""
                Dim z As String = ""
                z = CStr(HScrollBar27.Value)
                y = z
                If Len(z) = 1 Then
                    z = "0" & z
                End If
                If y = "0" Then
                    y = "OFF"
                Else
                    ' The display text is offset by 600 Hz, so position 2 gives " 800Hz". Each
                    ' listed model then replaces y with the command, and no label receives the
                    ' text.
                    y = Str(Val(y) * 100 + 600) & "Hz"
                End If
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP"
                        y = "EX030306" & z
                    Case "FTDX10", "FT710"
                        y = "EX030305" & z
                    Case "FTX1"
                        y = "EX030405" & z
                    Case "FT991", "FT991A"
                        y = "EX122" & z
                End Select
                SerialPort1.Write(y & ";")
                Threading.Thread.Sleep(100)
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write(Mid(y, 1, 5) & ";")
                Else
                    SerialPort1.Write(Mid(y, 1, 8) & ";")
                End If
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The signed formatting is the same as for bar 25, and each model uses the next menu number.
    ''' </summary>
    Public Sub HScrollBar28_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar28.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
        Else
            If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
                MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS28)", MsgBoxStyle.OkOnly)
            Else
                Dim y As String = ""
                Dim z As String = ""
                z = CStr(HScrollBar28.Value)
                If CDbl(z) >= 0 And CDbl(z) < 10 Then
                    z = "+0" & Mid(z, 1, 1)
                End If
                If CDbl(z) < 0 And CDbl(z) > -10 Then
                    z = Mid(z, 1, 1) & "0" & Mid(z, 2, 1)
                End If
                If z = "10" Then
                    z = "+10"
                End If
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP"
                        y = "EX030307" & z
                    Case "FTDX10", "FT710"
                        y = "EX030306" & z
                    Case "FTX1"
                        y = "EX030406" & z
                    Case "FT991", "FT991A"
                        y = "EX123" & z
                End Select
                SerialPort1.Write(y & ";")
                Threading.Thread.Sleep(100)
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write(Mid(y, 1, 5) & ";")
                Else
                    SerialPort1.Write(Mid(y, 1, 8) & ";")
                End If
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The value is zero-padded as for bar 26, and the prefix-only write follows the command with
    ''' no pause between them.
    ''' </summary>
    Public Sub HScrollBar29_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar29.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
        Else
            If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
                MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS29)", MsgBoxStyle.OkOnly)
            Else
                Dim y As String = ""
                Dim z As String = ""
                z = CStr(HScrollBar29.Value)
                If Len(z) < 2 Then
                    z = "0" & z
                End If
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP"
                        y = "EX030308" & z
                    Case "FTDX10", "FT710"
                        y = "EX030307" & z
                    Case "FTX1"
                        y = "EX030407" & z
                    Case "FT991", "FT991A"
                        y = "EX124" & z
                End Select
                SerialPort1.Write(y & ";")
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write(Mid(y, 1, 5) & ";")
                Else
                    SerialPort1.Write(Mid(y, 1, 8) & ";")
                End If
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like bar 27, but the display text is offset by 1400 Hz, so position 1 gives " 1500Hz".
    ''' </summary>
    Public Sub HScrollBar30_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar30.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
        Else
            If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
                MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS30)", MsgBoxStyle.OkOnly)
            Else
                Dim y As String
                Dim z As String = CStr(HScrollBar30.Value)
                y = z
                If Len(z) = 1 Then
                    z = "0" & z
                End If
                If y = "0" Then
                    y = "OFF"
                Else
                    y = Str(Val(y) * 100 + 1400) & "Hz"
                End If
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP"
                        y = "EX030309" & z
                    Case "FTDX10", "FT710"
                        y = "EX030308" & z
                    Case "FTX1"
                        y = "EX030408" & z
                    Case "FT991", "FT991A"
                        y = "EX125" & z
                End Select
                SerialPort1.Write(y & ";")
                Threading.Thread.Sleep(100)
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write(Mid(y, 1, 5) & ";")
                Else
                    SerialPort1.Write(Mid(y, 1, 8) & ";")
                End If
                Application.DoEvents()
            End If
        End If
    End Sub
End Class
