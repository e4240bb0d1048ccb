' Checks an online version file against the installed version and reports the result, and drives a
' WiFi antenna switch over HTTP. InviaRichiestaHttp sends a command and, on success, bumps a
' two-digit counter, waits, then calls VerificaWiFiOra. VerificaWiFiOra uses LeggiAntennaWiFiReale
' to ask the switch which antenna is active and compares the reply with AntennaWifiAttesa. On a
' mismatch it re-sends through AutoAntennaWiFi, at most three times in a row. MenuVersione set to
' 1 makes the update check report up-to-date and error results; otherwise those outcomes stay
' silent.
Imports System.Net.Http
Imports System.Text.RegularExpressions

Partial Public Class FrmCAT
    Inherits Form

    Friend WithEvents BtOpenKeyerFolder As Button

    ''' <summary>
    ''' Pairs a screen rectangle with the message text tied to it.
    ''' </summary>
    Private Class ClickInfo
        Public Area As Rectangle
        Public Msg As String
        Public Sub New(rect As Rectangle, txt As String)
            Area = rect
            Msg = txt
        End Sub
    End Class

    ''' <summary>
    ''' Downloads the version text inside Task.Run so the form stays responsive, and keeps Label288
    ''' visible while the check runs.
    ''' </summary>
    Private Async Sub VerificaAggiornamenti()
        'check aggiornamenti server
        Dim url As String = "http://downloads.example/ftdx101cat/ver.htm"

        Label288.Visible = True 'aggiornamenti
        Try
            Dim updatestring As String = Await Task.Run(Function()
                                                            Dim webClient As New System.Net.WebClient
                                                            Return webClient.DownloadString(url)
                                                        End Function)

            ' The reply must start with V, in either case, and its next four characters are
            ' compared with characters 2 to 5 of Versione. For example, "V1.25" against a Versione
            ' of "v1.20" compares Val 1.25 with 1.2, so the update message is shown.
            If UCase(Mid(updatestring, 1, 1)) = "V" Then
                updatestring = Mid(updatestring, 2, 4)
                If Val(updatestring) > Val(Mid(Versione, 2, 4)) Then
                    MsgBox("CAT & SPLITTER update..." & vbCrLf & vbCrLf &
                       "The new version" & " [v" & Trim(updatestring) & "]" & " is now available!" & vbCrLf & vbCrLf &
                       "Your installed version [" & Mid(Versione, 1, 5) & "]...", MsgBoxStyle.Exclamation, "FTDX101 CAT & SPLITTER WEBSERVER ONLINE")
                    Process.Start("http://downloads.example/ftdx101cat")
                Else
                    ' The up-to-date message appears only while MenuVersione is 1, and the value
                    ' then moves to 2, so later checks that find no update show nothing.
                    If MenuVersione = 1 Then
                        MenuVersione = 2
                        MsgBox(IDrtx & " CAT & SPLITTER:" & vbCrLf & vbCrLf & "Your current version is up-to-date." & vbCrLf & vbCrLf & "Online version [v" & updatestring & "]",
                               MsgBoxStyle.Information, "FTDX101 CAT & SPLITTER [" & Mid(Versione, 1, 5) & "]")
                    End If
                End If
            Else
                If MenuVersione = 1 Then
                    MsgBox("Error Connecting to Internet Server!", MsgBoxStyle.Information, "FTDX101 CAT & SPLITTER WEBSERVER OFFLINE")
                End If
            End If
        Catch ex As Exception
            If MenuVersione = 1 Then
                MsgBox("Error Connecting to Internet WebServer:" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Information, "FTDX101 CAT & SPLITTER WEBSERVER OFFLINE")
            End If
        End Try
        ' Reached after success or a caught error, because the Catch block never rethrows.
        Label288.Visible = False
    End Sub

    ''' <summary>
    ''' Async Sub, so callers cannot await it. Every failure ends in a message box that shows the
    ''' URL.
    ''' </summary>
    Private Async Sub InviaRichiestaHttp(url As String)
        Try
            Using client As New HttpClient()
                Dim response As HttpResponseMessage = Await client.GetAsync(url)

                If response.IsSuccessStatusCode Then
                    ' Cyclic counter shown as two digits: "00" up to "99", then back to
                    ' "00". For example, "05" becomes "06" and "99" becomes
                    ' "00". A non-numeric label text throws, and the Catch reports it as an HTTP
                    ' error.
                    Label282.Text = If(Integer.Parse(Label282.Text) + 1 = 100, "00", String.Format("{0:00}", (Integer.Parse(Label282.Text) + 1) Mod 100))
                    ' The switch is read back only after a successful send, and only after this
                    ' half-second pause.
                    Await Task.Delay(500)
                    VerificaWiFiOra()
                Else
                    MessageBox.Show($"Error: WiFi antenna failed to send command. Status code: {response.StatusCode}" & vbCrLf & vbCrLf & url)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show($"Http WiFi request Error: {ex.Message}" & vbCrLf & vbCrLf & url)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 to 8 for a selected antenna and 0 for off. It returns -1 for a failed status, any
    ''' exception, an out-of-range number or unrecognised text.
    ''' </summary>
    Private Async Function LeggiAntennaWiFiReale() As Task(Of Integer)

        ' indirizzo base dalla textbox; aggiungi http:// se manca; preserva eventuale /porta
        Dim baseUrl As String = If(TextBox14.Text.StartsWith("http"), TextBox14.Text, "http://" & TextBox14.Text)
        ' esempio: se in TextBox15 metti la porta "80", costruiamo http://host:80/xml
        ' qui assumo che TextBox15 contenga solo il numero porta
        ' requestUrl => base + ":" + porta + "/xml"
        Dim requestUrl As String = String.Format("{0}:{1}/xml", baseUrl, TextBox15.Text.Trim())

        Try
            Using req As New HttpRequestMessage(HttpMethod.Put, requestUrl)
                Using resp As HttpResponseMessage = Await WifiHttp.SendAsync(req)
                    If Not resp.IsSuccessStatusCode Then Return -1

                    Dim body As String = Await resp.Content.ReadAsStringAsync()
                    ' body è tipo: <...><response>1</response> oppure <...><response>Off</response> ...
                    ' estraiamo contenuto di <response>
                    Dim m As Match = Regex.Match(body, "<response>(.*?)</response>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    ' If no <response> element is found, the whole trimmed body is parsed instead.
                    Dim content As String = If(m.Success, m.Groups(1).Value.Trim(), body.Trim())

                    ' tooltip con ultima risposta
                    toolTip1.SetToolTip(Label283, "Switch reply: [" & content & "]")

                    ' parse: se numero o stringa 'off': gestiamo come nel CAT
                    Dim mnum As Match = Regex.Match(content, "\d+")
                    ' Only the first run of digits counts. "Ant 3" gives 3, "12" gives -1, and the
                    ' OFF test is reached only when the text has no digits.
                    If mnum.Success Then
                        Dim n As Integer = CInt(mnum.Value)
                        If n >= 1 AndAlso n <= 8 Then
                            Return n
                        End If
                        ' risposta numerica fuori range: ritorniamo -1
                        Return -1
                    Else
                        ' non numerico: se contiene "OFF" -> 0 else -1
                        If content.ToUpper().Contains("OFF") Then
                            Return 0
                        Else
                            ' non riconosciuto -> -1
                            Return -1
                        End If
                    End If
                End Using
            End Using
        Catch
            ' qualsiasi errore di rete -> -1
            Return -1
        End Try
    End Function

    Private Async Sub VerificaWiFiOra()
        ' The await inside lets another call start. This flag blocks overlapping reads and is
        ' cleared in Finally, even if the read throws.
        If wifiCheckBusy Then Exit Sub

        ' Checks only when the WiFi antenna option is ticked, the serial port is open, Button13 is
        ' not "OFF" and an expected antenna (0 or more) is set.
        If ChkAntWiFi.Checked AndAlso WifiON AndAlso SerialPort1.IsOpen AndAlso Button13.Text <> "OFF" AndAlso AntennaWifiAttesa >= 0 Then
            wifiCheckBusy = True
            Try
                ' Saves the label's normal colour on the first run, so a later match can restore
                ' it after orange or red.
                If wifiLblColorOk.IsEmpty Then wifiLblColorOk = Label283.ForeColor
                Dim Antwifi As Integer = Await LeggiAntennaWiFiReale()
                AntennaWifiReale = Antwifi
                If Antwifi < 0 Then
                    Label283.ForeColor = Color.Orange
                    Label283.Text = "WIFI ANTENNA: ?? (no reply)"
                ElseIf Antwifi = AntennaWifiAttesa Then
                    wifiMismatchCount = 0
                    Label283.ForeColor = wifiLblColorOk
                    If Antwifi = 0 Then
                        Label283.Text = "WIFI ANTENNA: OFF"
                        LblDetectAntWifi.Text = "WIFI ANT OFF"
                    Else
                        Label283.Text = $"WIFI ANTENNA: {Antwifi}"
                        LblDetectAntWifi.Text = $"WIFI ANT: {Antwifi}"
                    End If
                Else
                    Label283.ForeColor = Color.Red
                    Label283.Text = $"WIFI ANT: switch={Antwifi} expected={AntennaWifiAttesa}"
                    ' Each mismatch zeroes NumeroAntennaWifiUguale and re-runs AutoAntennaWiFi.
                    ' Only a match resets the count, so after three retries only the red label is
                    ' shown.
                    If wifiMismatchCount < 3 Then
                        wifiMismatchCount += 1
                        NumeroAntennaWifiUguale = 0
                        AutoAntennaWiFi()
                    End If
                End If
            Finally
                wifiCheckBusy = False
            End Try
        End If
    End Sub

End Class
