' Event handlers for a radio-control form that turn clicks and scroll-bar moves into
' semicolon-terminated CAT command strings written to SerialPort1, and optionally drive PTT
' through the RTS/DTR lines of SerialPort4. Almost every sender first checks that SerialPort1 is
' open and that Button13 does not read "OFF", and otherwise shows a message box carrying a "Ref:"
' tag that identifies the caller. The command chosen depends on shared form state: IDrtx (the
' radio model string), MAINSUB, the mode labels and the sending button's own caption. A
' registration section builds a machine code from processor and baseboard identifiers (EnCript)
' and stores it in ccct.ap. DeCript reads keys 2 and 3 back from that file, undoes the digit shift
' with EncryptDecrypt, and falls back to DEMO with Trial set to 0 when they are missing.
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MouseScroll is held as a string; RadioButton3 and RadioButton4 set "100" and "1000".
    ''' CheckedChanged also fires when a button is unchecked, so this assignment runs on both
    ''' transitions.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        'mouse scroll dw
        On Error Resume Next
        MouseScroll = "10"
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        'mouse scroll dw
        On Error Resume Next
        MouseScroll = "100"
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        'attenuator rx
        On Error Resume Next
        ' ATTsub has its own error handler, so a failed write stops there rather than in this
        ' handler.
        ATTsub()
    End Sub

    ''' <summary>
    ''' Writes an RA command chosen from Button34's current caption and does not change the caption
    ''' itself. The code sent is not the caption's own level: "ATT B" sends RA11, "-6db B" sends
    ''' RA12, "-12db B" sends RA13 and "-18db B" sends RA10. Any other caption sends nothing.
    ''' </summary>
    Sub ATTsub()
        'attenuator rx
        On Error Resume Next

        ' Or evaluates both operands, so Button13.Text is read even when the port is closed;
        ' either condition blocks the write.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:ATTsub)")
        Else
            ' For these models the routine returns silently, with no message and no command.
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If
            Select Case Button34.Text
                Case "ATT B"
                    SerialPort1.Write("RA11" & ";")
                Case "-6db B"
                    SerialPort1.Write("RA12" & ";")
                Case "-12db B"
                    SerialPort1.Write("RA13" & ";")
                Case "-18db B"
                    SerialPort1.Write("RA10" & ";")
            End Select

        End If

    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        'IPO
        IPOsub()

    End Sub

    ''' <summary>
    ''' Same guards and model exclusions as ATTsub, but writes PA commands from Button71's caption:
    ''' "IPO B" sends PA11, "AMP1 B" sends PA12 and "AMP2 B" sends PA10. An unknown caption sends
    ''' nothing.
    ''' </summary>
    Sub IPOsub()
        'IPO
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:IPOsub)")
        Else
            If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
                Exit Sub
            End If
            Select Case Button71.Text
                Case "IPO B"
                    SerialPort1.Write("PA11" & ";")
                Case "AMP1 B"
                    SerialPort1.Write("PA12" & ";")
                Case "AMP2 B"
                    SerialPort1.Write("PA10" & ";")
            End Select

        End If

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        'mouse scroll dw
        On Error Resume Next
        MouseScroll = "1000"
    End Sub

#Region "REGISTER"


    ''' <summary>
    ''' Puts the machine code that EnCript stored in MemoKey1 into the registration form. Both the
    ''' check box and TopMost are cleared so that this form no longer stays above FrmRegister when
    ''' it is shown.
    ''' </summary>
    Private Sub Registrazione()
        'registration
        On Error Resume Next

        FrmRegister.TxtCode.Text = MemoKey1
        ChkOnTop.Checked = False
        Me.TopMost = False
        FrmRegister.Show()
        FrmRegister.BringToFront()

    End Sub

    Private Sub Button72_Click(sender As Object, e As EventArgs) Handles Button72.Click
        'PTT ON/OFF
        On Error Resume Next

        ' RxTx has no handler of its own, so an error raised inside it, such as a failed Write,
        ' resumes here and is silently ignored.
        RxTx()
    End Sub

    ''' <summary>
    ''' Unlike the other senders, the guard uses OrElse, so Button13 is only read when the port is
    ''' open. bTxOn is true when Button72 reads "TX", "SWR" or "SWR!".
    ''' </summary>
    Private Sub RxTx()
        If Not SerialPort1.IsOpen OrElse Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RxTx)")
        Else
            Dim bTxOn As Boolean = (Button72.Text = "TX" Or Button72.Text = "SWR" Or Button72.Text = "SWR!")
            ' MX0/1 command does not seem to control the radio PTT well (and RTS is required for other flow controls)
            If CmbPortPTT.Text = "CAT" Then
                ' In CAT mode, bTxOn true writes MX0 and false writes MX1.
                If bTxOn Then
                    SerialPort1.Write("MX0" & ";")
                Else
                    SerialPort1.Write("MX1" & ";")
                End If
            Else
                ' Open special port for PTT
                Try
                    ' SerialPort4 is opened on first use and left open, so later calls only toggle
                    ' its lines.
                    If Not SerialPort4.IsOpen Then
                        SerialPort4.Open()
                    End If
                Catch ex As Exception
                    MsgBox("ERROR opening PTT RX/TX COM port: " & CmbPortPTT.Text)
                    Exit Sub ' Allow user to select a different port and try again
                End Try
                ' Actually control the PTT
                ' Some SignaLink require Active high
                If RadioButtonRtsPTT.Checked Then
                    ' The line level is the inverse of bTxOn. If both RTS and DTR are checked,
                    ' both lines are driven; if neither is checked, nothing changes on the port.
                    SerialPort4.RtsEnable = Not bTxOn
                End If
                If RadioButtonDtrPTT.Checked Then
                    SerialPort4.DtrEnable = Not bTxOn
                End If
            End If
        End If
    End Sub


#End Region



    ''' <summary>
    ''' Cycles the caption A → B → AB → A. No command is sent, but the port check still applies, and
    ''' a caption outside these three is left unchanged.
    ''' </summary>
    Private Sub Label42_Click(sender As Object, e As EventArgs) Handles Label42.Click
        'FT991 TRACK SCROLL
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl42)")
        Else
            Select Case Label42.Text
                Case "VFO A scroll"
                    Label42.Text = "VFO B scroll"
                Case "VFO B scroll"
                    Label42.Text = "VFO AB scroll"
                Case "VFO AB scroll"
                    Label42.Text = "VFO A scroll"
            End Select
        End If


    End Sub

#Region "F1cw-F5cw"

    ''' <summary>
    ''' Unlike F2–F5, F1 is not gated by the Trial check.
    ''' </summary>
    Private Sub Button135_Click(sender As Object, e As EventArgs) Handles Button135.Click
        KeyerF1()

    End Sub

    ''' <summary>
    ''' Picks the mode label to test. With MAINSUB = 0 it uses the main mode; otherwise it uses the
    ''' sub mode, except for models whose IDrtx starts with "FT991" (both FT991 and FT991A), which
    ''' always use the main mode. CW-L and CW-U send KY6; any other mode sends PB01.
    ''' </summary>
    Private Sub KeyerF1()
        'keyer F1
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF1)")
        Else
            If MAINSUB = 0 Then
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SerialPort1.Write("KY6" & ";")
                    Case Else
                        SerialPort1.Write("PB01" & ";")
                End Select
            Else
                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    Select Case LblModeSub.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY6" & ";")
                        Case Else
                            SerialPort1.Write("PB01" & ";")
                    End Select
                Else
                    Select Case LblModeMain.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY6" & ";")
                        Case Else
                            SerialPort1.Write("PB01" & ";")
                    End Select
                End If
            End If
        End If

    End Sub

    Private Sub Button140_Click(sender As Object, e As EventArgs) Handles Button140.Click
        KeyerC()
    End Sub

    ''' <summary>
    ''' Sends PB00 and also unchecks ChkRPT, which raises that box's CheckedChanged if it was
    ''' checked.
    ''' </summary>
    Private Sub KeyerC()
        'keyer C
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyC)")
        Else
            SerialPort1.Write("PB00" & ";")
            ChkRPT.Checked = False
        End If
    End Sub


    Private Sub Button136_Click(sender As Object, e As EventArgs) Handles Button136.Click
        ' F2–F5 show "TRIAL" instead of sending anything when Trial equals "0", which DeCript sets
        ' when no startup serial is found.
        If Trial = "0" Then
            MsgBox("TRIAL")
        Else
            KeyerF2()
        End If
    End Sub

    ''' <summary>
    ''' Same selection as KeyerF1; only the codes differ: KY7 or PB02.
    ''' </summary>
    Private Sub KeyerF2()
        'keyer F2
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF2)")
        Else
            If MAINSUB = 0 Then
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SerialPort1.Write("KY7" & ";")
                    Case Else
                        SerialPort1.Write("PB02" & ";")
                End Select
            Else
                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    Select Case LblModeSub.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY7" & ";")
                        Case Else
                            SerialPort1.Write("PB02" & ";")
                    End Select
                Else
                    Select Case LblModeMain.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY7" & ";")
                        Case Else
                            SerialPort1.Write("PB02" & ";")
                    End Select
                End If
            End If
        End If

    End Sub

    Private Sub Button137_Click(sender As Object, e As EventArgs) Handles Button137.Click
        If Trial = "0" Then
            MsgBox("TRIAL")
        Else
            KeyerF3()
        End If
    End Sub

    ''' <summary>
    ''' Same selection as KeyerF1, with KY8 or PB03.
    ''' </summary>
    Private Sub KeyerF3()
        'keyer F3
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF3)")
        Else
            If MAINSUB = 0 Then
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SerialPort1.Write("KY8" & ";")
                    Case Else
                        SerialPort1.Write("PB03" & ";")
                End Select
            Else
                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    Select Case LblModeSub.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY8" & ";")
                        Case Else
                            SerialPort1.Write("PB03" & ";")
                    End Select
                Else
                    Select Case LblModeMain.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY8" & ";")
                        Case Else
                            SerialPort1.Write("PB03" & ";")
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub Button138_Click(sender As Object, e As EventArgs) Handles Button138.Click
        If Trial = "0" Then
            MsgBox("TRIAL")
        Else
            KeyerF4()
        End If
    End Sub

    ''' <summary>
    ''' Same selection as KeyerF1, with KY9 or PB04.
    ''' </summary>
    Private Sub KeyerF4()
        'keyer F4
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF4)")
        Else
            If MAINSUB = 0 Then
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SerialPort1.Write("KY9" & ";")
                    Case Else
                        SerialPort1.Write("PB04" & ";")
                End Select
            Else
                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    Select Case LblModeSub.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY9" & ";")
                        Case Else
                            SerialPort1.Write("PB04" & ";")
                    End Select
                Else
                    Select Case LblModeMain.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KY9" & ";")
                        Case Else
                            SerialPort1.Write("PB04" & ";")
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub Button139_Click(sender As Object, e As EventArgs) Handles Button139.Click
        If Trial = "0" Then
            MsgBox("TRIAL")
        Else
            KeyerF5()
        End If
    End Sub

    ''' <summary>
    ''' Same selection as KeyerF1, with KYA or PB05.
    ''' </summary>
    Private Sub KeyerF5()
        'keyer F5
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF5)")
        Else
            If MAINSUB = 0 Then
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SerialPort1.Write("KYA" & ";")
                    Case Else
                        SerialPort1.Write("PB05" & ";")
                End Select
            Else
                If Mid(IDrtx, 1, 5) <> "FT991" Then
                    Select Case LblModeSub.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KYA" & ";")
                        Case Else
                            SerialPort1.Write("PB05" & ";")
                    End Select
                Else
                    Select Case LblModeMain.Text
                        Case "CW-L", "CW-U"
                            SerialPort1.Write("KYA" & ";")
                        Case Else
                            SerialPort1.Write("PB05" & ";")
                    End Select
                End If
            End If
        End If
    End Sub
#End Region


#Region "SERIALS"


    ''' <summary>
    ''' Any runtime error jumps to bye, which shows a message and leaves MemoKey1 and the file
    ''' unchanged. The WMI namespace is opened late-bound on the local machine ".".
    ''' </summary>
    Private Sub EnCript()
        'encryption
        On Error GoTo bye
        Dim compName As String = "."
        Dim managementScope As Object
        managementScope = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & compName & "\root\cimv2")
        Dim processors = managementScope.ExecQuery("Select * from Win32_Processor")
        Dim cpuid As String = ""
        ' Each ProcessorId is prefixed with ", ", and Substring(2) then removes the leading
        ' separator. Two processors "X" and "Y" give "X, Y".
        For Each d As Object In processors
            cpuid = cpuid & ", " & d.ProcessorId
        Next
        If cpuid.Length > 0 Then cpuid = cpuid.Substring(2)

        Dim baseboardNum As String = ""
        Dim a1 As String = ""
        Dim a2 As String = ""
        Dim a3 As String = ""

        Dim DiskDrive = managementScope.InstancesOf("Win32_BaseBoard")
        For Each Disk As Object In DiskDrive
            baseboardNum &= ", " & Disk.SerialNumber
        Next
        If baseboardNum.Length > 0 Then baseboardNum = baseboardNum.Substring(2)

        a2 = cpuid
        a3 = baseboardNum
        ' The two lists are joined with no separator, so cpuid "X" and baseboard "Z" give "XZ".
        If Len(a2) > 0 Or Len(a3) > 0 Then
            a1 = a2 & a3
        Else
            MsgBox("PC SERIAL PROBLEM:" & vbCrLf &
            "Please contact support with this print screen!" & vbCrLf &
            "PROBLEM KEY: " & StrReverse(a2 & a3), MsgBoxStyle.Critical)
            Me.Close()
        End If

        ' MemoKey keeps the unreversed code; MemoKey1 gets the reversed code padded with random
        ' digits.
        MemoKey = a1
        a1 = StrReverse(a1)

        Dim rnd = New Random()
        ' Each pass prepends a digit, giving 7 random leading digits, and the next loop appends 5
        ' trailing ones. For example, "XZ" becomes "ZX", then something like "4810273ZX59016".
        ' DeCript's Mid(…, 8) and Len − 5 trims remove exactly these paddings.
        For i = 1 To 7
            a1 = rnd.Next(10) & a1
        Next

        For i = 1 To 5
            a1 &= rnd.Next(10).ToString()
        Next

        MemoKey1 = a1
        ' Key 1 of section Ser in ccct.ap under AppPath2 holds the padded code; DeCript reads keys
        ' 2 and 3 of the same section.
        IniWrite(AppPath2 & "\ccct.ap", "Ser", "1", a1, False)


        Exit Sub
bye:
        MsgBox("PROBLEM WITH YOUR PERSONAL CODE KEY 1!", MsgBoxStyle.Information)
    End Sub

#End Region


#Region "DECRYPT"


    ''' <summary>
    ''' When key 2 or key 3 is blank, NomeKey becomes "DEMO" and control falls through into bye, so
    ''' the demo message is shown and Trial is set to 0. Errors take the same path: for example, a
    ''' key-2 value shorter than 10 characters gives Mid a negative length.
    ''' </summary>
    Private Sub DeCript()
        'decryption
        Dim controllo As String = ""
        Dim startUpSerial As String = ""

        On Error GoTo bye

        controllo = IniRead(AppPath2 & "\ccct.ap", "Ser", "2", "", False)
        NomeKey = IniRead(AppPath2 & "\ccct.ap", "Ser", "3", "", False)

        If Trim(controllo) = "" Or Trim(NomeKey) = "" Then
            NomeKey = "DEMO"
        Else
            'decoding key 2
            controllo = Mid(controllo, 7)
            ' Removes the first 6 and last 4 characters. A 20-character value leaves characters
            ' 7–16, which are 10 characters.
            controllo = Mid(controllo, 1, Len(controllo) - 4)
            MemoKey2 = controllo
            ' The same value decoded with TxtKey loses 7 leading and 5 trailing characters, and
            ' StrReverse undoes the reversal that EnCript applies to the machine code.
            MemoKey3 = EncryptDecrypt(controllo, TxtKey, False)
            MemoKey3 = Mid(MemoKey3, 8)
            MemoKey3 = Mid(MemoKey3, 1, Len(MemoKey3) - 5)
            MemoKey3 = StrReverse(MemoKey3)

            ' A successful decode must exit here; otherwise it would fall into the demo branch.
            Exit Sub
        End If
bye:
        MsgBox("PLEASE REGISTER FOR SUPPORT!" & vbCrLf & vbCrLf & "STARTUP SERIAL Not FOUND - LIMITED TRIAL DEMO", MsgBoxStyle.Information)
        Trial = 0
    End Sub


    ''' <summary>
    ''' Shifts each character code by one digit of key, cycling through the key. keypos starts at
    ''' −1, so the first character uses key(0). With key "12", encrypting "AB" gives "BD", and
    ''' decrypting "BD" gives "AB". Blank text or a non-numeric key shows a message and returns "".
    ''' </summary>
    Public Function EncryptDecrypt(ByVal text1 As String, ByVal key As String, ByVal isEncrypt As Boolean) As String
        'encryption and decryption
        On Error GoTo bye

        Dim str As String = ""
        Dim temp1 As String
        Dim temp2 As Byte
        Dim temp3 As String
        Dim keypos As Integer = -1
        Dim tempnum As Integer

        'encrypt it
        If text1 <> "" And IsNumeric(key) Then
            tempnum = text1.Length
            For i As Integer = 0 To tempnum - 1
                temp1 = text1.Substring(i, 1)
                If keypos < key.Length - 1 Then
                    keypos += 1
                Else
                    keypos = 0
                End If
                ' Val of a non-digit key character, such as "." in a key that IsNumeric accepts
                ' like "1.5", gives a shift of 0.
                temp2 = Val(key.Substring(keypos, 1))
                If isEncrypt Then
                    temp3 = Chr(Asc(temp1) + temp2)
                Else
                    temp3 = Chr(Asc(temp1) - temp2)
                End If
                str &= temp3
            Next
        Else
            MsgBox("Enter text Or key!")
        End If
        Return str


bye:
        ' An error from Asc or Chr lands here. No Return follows, so the function returns Nothing
        ' rather than a partial string.
        MsgBox("ERROR: CHARACTER Not ALLOWED", MsgBoxStyle.Exclamation)
    End Function

#End Region


    Private Sub RegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegisterToolStripMenuItem.Click
        'registration form
        On Error Resume Next

        Registrazione()
    End Sub

    ''' <summary>
    ''' Both branches send a zero width value; models whose IDrtx starts with "FT991" get one fewer
    ''' leading digit ("SH000;") than others ("SH0000;").
    ''' </summary>
    Private Sub BtWidth_Click(sender As Object, e As EventArgs) Handles BtWidthA.Click
        'sh mode 0000
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTwdA)")
        Else
            If Mid(IDrtx, 1, 5) = "FT991" Then
                SerialPort1.Write("SH" & "000" & ";")
            Else
                SerialPort1.Write("SH0" & "000" & ";")
            End If
        End If
    End Sub

    Private Sub HScrollBar17_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar17.Scroll
        'sh mode 0
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SH17)")
        Else
            ' The value is padded to two digits: 5 becomes "05", giving "SH005;" for FT991 models
            ' and "SH0005;" for others. Values of 10 or more are sent as they are.
            Dim FF As String = HScrollBar17.Value
            If Len(FF) = 1 Then FF = "0" & FF
            If Mid(IDrtx, 1, 5) = "FT991" Then
                FF = "SH0" & FF
            Else
                FF = "SH00" & FF
            End If
            ' Scroll fires for every scroll action, including EndScroll, so a single drag can
            ' write several commands, some repeating the same value.
            SerialPort1.Write(FF & ";")
        End If

    End Sub

End Class
