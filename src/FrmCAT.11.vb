' Handles clicks on the radio-control buttons and turns each into a CAT command string sent
' through SafeWrite. The command depends on the current caption of a button or mode label and on
' the model held in IDrtx. Nearly every handler first checks that SerialPort1 is open and that
' Button13 does not read "OFF". RxTx keys transmit either with CAT commands or by raising RTS or
' DTR on SerialPort4. EnCript, DeCript and EncryptDecrypt build and read the registration code
' kept in ccct.ap under AppPath2. DeCript sets Trial, which decides whether keyer memories F2 to
' F5 may run.
Imports FTdx101CATsplitter.FrmCAT
Imports System.IO.Ports
Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports NAudio
Imports NAudio.Wave
Imports NAudio.Lame
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button

    ''' <summary>
    ''' Held as a String but compared numerically with 0 by the keyer routines, where 0 selects the
    ''' main receiver's mode label.
    ''' </summary>
    Public MAINSUB As String




    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        On Error Resume Next
        ATTsub()
    End Sub

    Public Sub ATTsub()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:ATTsub)")
            Exit Sub
        End If
        ' These models take no attenuator command from this button, and the method returns without
        ' any message.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        ' The caption is not changed here, so each click sends the command for whichever caption
        ' is showing. The listed captions send RA11, RA12, RA13 and then RA10, and an unlisted
        ' caption sends nothing.
        Select Case Button34.Text
            Case "ATT B"
                SafeWrite("RA11;")
            Case "-6db B"
                SafeWrite("RA12;")
            Case "-12db B"
                SafeWrite("RA13;")
            Case "-18db B"
                SafeWrite("RA10;")
        End Select

    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        IPOsub()
    End Sub

    Public Sub IPOsub()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:IPOsub)")
            Exit Sub
        End If
        ' Same model exclusion as ATTsub, so the preamp button does nothing on these radios.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        Select Case Button71.Text
            Case "IPO B"
                SafeWrite("PA11;")
            Case "AMP1 B"
                SafeWrite("PA12;")
            Case "AMP2 B"
                SafeWrite("PA10;")
        End Select

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        On Error Resume Next
        ' CheckedChanged fires when the button is checked and again when it is unchecked, so both
        ' events set the step to "1000".
        MouseScroll = "1000"
    End Sub

    Private Sub Registrazione()
        On Error Resume Next
        ' Puts the padded machine code that EnCript built into the registration form.
        ' Always-on-top is then cleared so this form cannot cover the registration form.
        FrmRegister.TxtCode.Text = MemoKey1
        ChkOnTop.Checked = False
        TopMost = False
        FrmRegister.Show()
        FrmRegister.BringToFront()
    End Sub

    Private Sub Button72_Click(sender As Object, e As EventArgs) Handles Button72.Click
        On Error Resume Next
        RxTx()
    End Sub

    Private Sub RxTx()
        If Not SerialPort1.IsOpen OrElse Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RxTx)")
            Exit Sub
        End If

        ' The caption shows the current state, so txOn means the radio is transmitting now and the
        ' click must switch it off.
        Dim txOn As Boolean = (Button72.Text = "TX" Or Button72.Text = "SWR" Or Button72.Text = "SWR!")

        ' In CAT mode the radio is toggled with MX or TX commands. Switching off clears both
        ' StatoMX and StatoTX, but switching on sets only the flag for the command used.
        ' AggiornaStatoPTT then refreshes the display from those flags.
        If CmbPortPTT.Text = "CAT>MX1" Then
            If txOn Then
                SafeWrite("MX0")
                StatoMX = 0
                StatoTX = 0
            Else
                SafeWrite("MX1")
                StatoMX = 1
            End If
            AggiornaStatoPTT()
            Exit Sub
        End If

        If CmbPortPTT.Text = "CAT>TX1" Then
            If txOn Then
                SafeWrite("TX0")
                StatoTX = 0
                StatoMX = 0
            Else
                SafeWrite("TX1")
                StatoTX = 1
            End If
            AggiornaStatoPTT()
            Exit Sub
        End If

        Try
            Dim portName As String = CmbPortPTT.Text.Trim()
            ' Any selection that is neither a CAT entry nor a COM port name ends here without a
            ' message. Outside Windows the port names are device paths (/dev/ttyUSB0), as listed.
            If Not portName.StartsWith("COM", StringComparison.OrdinalIgnoreCase) AndAlso
                Array.IndexOf(SerialPort.GetPortNames(), portName) < 0 Then Exit Sub

            If Not RadioButtonRtsPTT.Checked AndAlso Not RadioButtonDtrPTT.Checked Then
                MsgBox("Please select the signal in use: RTS or DTR.", MsgBoxStyle.Exclamation, "PTT Configuration")
                Exit Sub
            End If

            ' A port left open under another name is closed so the selected port can be opened
            ' with the settings below.
            If SerialPort4.IsOpen AndAlso Not SerialPort4.PortName.Equals(portName, StringComparison.OrdinalIgnoreCase) Then
                SerialPort4.Close()
            End If

            ' Both lines are held low before and after Open, so opening the port never keys the
            ' radio by itself.
            If Not SerialPort4.IsOpen Then
                With SerialPort4
                    .PortName = portName
                    .BaudRate = 9600
                    .Handshake = Handshake.None
                    .DtrEnable = False
                    .RtsEnable = False
                    .Open()
                    .DtrEnable = False
                    .RtsEnable = False
                End With
            End If

            ' Only the chosen line carries PTT and the other is forced low. For example, caption
            ' "TX" with RTS selected gives txOn True, so RtsEnable becomes False and transmit
            ' drops. This path does not touch StatoTX, StatoMX or AggiornaStatoPTT.
            If RadioButtonRtsPTT.Checked Then
                SerialPort4.DtrEnable = False
                SerialPort4.RtsEnable = Not txOn
            ElseIf RadioButtonDtrPTT.Checked Then
                SerialPort4.RtsEnable = False
                SerialPort4.DtrEnable = Not txOn
            End If

        Catch ex As Exception
            ' Only errors from this port path reach the message, because this method has no On
            ' Error statement.
            MsgBox("PTT COM ERROR: " & ex.Message, MsgBoxStyle.Critical, "PTT ERROR")
        End Try
    End Sub


    Private Sub Label42_Click(sender As Object, e As EventArgs) Handles Label42.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl42)")
            Exit Sub
        End If
        ' The caption cycles A, B, AB and back to A, and other code reads it as the scroll target.
        ' No command is sent, yet the CAT port must still be open, and an unlisted caption stays
        ' as it is.
        Select Case Label42.Text
            Case "VFO A scroll"
                Label42.Text = "VFO B scroll"
            Case "VFO B scroll"
                Label42.Text = "VFO AB scroll"
            Case "VFO AB scroll"
                Label42.Text = "VFO A scroll"
        End Select

    End Sub

    Private Sub Button135_Click(sender As Object, e As EventArgs) Handles Button135.Click
        KeyerF1()
    End Sub

    Private Sub KeyerF1()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF1)")
            Exit Sub
        End If
        ' The mode label picks the command: in CW-L or CW-U the memory is sent with KY6, otherwise
        ' voice memory 1 is played with PB01. Radios whose IDrtx starts with "FT991", FT991A
        ' included, always use the main mode label.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SafeWrite("KY6;")
                Case Else
                    SafeWrite("PB01;")
            End Select
        Else
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                Select Case LblModeSub.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY6;")
                    Case Else
                        SafeWrite("PB01;")
                End Select
            Else
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY6;")
                    Case Else
                        SafeWrite("PB01;")
                End Select
            End If
        End If
    End Sub

    Private Sub Button140_Click(sender As Object, e As EventArgs) Handles Button140.Click
        KeyerC()
    End Sub

    Private Sub KeyerC()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyC)")
            Exit Sub
        End If
        ' PB00 is sent for the clear button, and repeat is switched off with it.
        SafeWrite("PB00;")
        ChkRPT.Checked = False
    End Sub


    Private Sub Button136_Click(sender As Object, e As EventArgs) Handles Button136.Click
        ' Memories F2 to F5 are refused while Trial is "0", the value DeCript sets when no
        ' registration is found. F1 and clear have no such check.
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If
        KeyerF2()
    End Sub

    Private Sub KeyerF2()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF2)")
            Exit Sub
        End If
        ' Same selection as KeyerF1, sending KY7 in CW or PB02 otherwise.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SafeWrite("KY7;")
                Case Else
                    SafeWrite("PB02;")
            End Select
        Else
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                Select Case LblModeSub.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY7;")
                    Case Else
                        SafeWrite("PB02;")
                End Select
            Else
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY7;")
                    Case Else
                        SafeWrite("PB02;")
                End Select
            End If
        End If
    End Sub

    Private Sub Button137_Click(sender As Object, e As EventArgs) Handles Button137.Click
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If
        KeyerF3()
    End Sub

    Private Sub KeyerF3()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF3)")
            Exit Sub
        End If
        ' Same selection as KeyerF1, sending KY8 in CW or PB03 otherwise.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SafeWrite("KY8;")
                Case Else
                    SafeWrite("PB03;")
            End Select
        Else
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                Select Case LblModeSub.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY8;")
                    Case Else
                        SafeWrite("PB03;")
                End Select
            Else
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY8;")
                    Case Else
                        SafeWrite("PB03;")
                End Select
            End If
        End If
    End Sub

    Private Sub Button138_Click(sender As Object, e As EventArgs) Handles Button138.Click
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If
        KeyerF4()
    End Sub

    Private Sub KeyerF4()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF4)")
            Exit Sub
        End If
        ' Same selection as KeyerF1, sending KY9 in CW or PB04 otherwise.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SafeWrite("KY9;")
                Case Else
                    SafeWrite("PB04;")
            End Select
        Else
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                Select Case LblModeSub.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY9;")
                    Case Else
                        SafeWrite("PB04;")
                End Select
            Else
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KY9;")
                    Case Else
                        SafeWrite("PB04;")
                End Select
            End If
        End If
    End Sub

    Private Sub Button139_Click(sender As Object, e As EventArgs) Handles Button139.Click
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If
        KeyerF5()
    End Sub

    Private Sub KeyerF5()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyF5)")
            Exit Sub
        End If
        ' Same selection as KeyerF1, sending KYA in CW or PB05 otherwise.
        If MAINSUB = 0 Then
            Select Case LblModeMain.Text
                Case "CW-L", "CW-U"
                    SafeWrite("KYA;")
                Case Else
                    SafeWrite("PB05;")
            End Select
        Else
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                Select Case LblModeSub.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KYA;")
                    Case Else
                        SafeWrite("PB05;")
                End Select
            Else
                Select Case LblModeMain.Text
                    Case "CW-L", "CW-U"
                        SafeWrite("KYA;")
                    Case Else
                        SafeWrite("PB05;")
                End Select
            End If
        End If
    End Sub

    Private Sub EnCript()
        On Error GoTo 1
        Dim PC As String = "."
        ' WMI is queried on the local machine, which "." names.
        Dim objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & PC & "\root\cimv2")
        Dim colItems = objWMIService.ExecQuery("Select * from Win32_Processor")
        Dim uidSB As String = ""
        For Each objItem In colItems
            ' Each ID is appended after ", ", and the first two characters are cut afterwards. For
            ' example, processors "X" and "Y" give ", X, Y", which becomes "X, Y".
            uidSB = uidSB & ", " & objItem.ProcessorId
        Next
        If uidSB.Length > 0 Then uidSB = uidSB.Substring(2)
        Dim uid1SB As String = ""
        Dim colItems1 = objWMIService.InstancesOf("Win32_BaseBoard")
        For Each objItem In colItems1
            uid1SB &= ", " & objItem.SerialNumber
        Next
        If uid1SB.Length > 0 Then uid1SB = uid1SB.Substring(2)
        Dim KEYCODEA, KEYCODEB, KEYCODEC As String
        KEYCODEA = ""
        KEYCODEB = ""
        KEYCODEC = ""
        KEYCODEB = uidSB
        KEYCODEC = uid1SB
        ' The machine code is the processor IDs followed by the baseboard serials. If both are
        ' empty, the user is shown a message and the form is closed.
        If Len(KEYCODEB) > 0 Or Len(KEYCODEC) > 0 Then
            KEYCODEA = KEYCODEB & KEYCODEC
        Else
            MsgBox("PC SERIAL PROBLEM:" & Chr(13) & Chr(10) & "Please contact support with this print screen!" & Chr(13) & Chr(10) & "PROBLEM KEY: " & StrReverse(KEYCODEB & KEYCODEC), MsgBoxStyle.Critical)
            Me.Close()
        End If
        ' MemoKey keeps the plain code. What is stored is the reversed code with 7 random digits
        ' in front and 5 after, so for example "AB12" becomes "3918402" & "21BA" & "55017". The
        ' stored text differs on each run.
        MemoKey = KEYCODEA
        KEYCODEA = StrReverse(KEYCODEA)
        Dim Randomizer As New Random()
        For i = 1 To 7
            KEYCODEA = Randomizer.Next(10) & KEYCODEA
        Next
        For i = 1 To 5
            KEYCODEA = KEYCODEA & Randomizer.Next(10).ToString()
        Next
        MemoKey1 = KEYCODEA
        IniWrite(AppPath2 & "\ccct.ap", "Ser", "1", KEYCODEA, False)
        Exit Sub
1:
        ' Any error in the WMI queries or the ini write lands here.
        MsgBox("PROBLEM WITH YOUR PERSONAL CODE KEY 1!", MsgBoxStyle.Information)
    End Sub


    Private Sub DeCript()
        On Error GoTo ErrHandler
        Dim B, C As String
        B = ""
        C = ""
        B = IniRead(AppPath2 & "\ccct.ap", "Ser", "2", "", False)
        NomeKey = IniRead(AppPath2 & "\ccct.ap", "Ser", "3", "", False)
        ' If either entry is missing, NomeKey becomes "DEMO" and control falls through into
        ' ErrHandler, which shows the trial message and sets Trial to 0.
        If Trim(B) = "" Or Trim(NomeKey) = "" Then
            NomeKey = "DEMO"
        Else
            ' Six leading and four trailing characters are dropped before decoding. For example,
            ' 30 characters become 24 and then 20.
            B = Mid(B, 7)
            B = Mid(B, 1, Len(B) - 4)
            MemoKey2 = B
            MemoKey3 = EncryptDecrypt(B, TxtKey, False)
            ' After decoding, 7 leading and 5 trailing characters are removed and the rest is
            ' reversed. This undoes the padding and reversal of EnCript, so MemoKey3 has the same
            ' form as MemoKey. An entry too short to trim raises an error that ends in ErrHandler.
            MemoKey3 = Mid(MemoKey3, 8)
            MemoKey3 = Mid(MemoKey3, 1, Len(MemoKey3) - 5)
            MemoKey3 = StrReverse(MemoKey3)
            Exit Sub
        End If
ErrHandler:
        MsgBox("PLEASE REGISTER FOR SUPPORT!" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "STARTUP SERIAL Not FOUND - LIMITED TRIAL DEMO", MsgBoxStyle.Information)
        Trial = 0
    End Sub

    ''' <summary>
    ''' Each character code is shifted by one digit of key, and the key's digits are used in turn.
    ''' Encryption adds the digit and decryption subtracts it. For example, "AB" with key "12"
    ''' encrypts to "BD". Empty text or a non-numeric key shows a message and returns an empty
    ''' string.
    ''' </summary>
    Public Function EncryptDecrypt(ByVal text1 As String, ByVal key As String, ByVal isEncrypt As Boolean) As String
        On Error GoTo ErrHandler
        Dim chartmp As String
        Dim int_keyval As Byte
        Dim textLength As Integer
        Dim str As String = ""
        Dim int_keysvalpos As Integer = -1
        Dim enText As String
        If text1 <> "" And IsNumeric(key) Then
            textLength = text1.Length
            For i As Integer = 0 To textLength - 1
                chartmp = text1.Substring(i, 1)
                ' The position starts at -1, so the first character uses key digit 0 and the
                ' position wraps to 0 after the last digit.
                If int_keysvalpos < key.Length - 1 Then
                    int_keysvalpos += 1
                Else
                    int_keysvalpos = 0
                End If
                int_keyval = Val(key.Substring(int_keysvalpos, 1))
                If isEncrypt = True Then
                    enText = CStr(Chr(Asc(chartmp) + int_keyval))
                Else
                    enText = CStr(Chr(Asc(chartmp) - int_keyval))
                End If
                str &= enText
            Next
        Else
            MsgBox("Enter text Or key!")
        End If
        ' The normal path returns here. ErrHandler is reached only on an error, such as a shifted
        ' code that Chr rejects, and then the function returns Nothing after the message.
        Return (str)
ErrHandler:
        MsgBox("ERROR: CHARACTER Not ALLOWED", MsgBoxStyle.Exclamation)
    End Function

    Private Sub RegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegisterToolStripMenuItem.Click
        On Error Resume Next
        Registrazione()
    End Sub

    Private Sub BtWidth_Click(sender As Object, e As EventArgs) Handles BtWidthA.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTwdA)")
            Exit Sub
        End If
        ' The FT991 family takes a shorter width parameter, so it gets "SH000;" and every other
        ' model gets "SH0000;".
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite("SH000;")
        Else
            SafeWrite("SH0000;")
        End If
    End Sub

End Class
