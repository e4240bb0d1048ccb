' Turns the positions of seven horizontal scroll bars into text commands on SerialPort1. Each
' handler stops before writing anything if the port is closed or Button13 shows "OFF". Four of
' them also stop and call VersioneTrial when Trial is "0". Otherwise a handler formats the bar
' value as a fixed-width field, appends it to a prefix chosen by IDrtx, and writes the result
' followed by ";". After a 100 ms pause it writes the prefix alone, then lets the form process
' pending messages.
Imports System.Threading
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal milliseconds As Long)

    'HS33= CONTOUR
    Public Sub HScrollBar33_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar33.Scroll
        ' A failed conversion or port write is skipped, and execution carries on with the next
        ' statement, so no error reaches the user.
        On Error Resume Next

        ' Or evaluates both sides. Either a closed port or Button13 reading "OFF" ends the handler
        ' after the message box.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS33)")
            Exit Sub
        End If

        Dim b As String
        Dim y As String
        Dim z As String

        ' Assigning the Integer Value to a String gives its decimal text. z becomes the field sent
        ' to the port, and y keeps the unpadded text.
        z = HScrollBar33.Value
        y = z

        ' A single digit gets a leading zero, so values 0 to 99 always give two characters; 5
        ' becomes "05" and 0 becomes "00".
        If Len(z) = 1 Then
            z = "0" & z
        End If

        ' Here y gets readable text, "OFF" or a Hz string such as " 500Hz" for value 5. Every Case
        ' below overwrites y, so this text is only written when IDrtx matches no Case.
        If y = "0" Then y = "OFF" : GoTo cat33f
        y = Str(Val(y) * 100) + "Hz"

cat33f:
        ' The prefix depends on IDrtx. With value 5 and the first Case, y becomes "EX03031205".
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030312" & z
            Case "FTDX10", "FT710"
                y = "EX030311" & z
            Case "FTX1"
                y = "EX030411" & z
            Case "FT991", "FT991A"
                y = "EX128" & z

        End Select


        ' The full command goes out first, for example "EX03031205;".
        SerialPort1.Write(y + ";")
        ' This leaves a 100 ms gap between the two writes, and the UI thread is blocked for that
        ' time.
        Thread.Sleep(100)
        ' The last Case builds a five-character prefix and the others build eight, so Mid strips
        ' the value either way. For example, "EX03031205" is resent as "EX030312;".
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
          SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If


        ' Queued window messages, including further Scroll events, are handled before the handler
        ' returns.
        Application.DoEvents()

    End Sub
    'HS36= FILTER CONTROL HIGH
    Public Sub HScrollBar36_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar36.Scroll
        On Error Resume Next
        ' When Trial is "0" the handler calls VersioneTrial and sends nothing. The HS33, HS34 and
        ' HS35 handlers have no such check.
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS36)")
            Exit Sub
        End If

        Dim b As String
        Dim y As String
        Dim z As String

        z = HScrollBar36.Value
        y = z

        If Len(z) = 1 Then
            z = "0" & z
        End If

        If y = "0" Then y = "OFF" : GoTo cat36f
        ' The Hz text adds a 600 offset, so value 5 gives " 1100Hz". As in HS33, the Case prefix
        ' replaces it whenever IDrtx matches.
        y = Str(Val(y) * 100 + 600) + "Hz"


cat36f:
        ' The layout is the same as HS33 with different prefixes. Value 12 with the first Case
        ' sends "EX03031512;" and then "EX030315;".
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030315" & z
            Case "FTDX10", "FT710"
                y = "EX030314" & z
            Case "FTX1"
                y = "EX030414" & z
            Case "FT991", "FT991A"
                y = "EX131" & z

        End Select
        SerialPort1.Write(y + ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
            SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If

        Application.DoEvents()


    End Sub
    'HS39 = BREAK IN DELAY
    Public Sub HScrollBar39_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar39.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS39)")
            Exit Sub
        End If


        Dim b As String
        Dim y As String
        Dim z As String

        z = HScrollBar39.Value
        y = z

        If Len(z) = 1 Then
            z = "0" & z
        End If

        If y = "0" Then y = "OFF" : GoTo cat39f
        ' The offset here is 1400, so value 3 gives " 1700Hz".
        y = Str(Val(y) * 100 + 1400) + "Hz"

cat39f:
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030318" & z
            Case "FTDX10", "FT710"
                y = "EX030317" & z
            Case "FTX1"
                y = "EX030417" & z
            Case "FT991", "FT991A"
                y = "EX134" & z

        End Select
        SerialPort1.Write(y + ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
            SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If

        Application.DoEvents()

    End Sub
    'HS31 = HOUNG PROCESSING LEVEL COMP
    Public Sub HScrollBar31_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar31.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS31)")
            Exit Sub
        End If

        Dim b As String
        Dim y As String = ""
        Dim z As String = ""
        ' This is a signed field, and the comparisons below convert z back to a number. For -9 to
        ' 10 it becomes a sign plus two digits: 3 gives "+03", -4 gives "-04" and 10 gives "+10".
        ' -10 is already three characters and stays "-10".
        z = HScrollBar31.Value
        If z >= 0 And z < 10 Then
            z = "+0" & Mid(z, 1, 1)
        End If
        If z < 0 And z > -10 Then
            ' Mid splits "-4" into its sign and its digit so a zero can go between them.
            z = Mid(z, 1, 1) & "0" & Mid(z, 2, 1)
        End If
        ' 10 fails the < 10 test above, so it gets its plus sign here.
        If z = "10" Then z = "+10"
cat31f:
        ' With value -4 and the first Case, y is "EX030310-04", and the second write sends
        ' "EX030310;".
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030310" & z
            Case "FTDX10", "FT710"
                y = "EX030309" & z
            Case "FTX1"
                y = "EX030409" & z
            Case "FT991", "FT991A"
                y = "EX126" & z
        End Select
        SerialPort1.Write(y + ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
            SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If

        Application.DoEvents()
    End Sub
    'HS32 = HOUNG PROCESSING LEVEL CUT
    Public Sub HScrollBar32_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar32.Scroll
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS32)")
            Exit Sub
        End If

        Dim b As String
        Dim y As String = ""
        Dim z As String = ""
        z = HScrollBar32.Value
        ' This is an unsigned field, and a one-digit value gets a leading zero (7 gives "07").
        ' Longer values pass through unchanged.
        If Len(z) < 2 Then z = "0" & z
cat32f:
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030311" & z
            Case "FTDX10", "FT710"
                y = "EX030310" & z
            Case "FTX1"
                y = "EX030410" & z
            Case "FT991", "FT991A"
                y = "EX127" & z
        End Select

        SerialPort1.Write(y + ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
            SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If

        Application.DoEvents()

    End Sub
    'HS34 = 3RD PBT MODE
    Public Sub HScrollBar34_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar34.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS34)")
            Exit Sub
        End If

        Dim b As String
        Dim y As String = ""
        Dim z As String = ""
        z = HScrollBar34.Value
        ' The signed formatting is the same as HS31, and 0 gives "+00".
        If z >= 0 And z < 10 Then
            z = "+0" & Mid(z, 1, 1)
        End If
        If z < 0 And z > -10 Then
            z = Mid(z, 1, 1) & "0" & Mid(z, 2, 1)
        End If
        ' 10 misses the < 10 test, so it is given its sign here.
        If z = "10" Then z = "+10"

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030313" & z
            Case "FTDX10", "FT710"
                y = "EX030312" & z
            Case "FTX1"
                y = "EX030412" & z
            Case "FT991", "FT991A"
                y = "EX129" & z

        End Select
        SerialPort1.Write(y + ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
            SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If

        Application.DoEvents()
    End Sub
    'HS35 = 3RD PBT WIDTH
    Public Sub HScrollBar35_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar35.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS35)")
            Exit Sub
        End If

        Dim b As String
        Dim y As String = ""
        Dim z As String = ""
        z = HScrollBar35.Value
        ' The two-digit padding is the same as HS32.
        If Len(z) < 2 Then z = "0" & z

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                y = "EX030314" & z
            Case "FTDX10", "FT710"
                y = "EX030313" & z
            Case "FTX1"
                y = "EX030413" & z
            Case "FT991", "FT991A"
                y = "EX130" & z
        End Select
        ' When IDrtx matches no Case, y stays empty, so both writes send only ";".
        SerialPort1.Write(y + ";")
        Thread.Sleep(100)
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write(Mid(y, 1, 5) + ";")
        Else
            SerialPort1.Write(Mid(y, 1, 8) + ";")
        End If

        Application.DoEvents()

    End Sub

End Class
