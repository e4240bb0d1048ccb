Imports System.Text

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ' SYNC&SAFE COMs

    Private COMPort1 As String                                                 ':Radio COM port number

    Public FrequenzaTXA2 As String                                             ':Frequency A for the external SPE
    Public FrequenzaTXB2 As String                                             ':Frequency B for the external SPE

    Public CATSPE As String                                                    ':Frequency A or B for the external SPE
    Public CATSPE2 As String                                                   ':Frequency A or B for the external SPE 2

    ''' <summary>
    ''' This blocks the calling thread. The wait loops pair it with DoEvents so the UI still
    ''' updates.
    ''' </summary>

    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    'CONTROL PTT
    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub ControlloPTT()
        Try

            ' PortName can only be set while the port is closed. On an already open port, this
            ' line throws and control goes to the message below.
            SerialPort4.PortName = CmbPortPTT.Text
            ' DTR and RTS are forced low before and after Open, so opening the port does not key
            ' the transmitter through either line.
            SerialPort4.DtrEnable = False
            SerialPort4.RtsEnable = False
            If SerialPort4.IsOpen = False Then
                SerialPort4.Open()
                SerialPort4.DtrEnable = False
                SerialPort4.RtsEnable = False
            End If
            RadioButtonRtsPTT.Visible = True
            RadioButtonDtrPTT.Visible = True
        Catch ex As Exception
            MsgBox("ERROR opening PTT COM port <CONTROLLOPTT>:  " & CmbPortPTT.Text, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ' SYNC&SAFE COMs

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("FTDX101 CAT & SPLITTER - © Example Author author@mail.example" & vbNewLine & vbNewLine &
               Versione & vbNewLine & vbNewLine & "<REGISTERED: " & NomeKey & ">" & vbNewLine & vbNewLine & "[http://www.software.example]", MsgBoxStyle.Information)
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' While Spegnere is 1, incoming bytes are left unread and no commands reach the parser.
        If Spegnere = 1 Then Exit Sub
        Dim receivedDataString As String = ""
        Try
            Dim commandsToProcess As New List(Of String)()

            ' This is the same lock SafeWrite uses, so a read never runs while a command is being
            ' written on the radio port.
            SyncLock SerialLock
                If SerialPort1 IsNot Nothing AndAlso SerialPort1.IsOpen Then
                    receivedDataString = SerialPort1.ReadExisting()
                Else
                    Exit Sub
                End If
            End SyncLock

            If String.IsNullOrEmpty(receivedDataString) Then Exit Sub
            ' CR, LF and NUL are removed before framing because only ";" delimits commands. Input
            ' made only of these characters ends the event here.
            receivedDataString = receivedDataString.Replace(vbCr, "").Replace(vbLf, "").Replace(Chr(0), "")
            If receivedDataString.Length = 0 Then Exit Sub

            SyncLock receivedData
                receivedData.Append(receivedDataString)
                ' Splitting on ";" leaves the unfinished tail in the last element. For example,
                ' the buffer "FA014074000;FB0070" yields "FA014074000" and "FB0070": only
                ' "FA014074000;" is parsed now, and "FB0070" waits for the next event. When the
                ' data ends with ";", the last element is empty and nothing is carried over.
                Dim allTokens As String() = receivedData.ToString().Split(";"c)
                Dim trimChars As Char() = {ChrW(13), ChrW(10), " "c, vbTab, Chr(0)}
                For i As Integer = 0 To allTokens.Length - 2
                    Dim cmd As String = allTokens(i).Trim(trimChars)
                    If cmd.Length > 0 Then
                        ' The ";" removed by Split is restored because the parser expects complete
                        ' commands.
                        commandsToProcess.Add(cmd & ";")  ' lo rimettiamo come lo leggeva il parser
                    End If
                Next
                receivedData.Clear()
                Dim last As String = allTokens(allTokens.Length - 1).TrimStart(trimChars)
                ' A tail of 512 characters or more is dropped rather than kept, so a stream that
                ' never sends ";" cannot grow the buffer without limit.
                If last.Length > 0 AndAlso last.Length < 512 Then
                    receivedData.Append(last)
                End If
            End SyncLock

            ' ACCODA un'azione sul UI thread (ORDINATA): riceve la collection
            If commandsToProcess.Count <> 0 AndAlso Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
                Dim uiAction As Action =
                Sub()
                    CatParseCommand(commandsToProcess)
                End Sub

                If Me.InvokeRequired Then
                    ' Invoke is synchronous, so this serial thread waits until the batch is
                    ' parsed, and batches reach CatParseCommand in arrival order. Each event
                    ' builds a new list, so the closure only ever sees its own batch.
                    Me.Invoke(uiAction)
                Else
                    uiAction()
                End If
            End If

        Catch exInv As InvalidOperationException
            ' Form closed or invoke race — silently ignore
        Catch ex As Exception
            Debug.WriteLine($"SerialPort DataReceived error: {ex.Message}")
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Enables/disables the main PTT button in Tab 1, with label TX/RX and backcolor
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub AggiornaStatoPTT()
        ' Either PTT source being nonzero shows TX. A VFO label turns red only when its TX button
        ' is red.
        Dim isTransmitting As Boolean = (StatoTX <> 0 OrElse StatoMX <> 0)
        If isTransmitting Then
            Button72.Text = "TX"
            Button72.BackColor = Color.Red
            If BTtxA.BackColor = Color.Red Then
                LblQrgA.ForeColor = Color.Red
            Else
                LblQrgA.ForeColor = Color.Aqua
            End If
            If BTtxB.BackColor = Color.Red Then
                LblQrgB.ForeColor = Color.Red
            Else
                LblQrgB.ForeColor = Color.DarkGray
            End If
        Else
            Button72.Text = "RX"
            Button72.BackColor = Color.Lime
            LblQrgA.ForeColor = Color.Aqua
            LblQrgB.ForeColor = Color.DarkGray
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'REPORT FOR EXTERNAL SPE by FREQUENCY A
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub MandaSPE()
        ' Errors are skipped statement by statement, so a failed write does not stop the log
        ' update below.
        On Error Resume Next

        ' MAINSUB "0" selects VFO A and "1" selects VFO B. Any other value leaves the labels and
        ' CATSPE unchanged, so the previous CATSPE is written again.
        If MAINSUB = 0 Then
            LblFA.Text = "FA" & FrequenzaTXA & ";"              'Passa la frequenza in Hz al nod LblFA per SERIAL PORT 2
            LblQrgAB.Text = "TX:" & Mid(LblQrgA.Text, 3)
        End If

        If MAINSUB = 1 Then
            LblFA.Text = "FA" & FrequenzaTXB & ";"              'Passa la frequenza in Hz al nod LblFA per SERIAL PORT 2
            LblQrgAB.Text = "TX:" & Mid(LblQrgB.Text, 3)
        End If

        Application.DoEvents()
        ' The labels are updated even when the port is closed; only the write and the log depend
        ' on the port.
        If SerialPort2.IsOpen = False Then Exit Sub

        If MAINSUB = 0 Then
            CATSPE = "FA" & FrequenzaTXA & ";"                  'Legge il nod di frequenza di LblFA e lo invia alla COM PORT SPE di questa parte
        End If
        If MAINSUB = 1 Then
            CATSPE = "FA" & FrequenzaTXB & ";"                  'Legge il nod di frequenza di LblFA e lo invia alla COM PORT SPE di questa parte
        End If

        SerialPort2.Write(CATSPE)                                         'Comando TX per SPE EXPERT

        If TabPage3.Visible Then
            If CbScrollSPE.Checked = True Then
                RichTextBox2.AppendText("EXT1: " & CATSPE & Chr(13) & Chr(10))
                RichTextBox2.SelectionLength = 0
                RichTextBox2.SelectionStart = RichTextBox2.Text.Length
                RichTextBox2.ScrollToCaret()
            End If
        End If

        Application.DoEvents()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'REPORT FOR EXTERNAL SPE by FREQUENCY B
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub MandaEXP2()
        ' This mirrors MandaSPE for port 3 and uses the second frequency pair.
        On Error Resume Next
        If MAINSUB = 0 Then
            LblFA2.Text = "FA" & FrequenzaTXA2 & ";"               'Passa la frequenza in Hz al nod LblFA2 per SERIAL PORT 3
        End If

        If MAINSUB = 1 Then
            LblFA2.Text = "FA" & FrequenzaTXB2 & ";"               'Passa la frequenza in Hz al nod LblFA2 per SERIAL PORT 3
        End If

        Application.DoEvents()
        ' As in MandaSPE, LblFA2 is updated even when port 3 is closed.
        If SerialPort3.IsOpen = False Then Exit Sub

        If MAINSUB = 0 Then
            CATSPE2 = "FA" & FrequenzaTXA2 & ";"                   'Legge il nod di frequenza di LblFA2 e lo invia alla COM PORT SPE di questa parte
        End If
        If MAINSUB = 1 Then
            CATSPE2 = "FA" & FrequenzaTXB2 & ";"                   'Legge il nod di frequenza di LblFA2 e lo invia alla COM PORT SPE di questa parte
        End If

        SerialPort3.Write(CATSPE2)                                         'Comando TX per SPE EXPERT

        If TabPage3.Visible Then
            If CbScrollSPE.Checked = True Then
                RichTextBox2.AppendText("EXT2: " & CATSPE2 & Chr(13) & Chr(10))
                RichTextBox2.SelectionLength = 0
                RichTextBox2.SelectionStart = RichTextBox2.Text.Length
                RichTextBox2.ScrollToCaret()
            End If
        End If

        Application.DoEvents()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'ON TOP
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ChkOnTop_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOnTop.CheckedChanged
        On Error Resume Next
        If ChkOnTop.Checked = False Then
            TopMost = False
        Else
            TopMost = True
        End If
        BottoneRossoSave()                                                              'Save on screen
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'SELECTION OF THE COM PORT1
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub CmbPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPort.SelectedIndexChanged
        On Error Resume Next
        ' The radio port can only be changed while communication is off (SpegniComRS232 at 0).
        If SpegniComRS232 > 0 Then
            MsgBox("To change the COM you have to RESTART THE SOFTWARE!", MsgBoxStyle.Information)
        Else
            COMPort1 = CmbPort.Text
            SerialPort1.PortName = COMPort1
            BottoneRossoSave()                                                        'Save on screen
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'LOOP COMMANDS SENT TO THE FTdx101
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If SerialPort1 Is Nothing OrElse Not SerialPort1.IsOpen Then Exit Sub
        If LblDMP Is Nothing OrElse ChkPolling Is Nothing Then Exit Sub
        ' Polling pauses while a tune runs, so status queries do not mix with tune traffic on the
        ' same port.
        If My.Forms.m_FrmTune IsNot Nothing AndAlso FrmTune.TuneInProgress Then Exit Sub
        ' This is the base status set sent on every tick for all models, including when no radio
        ' ID is known.
        SafeWrite("RM0;RM1;RM3;RM4;RM5;RM6;RM7;RM8;IF;OI;FA;FB;")
        ' A Nothing ID becomes empty, so StartsWith below cannot fail. An empty ID matches no Case
        ' and sends only the base set.
        Dim radioId As String = If(IDrtx, String.Empty)
        ' The first matching Case wins. FTDX101 adds RM2 and RM9, FTDX10 and FT710 add nothing,
        ' and FT991 and FTX1 add RM2.
        Select Case True
            Case radioId.StartsWith("FTDX101")
                SafeWrite("RM2;RM9;")
            Case radioId = "FTDX10", radioId = "FT710"
            Case radioId.StartsWith("FT991"), radioId = "FTX1"
                SafeWrite("RM2;")
        End Select

        If ChkPolling.Checked Then
            RichiestaComandi()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'CW MEMORY UP/DOWN REQUEST
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RichTextBox1.Text = "CW MEMORY:" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        CWrichiesta()
    End Sub

    Private Sub CWrichiesta()
        On Error Resume Next
        ' The port must be open and Button13 must not show "OFF".
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CWreq)", MsgBoxStyle.OkOnly)
            Exit Sub                                                     'Esce se non ci sono Coms aperte o non è stata chiusa la com radio
        End If

        If SerialPort1.IsOpen Then                                              'Controllo COM porta apert
            ' Polling stops while KM1 to KM5 are sent 20 ms apart. The timer restarts right after,
            ' and the replies arrive asynchronously through DataReceived.
            Timer1.Stop()
            SafeWrite("KM1;")
            Threading.Thread.Sleep(20)
            SafeWrite("KM2;")
            Threading.Thread.Sleep(20)
            SafeWrite("KM3;")
            Threading.Thread.Sleep(20)
            SafeWrite("KM4;")
            Threading.Thread.Sleep(20)
            SafeWrite("KM5;")
            Timer1.Start()
        End If

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'FT991/FT991A MENU REQUEST (DISABLED)
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub MENU991()
        On Error Resume Next
        ' This returns immediately, so the FT991 menu request sends nothing.
        Return
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'CONTROL OF THE FTdx101 MENU from EX01(00) to EX04231 (NO MORE THAN 30 SECONDS)
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT3)", MsgBoxStyle.OkOnly)
            Exit Sub                                                     'Esce se non ci sono Coms aperte o non è stata chiusa la com radio 
        End If

        ' A Trial value of "0" blocks the menu read.
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        Button3.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        ' Timer1 and Timer2 run again before the model checks, so the FT991 and FTDX10/FT710 exits
        ' leave polling active.
        MenuEX = 1
        xxMnu = "EX"
        RichTextBox1.Text = "MENU CAT EX CMD:" & Chr(13) & Chr(10) & Chr(13) & Chr(10)                'Reset testo menu FTdx101 (CAT EX code)
        MenuEX = 0
        Timer1.Start()
        Timer2.Start()

        If Mid(IDrtx, 1, 5) = "FT991" Then
            MENU991()
            Exit Sub
        End If

        If IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("Not yet available for FTDX10/FT710 ONLY IN BETA TEST. Please request BETA modifications or special support for this command!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        RichTextBox1.Text = "MENU REPORT EX01 to EX04:" & Chr(13) & Chr(10) & Chr(13) & Chr(10)      'Reset testo menu FTdx101 solo per stampa in screen
        'NOT USER friendly to print it on the screen for FTDX101D or FT710 or... with 120 lines -> 30 Seconds

        Timer1.Stop()
        Timer2.Stop()

        ' With MenuEX at 1, menu replies stay off the screen, per the MenuEX field.
        MenuEX = 1                                                                                  'Cambiare in 0 se si deve vedere il menu!!!!
        xxMnu = "EX"

        ' This sends 4 × 7 × 23 = 644 requests, each with three two-digit fields. For example, i2
        ' = 1, i4 = 3 and i6 = 5 send "EX010305;".
        For i2 = 1 To 4
            Dim testo1 As String = "0" & Trim(Str(i2))
            For i4 = 1 To 7
                Dim testo2 As String = "0" & Trim(Str(i4))
                For i6 = 1 To 23
                    Dim testo3 As String
                    If i6 < 10 Then
                        testo3 = "0" & Trim(Str(i6))
                    Else
                        testo3 = Trim(Str(i6))
                    End If
                    SafeWrite("EX" & testo1 & testo2 & testo3 & ";")
                    ' DoEvents between writes lets replies be parsed while the remaining requests
                    ' are still being sent.
                    Application.DoEvents()
                Next
            Next
        Next

        ' The flags are cleared only after every request has been written; replies still in
        ' transit arrive with MenuEX at 0.
        xxMnu = ""                                                                                  'Pulisce flag e riabilita comandi
        MenuEX = 0

        RichTextBox1.AppendText(Chr(13) & Chr(10) & "---MENU END---" & Chr(13) & Chr(10))

        Timer1.Start()
        Timer2.Start()
    End Sub

    Private Sub SafeWrite(cmd As String)
        ' A missing terminator is appended, so "ID" goes out as "ID;".
        If Not cmd.EndsWith(";"c) Then cmd &= ";"c
        ' Writes are serialized with the reader. On a closed port the command is dropped without
        ' notice, and write errors go only to debug output.
        SyncLock SerialLock
            Try
                If SerialPort1 IsNot Nothing AndAlso SerialPort1.IsOpen Then
                    SerialPort1.Write(cmd)
                End If
            Catch ex As Exception
                Debug.Print("Errore SafeWrite: " & ex.Message)
            End Try
        End SyncLock
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'COMMUNICATION SWITCH ON/OFF
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        On Error Resume Next
        ' A manual press clears any pending temperature auto power-off, so the Temperatura 3 path
        ' below is not taken.
        Temperatura = 0                                                                 'Disabilita lo spegnimento automatico per temperatura
        ONeOFF()
    End Sub

    Public Sub ONeOFF()
        On Error Resume Next

        ' The counters for WiFi antennas shared between A and B restart on every ON/OFF action.
        NumeroAntennaWifiUguale = 0                                                         'Azzera l'indice di rilevazione antenna wifi uguale
        NumeroAntennaUguale = 0                                                             'Azzera il numero di antenne wifi presenti due volte

        If CmbPort.Text = "COM" Or Trim(CmbPort.Text) = "" Then
            MsgBox("SERIAL PORT ERROR" & vbNewLine & "SELECT COM PORT", MsgBoxStyle.Critical)
            Exit Sub                                                                    'Esce con errore
        End If

        ' If the port is closed or the button shows OFF, the state resets to 0 so that the Select
        ' below powers on.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then SpegniComRS232 = 0            'Resetta traffico Coms 

        If TabPage9.Visible Then TabControl1.SelectTab(TabPage6)                                   'Dalla Tab 9 passa alla Tab 6

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Select Case

        If Temperatura = 3 Then
            'Auto power-off in corso: passa direttamente allo spegnimento
        Else
            ' 0 runs the power-on sequence, 1 handles power-off or a restart, and any other value
            ' exits without action.
            Select Case SpegniComRS232
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                '''ACCENSIONE SECONDO LO STANDARD DELL'FTdx101D ONLY
                ''The screen lights up for 0.5 to 1 second when radio and com are OK, then it goes off (C'era, c'è, ci sarà...)
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Case 0

                    SpegniComRS232 = 1                                                              'Reset tasto
                    Button13.Text = "ON"                                                            'Canvia colore bottone
                    Button13.ForeColor = Color.Black                                                'Colore nero testo
                    Button13.BackColor = Color.Lime                                                 'Esce e attende ON radio per attivazione Timer1
                    ' The port opens with DTR and RTS low and no handshake, so that opening does
                    ' not act as PTT.
                    If SerialPort1.IsOpen = False Then
                        SerialPort1.DtrEnable = False
                        SerialPort1.RtsEnable = False
                        SerialPort1.Handshake = IO.Ports.Handshake.None
                        SerialPort1.Open()
                    End If
                    Application.DoEvents()

                    LblQrgA.Text = "A:   ---WAIT---"
                    LblQrgB.Text = "B:   ---WAIT---"

                    ' This waits 20 × 20 ms = 400 ms before the first power-on command, with the
                    ' UI pumped between sleeps.
                    For fTesto4 = 1 To 20                                                           ': ATTENDE LE RISPOSTE DAL TRANSCEIVER
                        Sleep(20)                                                                         '20msx20 = 400ms
                        Application.DoEvents()
                    Next

                    ' Invio PS1 due volte
                    For i = 1 To 2
                        SafeWrite("PS1;")
                        ' Attende ~1000 ms non bloccante, elaborando GUI:
                        Dim sw = Stopwatch.StartNew()
                        ' This is a busy wait of about 1.1 s with DoEvents. Two PS1 commands take
                        ' about 2.2 s before identification starts, and replies keep being
                        ' processed meanwhile.
                        Do While sw.ElapsedMilliseconds < 1100
                            Application.DoEvents()
                        Loop
                    Next

                    ' Poi ID loop
                    Dim t As Stopwatch = Stopwatch.StartNew()
                    ' This sends "ID;" every 200 ms for at most 10 s and stops as soon as LblDMP
                    ' no longer reads "DETECT RTX".
                    Do While LblDMP.Text = "DETECT RTX" AndAlso t.ElapsedMilliseconds < 10000  ' max 10 secondi
                        SafeWrite("ID;")
                        Dim sw = Stopwatch.StartNew()
                        ' This wait pumps messages instead of sleeping. The parse queued by
                        ' DataReceived through Invoke can only run on this thread, and LblDMP can
                        ' only leave "DETECT RTX" while messages are pumped.
                        Do While sw.ElapsedMilliseconds < 200 AndAlso LblDMP.Text = "DETECT RTX"
                            Application.DoEvents()
                        Loop
                    Loop

                    ' Without an ID reply within 10 s, the port is shut through Spegni and polling
                    ' never starts.
                    If LblDMP.Text = "DETECT RTX" Then
                        MsgBox("ATTENTION: COM OR TRANSCEIVER NOT DETECTED!", MsgBoxStyle.Critical)
                        Spegni()
                        Exit Sub
                    End If

                    ' Polling starts first, then another 400 ms (40 × 10 ms) passes before
                    ' RichiestaComandi sends the first requests.
                    Timer1.Start()
                    For fTesto4 = 1 To 40                                                        'Attende ancora 10 Ms x 40 = 400 mS
                        Application.DoEvents()
                        Sleep(10)
                    Next

                    RichiestaComandi()                                                           'Partenza delle richieste al transceiver
                    Timer2.Start()

                    Exit Sub

                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ''Spegnimento (secondo lo standard dello lo standard dell'FTdx101D ONLY  (C'era, c'è, ci sarà...)
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Case 1                                                                          'Se è acceso gira il ciclo (serve a saltare l'attivazione del ciclo)

                    ' In state 1 with the button showing ON, the radio is powered off. In state 1
                    ' without ON, the Else branch runs the full power-on sequence again.
                    If SpegniComRS232 = 1 And Button13.Text = "ON" Then
                        Label283.Text = "WIFI ANTENNA: OFF"
                        ' The high-temperature prompt applies only to radios whose ID starts with
                        ' "FTDX101" and whose HTemp exceeds the limit in TextBox16.
                        If Mid(IDrtx, 1, 7) = "FTDX101" And HTemp > TextBox16.Text Then            'Seleziona spegnimento per alta temperatura


                            ' With Autostart unchecked, no prompt is shown and execution falls
                            ' through to the immediate power-off.
                            If ChkAutostart.Checked Then           'Disable high temperature monitoring and therefore IF AUTO-START=0 it is unreachable
                                Temperatura = 1                                                    'Per far partire il messaggio
                                Dim SceltaSpegnimento As DialogResult = MessageBox.Show("CHECK HIGH TRANSCEIVER TEMPERATURE... [" & LblTEMP.Text & "]" _
                                    & vbNewLine + vbNewLine + "WAIT UNTIL TEMPERATURE DROPS BELOW <" & TextBox16.Text & "°C FOR 4 SECONDS BEFORE POWERING OFF:" _
                                    & vbNewLine + vbNewLine + "[YES] WAIT for a lower temperature to AUTO POWER OFF" _
                                    & vbNewLine + "[NO] POWER OFF immediately" _
                                    & vbNewLine + "[CANCEL] CONTINUE without powering off", "FTDX101 HIGH TEMPERATURE POWER-OFF WARNING", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)

                                ' Yes arms the 4-second temperature check on Timer8 and returns
                                ' without powering off. No falls through to power-off, and Cancel
                                ' returns with the radio left on.
                                If SceltaSpegnimento = DialogResult.Yes Then                                   'Controlla se l'opertaore ha scelto di aspettare
                                    Label286.BackColor = Color.FromArgb(255, 100, 100)
                                    Temperatura = 3                                                 'Imposta la variabile che blocca ciassuna pressione sul tasto ON/OFF
                                    TempCounter = 0                                                 'Azzera il counter dei 4 secondi
                                    Timer8.Start()

                                    Label286.BackColor = Color.FromArgb(255, 100, 100)
                                    Label286.Text = "AUTO POWER OFF" + vbNewLine + "CHECK (0/4s) <" & TextBox16.Text & "°C" + vbNewLine + "TEMPERATURE: " & LblTEMP.Text
                                    Label286.BringToFront()
                                    Label286.Visible = True
                                    Exit Sub
                                Else
                                    If SceltaSpegnimento = DialogResult.No Then                                 'Se opera scegli spegnimento immediato
                                        Timer8.Stop()
                                        Temperatura = 0
                                        TempCounter = 0
                                    Else
                                        If SceltaSpegnimento = DialogResult.Cancel Then                         'Se scegli CANCEL esce continuando senza spegnimento automatico
                                            Label286.Visible = False
                                            Timer8.Stop()
                                            Temperatura = 0
                                            TempCounter = 0
                                            Exit Sub
                                        End If

                                    End If                                                          'If chiusura "MsgBox()"
                                End If                                                              'If chiusura "Select Case"
                            End If                                                                  'If chiuso di "Disable high temperature monitoring"
                        End If                                                                      'If chiusura temperatura radio
                    Else                                                                             'Questo else fa invertire i valori del pulsante (Necessita per l'auto restart fino a quando l'operatore lo ferma con il temp control)

                        SpegniComRS232 = 1                                                              'Reset tasto
                        Button13.Text = "ON"                                                            'Canvia colore bottone
                        Button13.ForeColor = Color.Black                                                'Colore nero testo
                        Button13.BackColor = Color.Lime                                                 'Esce e attende ON radio per attivazione Timer1

                        If SerialPort1.IsOpen = False Then
                            SerialPort1.DtrEnable = False
                            SerialPort1.RtsEnable = False
                            SerialPort1.Handshake = IO.Ports.Handshake.None
                            SerialPort1.Open()
                        End If
                        Application.DoEvents()

                        LblQrgA.Text = "A:   ---WAIT---"
                        LblQrgB.Text = "B:   ---WAIT---"

                        For fTesto4 = 1 To 20                                                        ': ATTENDE LE RISPOSTE DAL TRANSCEIVER
                            Sleep(20)                                                                         '20msx20 = 400ms
                            Application.DoEvents()
                        Next

                        ' Invio PS1 due volte
                        For i = 1 To 2
                            SafeWrite("PS1;")
                            ' Attende ~1000 ms non bloccante, elaborando GUI:
                            Dim sw = Stopwatch.StartNew()
                            Do While sw.ElapsedMilliseconds < 1100
                                Application.DoEvents()
                            Loop
                        Next

                        ' Poi ID loop
                        Dim t As Stopwatch = Stopwatch.StartNew()
                        Do While LblDMP.Text = "DETECT RTX" AndAlso t.ElapsedMilliseconds < 10000  ' max 10 secondi
                            SafeWrite("ID;")
                            Dim sw = Stopwatch.StartNew()
                            Do While sw.ElapsedMilliseconds < 200 AndAlso LblDMP.Text = "DETECT RTX"
                                Application.DoEvents()
                            Loop
                        Loop

                        If LblDMP.Text = "DETECT RTX" Then
                            MsgBox("ATTENTION: COM OR TRANSCEIVER NOT DETECTED!", MsgBoxStyle.Critical)
                            Spegni()
                            Exit Sub
                        End If

                        Timer1.Start()
                        For fTesto4 = 1 To 40                                                        'Attende ancora 10 Ms x 40 = 400 mS
                            Application.DoEvents()
                            Sleep(10)
                        Next

                        RichiestaComandi()                                                           'Partenza delle richieste al transceiver
                        Timer2.Start()

                        Exit Sub
                    End If

                Case Else
                    Exit Sub
            End Select
        End If

        ' Spegnere stays 1 only while Spegni runs, so DataReceived discards incoming data during
        ' shutdown.
        Temperatura = 0                                                                 'Disabilita timer 8 dopo spegnimento
        Spegnere = 1
        Spegni()
        Spegnere = 0

    End Sub

End Class
