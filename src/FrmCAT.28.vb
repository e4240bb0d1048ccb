' Handles clicks and changes on the CAT form for three jobs: macro titles, radio commands over the
' serial port, and a WiFi antenna switch. Macro-title labels read and write their titles in
' Macro.ini under AppPath2. Command labels and the Timer7 queue write to SerialPort1, and only
' when the port is open and Button13 does not read "OFF". The WiFi path starts from the checkbox,
' the band combos and changes to the frequency labels. All of these call AutoAntennaWiFi, which
' maps the transmit frequency to a socket number and requests a URL. NumeroAntennaWifiUguale holds
' the last socket sent, so a repeated request is skipped.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports System.Security.Cryptography
Imports System.Security.Policy
Imports System.Net
Imports System.Drawing.Printing
Imports System.Timers
Imports System.Net.Http
Imports System.Net.Http.Headers
Partial Public Class FrmCAT

    ''' <summary>
    ''' Label258 edits the MACRO7 title: TITLE7 in the MACRO section. On Error Resume Next lets any
    ''' failure fall through to the next statement. FrmMacro is closed first so it does not keep
    ''' showing the old title. A stored title that is blank or only spaces is replaced by the
    ''' placeholder before it fills the InputBox.
    ''' </summary>
    Private Sub Label258_Click(sender As Object, e As EventArgs) Handles Label258.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim Stato As String
        Stato = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE7", "", 0)
        If Trim(Stato) = "" Then
            Stato = "CLICK FOR MACRO TITLE"
        End If
        Dim risposta As String = InputBox("Please enter MACRO7 title:", "TITLE MACRO7", Stato)
        ' InputBox returns an empty string when the user cancels, so cancelling also stores the
        ' placeholder rather than an empty key.
        If Trim(risposta) = "" Then
            risposta = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE7", Trim(risposta), 0)
        Label258.Text = Trim(risposta)


    End Sub
    ''' <summary>
    ''' Same as Label258_Click, but for TITLE8 and Label259.
    ''' </summary>
    Private Sub Label259_Click(sender As Object, e As EventArgs) Handles Label259.Click


        On Error Resume Next
        FrmMacro.Close()
        Dim Stato As String
        Stato = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE8", "", 0)
        If Trim(Stato) = "" Then
            Stato = "CLICK FOR MACRO TITLE"
        End If
        Dim risposta As String = InputBox("Please enter MACRO8 title:", "TITLE MACRO8", Stato)
        If Trim(risposta) = "" Then
            risposta = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE8", Trim(risposta), 0)
        Label259.Text = Trim(risposta)

    End Sub
    ''' <summary>
    ''' Same as Label258_Click, but for TITLE9 and Label260.
    ''' </summary>
    Private Sub Label260_Click(sender As Object, e As EventArgs) Handles Label260.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim Stato As String
        Stato = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE9", "", 0)
        If Trim(Stato) = "" Then
            Stato = "CLICK FOR MACRO TITLE"
        End If
        Dim risposta As String = InputBox("Please enter MACRO9 title:", "TITLE MACRO9", Stato)
        If Trim(risposta) = "" Then
            risposta = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE9", Trim(risposta), 0)
        Label260.Text = Trim(risposta)

    End Sub
    ''' <summary>
    ''' Same as Label258_Click, but for TITLE10 and Label261.
    ''' </summary>
    Private Sub Label261_Click(sender As Object, e As EventArgs) Handles Label261.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim Stato As String
        Stato = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE10", "", 0)
        If Trim(Stato) = "" Then
            Stato = "CLICK FOR MACRO TITLE"
        End If
        Dim risposta As String = InputBox("Please enter MACRO10 title:", "TITLE MACRO10", Stato)
        If Trim(risposta) = "" Then
            risposta = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE10", Trim(risposta), 0)
        Label261.Text = Trim(risposta)

    End Sub
    ''' <summary>
    ''' Same pattern for TITLE11 and Label262. This handler also copies the raw stored value into
    ''' TextBox2.
    ''' </summary>
    Private Sub Label262_Click(sender As Object, e As EventArgs) Handles Label262.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim Stato As String
        Stato = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE11", "", 0)
        ' TextBox2 gets the value as read, before the blank-to-placeholder substitution, so it
        ' stays empty when no title is stored.
        TextBox2.Text = Stato
        If Trim(Stato) = "" Then
            Stato = "CLICK FOR MACRO TITLE"
        End If
        Dim risposta As String = InputBox("Please enter MACRO11 title:", "TITLE MACRO11", Stato)
        If Trim(risposta) = "" Then
            risposta = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE11", Trim(risposta), 0)
        Label262.Text = Trim(risposta)
    End Sub
    ''' <summary>
    ''' Same pattern for TITLE12 and Label263, including the raw copy into TextBox2.
    ''' </summary>
    Private Sub Label263_Click(sender As Object, e As EventArgs) Handles Label263.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim Stato As String
        Stato = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE12", "", 0)
        TextBox2.Text = Stato
        If Trim(Stato) = "" Then
            Stato = "CLICK FOR MACRO TITLE"
        End If
        Dim risposta As String = InputBox("Please enter MACRO12 title:", "TITLE MACRO12", Stato)
        If Trim(risposta) = "" Then
            risposta = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE12", Trim(risposta), 0)
        Label263.Text = Trim(risposta)

    End Sub
    ''' <summary>
    ''' Label265 to Label269 each send one fixed "KY" string plus the ";" terminator through
    ''' SafeWrite. Each does nothing when the port is closed or Button13 shows "OFF".
    ''' </summary>
    Private Sub Label265_Click(sender As Object, e As EventArgs) Handles Label265.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        SafeWrite("KY6" & ";")

    End Sub
    Private Sub Label266_Click(sender As Object, e As EventArgs) Handles Label266.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        SafeWrite("KY7" & ";")

    End Sub
    Private Sub Label267_Click(sender As Object, e As EventArgs) Handles Label267.Click


        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        SafeWrite("KY8" & ";")

    End Sub
    Private Sub Label268_Click(sender As Object, e As EventArgs) Handles Label268.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        SafeWrite("KY9" & ";")

    End Sub
    Private Sub Label269_Click(sender As Object, e As EventArgs) Handles Label269.Click


        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        SafeWrite("KYA" & ";")
    End Sub
    ''' <summary>
    ''' Toggles the FrmVolume window: shows it when hidden and closes it when visible.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        If Not FrmVolume.Visible Then
            FrmVolume.Show()
        Else
            FrmVolume.Close()
        End If
    End Sub
    ''' <summary>
    ''' One shared handler for four labels; a click resets whichever label was clicked to "00".
    ''' </summary>
    Private Sub Label_Click(sender As Object, e As EventArgs) Handles Label248.Click, Label271.Click, Label282.Click, Label222.Click
        Dim clickedLabel As Label = DirectCast(sender, Label)
        clickedLabel.Text = "00"
    End Sub
    ''' <summary>
    ''' Sends the current queued command again on every tick until receivedResponse becomes True.
    ''' </summary>
    Private Sub Timer7_Tick(sender As System.Object, e As System.EventArgs) Handles Timer7.Tick
        If Not receivedResponse Then
            SendCommand()
        End If
    End Sub
    ''' <summary>
    ''' Sends currentCommands(currentCommandIndex) with the ";" terminator and clears
    ''' receivedResponse to wait for the reply. This method never advances the index. When the array
    ''' is Nothing or the index has passed its end, the queue is finished: Timer7 stops and Timer1
    ''' takes over.
    ''' </summary>
    Private Sub SendCommand()
        If currentCommands IsNot Nothing AndAlso currentCommandIndex < currentCommands.Length Then
            receivedResponse = False
            SerialPort1.WriteLine($"{currentCommands(currentCommandIndex)};")
        Else
            Timer7.Stop()
            Timer1.Start()
        End If
    End Sub
    ''' <summary>
    ''' Brings Panel1 to the front before toggling it, so it is on top of other controls when it
    ''' appears.
    ''' </summary>
    Private Sub Button197_206_Click(sender As Object, e As EventArgs) Handles Button197.Click, Button206.Click
        Panel1.BringToFront()
        Panel1.Visible = Not Panel1.Visible
    End Sub
    ''' <summary>
    ''' Shared by the eight WiFi antenna buttons. It highlights the clicked button and shows the URL
    ''' that would select its socket. The port check comes first, so with no open CAT port only the
    ''' hint message appears.
    ''' </summary>
    Private Sub Button198_205_Click(sender As Object, e As EventArgs) Handles Button198.Click, Button199.Click, Button200.Click, Button201.Click, Button202.Click, Button203.Click, Button204.Click, Button205.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("FOR AUTO WiFi <ANTENNA SWITCH> OPEN CAT RADIO COM (Ref:BtWiFiAnt1-8)")

        Else


            Dim clickedButton As Button = DirectCast(sender, Button)

            ' Exactly one button stays highlighted: the previous one returns to the light cyan and
            ' the new one turns pink. previouslyClickedButton keeps that choice between clicks.
            If previouslyClickedButton IsNot Nothing Then
                previouslyClickedButton.BackColor = Color.FromArgb(192, 255, 255)
            End If

            clickedButton.BackColor = Color.FromArgb(255, 192, 192)

            previouslyClickedButton = clickedButton

            ' The button's Tag picks its text box by name: Tag 3 looks up TXTantWifi3.
            ' Controls.Find with True also searches nested containers such as panels.
            Dim buttonTag As Integer = CInt(clickedButton.Tag)
            ' Cerca la TextBox associata al Tag del pulsante
            Dim textBoxName As String = "TXTantWifi" & CStr(buttonTag)
            Dim associatedTextBox As TextBox = CType(Me.Controls.Find(textBoxName, True).FirstOrDefault(), TextBox)

            If associatedTextBox IsNot Nothing Then

                Dim msg As String = ""

                msg = "http://"

                msg = $"{msg}{Trim(TextBox14.Text)}:{Trim(TextBox15.Text)}"

                msg = $"{msg}/{associatedTextBox.Text}"

                MsgBox(msg)

            Else
                MsgBox("Text ANT WIFI <" & textBoxName & "> ERROR.")
            End If

        End If

    End Sub
    ''' <summary>
    ''' Reacts when automatic WiFi antenna switching is turned on or off. It cannot stay checked
    ''' while the CAT port is closed or Button13 is "OFF".
    ''' </summary>
    Private Sub ChkAntWiFi_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAntWiFi.CheckedChanged
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            ChkAntWiFi.Checked = False
        Else
            ' With both WiFi and main auto-antenna unchecked, every detection label is reset to
            ' its idle text.
            If ChkAntWiFi.Checked = 0 AndAlso ChkAntMain.Checked = 0 Then
                LblDetectFreq.Text = "FREQUENCY"
                LblDetectBand.Text = "OFF"
                LblDetectAnt.Text = "OFF"
                LblDetectAntSub.Text = "OFF"
                LblDetectAntWifi.Text = "OFF"
                Label283.Text = "WIFI ANTENNA: OFF"
                Label284.Text = "Freq. WiFi ANT1-8"
            Else
                If ChkAntWiFi.Checked = True Then

                    ' Zeroing the last-sent marker makes AutoAntennaWiFi send its request even
                    ' when the socket has not changed.
                    NumeroAntennaWifiUguale = 0
                    AutoAntennaWiFi()

                Else
                    LblDetectAntWifi.Text = "OFF"
                End If


                If ChkAntMain.Checked = True Then


                    ' The same reset for the main antenna, so AutoAntenna re-evaluates from
                    ' scratch.
                    NumeroAntennaUguale = 0
                    AutoAntenna()

                Else
                    LblDetectAnt.Text = "OFF"
                    LblDetectAntSub.Text = "OFF"
                End If

            End If


            ' RichiestaComandi runs after both antenna paths, whether or not either box is
            ' checked.
            RichiestaComandi()

        End If

    End Sub

    ''' <summary>
    ''' Works out which WiFi socket the current transmit frequency needs and sends the request only
    ''' when it differs from the last one. It then updates the labels and tooltip. It exits early if
    ''' WifiON is 0, the checkbox is off, or the CAT port is unavailable.
    ''' </summary>
    Private Sub AutoAntennaWiFi()

        On Error Resume Next
        If WifiON = 0 Or ChkAntWiFi.Checked = 0 Then Exit Sub

        Dim FreqTX As String = ""


        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        If ChkAntWiFi.Checked = True Then

            ' The VFO buttons pick the frequency. Main and Main+Sub use FrequenzaTXAwifi and Sub
            ' uses FrequenzaTXBwifi. TX picks between them by MAINSUBWiFi: 0 means A, 1 means B.
            If BtMain.Checked = True Then
                ' The frequency string is split into groups of three. For example, "014074000"
                ' displays as "014.074.000".
                LblDetectFreq.Text = Mid(FrequenzaTXAwifi, 1, 3) & "." & Mid(FrequenzaTXAwifi, 4, 3) & "." & Mid(FrequenzaTXAwifi, 7, 3)
                FreqTX = FrequenzaTXAwifi
            Else

                If BtSub.Checked = True Then
                    LblDetectFreq.Text = Mid(FrequenzaTXBwifi, 1, 3) & "." & Mid(FrequenzaTXBwifi, 4, 3) & "." & Mid(FrequenzaTXBwifi, 7, 3)
                    FreqTX = FrequenzaTXBwifi
                Else

                    If BtMainSub.Checked = True Then

                        LblDetectFreq.Text = Mid(FrequenzaTXAwifi, 1, 3) & "." & Mid(FrequenzaTXAwifi, 4, 3) & "." & Mid(FrequenzaTXAwifi, 7, 3)
                        FreqTX = FrequenzaTXAwifi
                    Else

                        ' If no VFO button is checked, or TX is checked with a MAINSUBWiFi value
                        ' other than 0 or 1, FreqTX stays empty. Val then gives 0, which falls to
                        ' the Case Else branch.
                        If BtTX.Checked = True Then
                            If MAINSUBWiFi = 0 Then
                                LblDetectFreq.Text = Mid(FrequenzaTXAwifi, 1, 3) & "." & Mid(FrequenzaTXAwifi, 4, 3) & "." & Mid(FrequenzaTXAwifi, 7, 3)
                                FreqTX = FrequenzaTXAwifi
                            End If
                            If MAINSUBWiFi = 1 Then
                                LblDetectFreq.Text = Mid(FrequenzaTXBwifi, 1, 3) & "." & Mid(FrequenzaTXBwifi, 4, 3) & "." & Mid(FrequenzaTXBwifi, 7, 3)
                                FreqTX = FrequenzaTXBwifi
                            End If
                        End If
                    End If

                End If

            End If

        Else
            Exit Sub
        End If

        Dim ipAddress As String = If(TextBox14.Text.StartsWith("http"), TextBox14.Text, "http://" & TextBox14.Text)
        Dim port As String = TextBox15.Text
        Dim power As String = "On" ' Oppure "Off" a seconda del tuo programma
        Dim comboBoxText As String = ""

        If ChkAntWiFi.Checked = True Then
            Label284.Text = "Freq: " & FreqTX
        End If

        ' Val reads the digit string as Hz. For example, "014074000" gives 14074000, which falls
        ' in the 20m range. Each band writes LblDetectBand only when main auto-antenna is off, and
        ' reads its own combo. Anything outside the listed ranges uses CmbWiFiANT0 and shows
        ' "BCL".
        Select Case Val(FreqTX)
            Case 1800000 To 2000000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "160m"
                ' A combo reading "OFF" yields an empty socket. Otherwise the sixth character is
                ' read as a digit and reduced by one, so a sixth character of "3" selects socket
                ' 2.
                comboBoxText = If(CmbWiFiANT160.Text = "OFF", "", (CInt(Mid(CmbWiFiANT160.Text, 6, 1)) - 1).ToString())
            Case 3500000 To 4000000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "80m"
                comboBoxText = If(CmbWiFiANT80.Text = "OFF", "", (CInt(Mid(CmbWiFiANT80.Text, 6, 1)) - 1).ToString())
            Case 5000000 To 5990000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "60m"
                comboBoxText = If(CmbWiFiANT60.Text = "OFF", "", (CInt(Mid(CmbWiFiANT60.Text, 6, 1)) - 1).ToString())
            Case 7000000 To 7500000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "40m"
                comboBoxText = If(CmbWiFiANT40.Text = "OFF", "", (CInt(Mid(CmbWiFiANT40.Text, 6, 1)) - 1).ToString())
            Case 10100000 To 10150000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "30m"
                comboBoxText = If(CmbWiFiANT30.Text = "OFF", "", (CInt(Mid(CmbWiFiANT30.Text, 6, 1)) - 1).ToString())
            Case 14000000 To 14400000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "20m"
                comboBoxText = If(CmbWiFiANT20.Text = "OFF", "", (CInt(Mid(CmbWiFiANT20.Text, 6, 1)) - 1).ToString())
            Case 18000000 To 18200000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "17m"
                comboBoxText = If(CmbWiFiANT17.Text = "OFF", "", (CInt(Mid(CmbWiFiANT17.Text, 6, 1)) - 1).ToString())
            Case 21000000 To 21500000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "15m"
                comboBoxText = If(CmbWiFiANT15.Text = "OFF", "", (CInt(Mid(CmbWiFiANT15.Text, 6, 1)) - 1).ToString())
            Case 24800000 To 25000000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "12m"
                comboBoxText = If(CmbWiFiANT12.Text = "OFF", "", (CInt(Mid(CmbWiFiANT12.Text, 6, 1)) - 1).ToString())
            Case 26000000 To 30000000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "10m"
                comboBoxText = If(CmbWiFiANT10.Text = "OFF", "", (CInt(Mid(CmbWiFiANT10.Text, 6, 1)) - 1).ToString())
            Case 50000000 To 54000000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "6m"
                comboBoxText = If(CmbWiFiANT6.Text = "OFF", "", (CInt(Mid(CmbWiFiANT6.Text, 6, 1)) - 1).ToString())
            Case 70000000 To 74000000
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "4m"
                comboBoxText = If(CmbWiFiANT4.Text = "OFF", "", (CInt(Mid(CmbWiFiANT4.Text, 6, 1)) - 1).ToString())
            Case Else
                If ChkAntMain.Checked = False Then LblDetectBand.Text = "BCL"
                comboBoxText = If(CmbWiFiANT0.Text = "OFF", "", (CInt(Mid(CmbWiFiANT0.Text, 6, 1)) - 1).ToString())
        End Select

        ' An empty socket becomes socket 7 with power "Off". The integer 7 is stored as the string
        ' "7", so the URL ends in socket7Off.
        If comboBoxText Is Nothing Or comboBoxText = "" Then
            comboBoxText = 7
            power = "Off"
        End If

        ' Costruisci e invia l'URL solo se l'antenna è diversa da quella attuale
        Dim url As String = $"{ipAddress}:{port}/socket{comboBoxText}{power}"

        ' NumeroAntennaWifiUguale holds the socket plus one. For example, socket 2 is stored as 3,
        ' and a second call for socket 2 sends nothing.
        If (CDbl(comboBoxText) + 1) <> NumeroAntennaWifiUguale Then
            InviaRichiestaHttp(url)
        End If

        ' Aggiorna le label e la variabile AntennaWifiAttesa
        If power <> "Off" Then
            AntennaWifiAttesa = CInt(comboBoxText) + 1
            LblDetectAntWifi.Text = $"WIFI ANT: {AntennaWifiAttesa} ?"
            Label283.Text = $"WIFI ANTENNA: {AntennaWifiAttesa} ?"
            NumeroAntennaWifiUguale = AntennaWifiAttesa
        Else
            AntennaWifiAttesa = 0
            LblDetectAntWifi.Text = "WIFI ANT OFF ?"
            Label283.Text = "WIFI ANTENNA: OFF ?"
            NumeroAntennaWifiUguale = CInt(comboBoxText) + 1
        End If

        ' The tooltip always shows the last computed URL, even when no request was sent because
        ' the socket was unchanged.
        toolTip1.SetToolTip(LblDetectAntWifi, "LINK url WiFi: " & url)


    End Sub
    ''' <summary>
    ''' Formats a digit string as three dot-separated groups of three; "014074000" becomes
    ''' "014.074.000".
    ''' </summary>
    Private Function FormatFreq(freq As String) As String
        Return $"{Mid(freq, 1, 3)}.{Mid(freq, 4, 3)}.{Mid(freq, 7, 3)}"
    End Function
    ''' <summary>
    ''' Runs VerificaWiFiOra on every tick of TimerWifiCheck.
    ''' </summary>
    Private Sub TimerWifiCheck_Tick(sender As Object, e As EventArgs) Handles TimerWifiCheck.Tick

        VerificaWiFiOra()

    End Sub
    ''' <summary>
    ''' Changing any band's antenna choice reapplies the mapping straight away, but only while WiFi
    ''' auto-antenna is checked and WifiON is 1.
    ''' </summary>
    Private Sub CmbWiFiANT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbWiFiANT160.SelectedIndexChanged, CmbWiFiANT80.SelectedIndexChanged, CmbWiFiANT60.SelectedIndexChanged, CmbWiFiANT40.SelectedIndexChanged, CmbWiFiANT30.SelectedIndexChanged, CmbWiFiANT20.SelectedIndexChanged, CmbWiFiANT17.SelectedIndexChanged, CmbWiFiANT15.SelectedIndexChanged, CmbWiFiANT12.SelectedIndexChanged, CmbWiFiANT10.SelectedIndexChanged, CmbWiFiANT6.SelectedIndexChanged, CmbWiFiANT4.SelectedIndexChanged
        On Error Resume Next

        If ChkAntWiFi.Checked = False Then Exit Sub

        If ChkAntWiFi.Checked = True AndAlso WifiON = 1 Then
            AutoAntennaWiFi()
        End If

    End Sub
    ''' <summary>
    ''' Runs whenever LblQrgA or LblQrgB text changes. PosizionaBottoniFreq is skipped while
    ''' isUpdating is True. The WiFi antenna is recomputed only when the text really differs from
    ''' the last value seen for that label.
    ''' </summary>
    Private Sub LblQrg_TextChanged(sender As Object, e As EventArgs) Handles LblQrgA.TextChanged, LblQrgB.TextChanged
        ' Verifica se il testo è stato cambiato da un altro metodo
        If isUpdating = False Then
            PosizionaBottoniFreq()
        End If

        Dim isA = sender Is LblQrgA
        Dim currentLabel = DirectCast(sender, Label)
        ' Each label has its own stored previous text, so a change on A is never compared with B's
        ' value.
        Dim previousText = If(isA, previousTextA, previousTextB)

        If currentLabel.Text <> previousText Then

            If ChkAntWiFi.Checked = True AndAlso WifiON = 1 Then
                AutoAntennaWiFi()
            End If

        End If

        ' The previous text is updated after the comparison, so the next event compares against
        ' this value.
        If isA Then
            previousTextA = currentLabel.Text
        Else
            previousTextB = currentLabel.Text
        End If

    End Sub
    ''' <summary>
    ''' Exports the menu list in RichTextBox1 to a new Excel workbook or to the clipboard. It is
    ''' refused while Button3 is disabled, which the message ties to the full menu list not yet
    ''' being loaded.
    ''' </summary>
    Private Sub BtExport_Click(sender As Object, e As EventArgs) Handles BtExport.Click
        If Button3.Enabled = False Then
            MessageBox.Show("WAIT FULL MENU LIST")
            Exit Sub
        End If


        ' Chiedi all'utente se vuole esportare in Excel o copiare negli appunti
        Dim result As DialogResult = MessageBox.Show("Would you like to EXPORT in EXCEL? Click 'Yes' for Excel, 'No' to copy to Clipboard, or 'Cancel' to do nothing.", "Export Options",
                                                 MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If result = DialogResult.Cancel Then
            Exit Sub
        End If

        If result = DialogResult.Yes Then
            ' Esportazione in Excel
            Try
                ' Each line of RichTextBox1 becomes one worksheet row. A line with exactly one
                ' "=>" is split into name, " VALUE: " and value columns. A line with no "=>" goes
                ' whole into column A.
                Dim excelApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()
                Dim workbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add
                Dim worksheet As Microsoft.Office.Interop.Excel.Worksheet = workbook.Sheets(1)
                Dim lineNumber As Integer = 1
                For Each line As String In RichTextBox1.Lines
                    If line.Contains("=>") Then
                        Dim parts() As String = line.Split(New String() {"=>"}, StringSplitOptions.None)
                        ' A line with more than one "=>" gives more than two parts and writes no
                        ' cells. lineNumber still advances, so that row stays blank.
                        If parts.Length = 2 Then
                            worksheet.Cells(lineNumber, 1).Value2 = parts(0).Trim()
                            worksheet.Cells(lineNumber, 2).Value2 = " VALUE: "
                            worksheet.Cells(lineNumber, 3).Value2 = parts(1).Trim()
                        End If
                    Else
                        worksheet.Cells(lineNumber, 1).Value2 = line
                    End If
                    lineNumber += 1
                Next
                ' Excel is made visible only after all rows are written; the user then owns the
                ' workbook and it is not saved here.
                excelApp.Visible = True
            Catch ex As Exception
                ' Gestione degli errori
                MessageBox.Show("An error occurred while trying to export to your Excel: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf result = DialogResult.No Then
            ' Copia negli appunti
            Try
                Dim clipboardText As New StringBuilder()
                For Each line As String In RichTextBox1.Lines
                    ' The clipboard text uses the same split as the Excel path, but a line with
                    ' more than one "=>" is copied unchanged instead of being dropped.
                    If line.Contains("=>") Then
                        Dim parts() As String = line.Split(New String() {"=>"}, StringSplitOptions.None)
                        If parts.Length = 2 Then
                            clipboardText.AppendLine($"{parts(0).Trim()}   VALUE:   {parts(1).Trim()}")
                        Else
                            clipboardText.AppendLine(line)
                        End If
                    Else
                        clipboardText.AppendLine(line)
                    End If
                Next
                Clipboard.SetText(clipboardText.ToString())
                MessageBox.Show("The data has been copied to the clipboard.", "Export Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("An error occurred while trying to copy to the clipboard: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
End Class
