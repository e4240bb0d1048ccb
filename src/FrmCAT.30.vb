Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports AForge.Video.DirectShow
Imports AForge.Video
Imports System.Net.Http
Imports System.Net.Sockets
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports NAudio
Imports NAudio.Wave
Imports NAudio.Wave.SampleProviders
Imports System.Reflection
Imports NAudio.Lame
Imports NAudio.FileFormats
Imports System.Drawing
Imports System.Security.Cryptography

Partial Public Class FrmCAT
    Inherits Form

    ' ==============================================================
    '  PLAY BUTTON CLICK  (local playback on monitor device)
    '  If called while a TX playback is running -> abort TX.
    '  If called while recording -> stop recording first.
    '  Selects the output device combo box (filtered list).
    ' ==============================================================
    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        Try
            ' ---- Stop mode: if MONITOR playback is running, stop it ----
            If isPlaying Then
                ' NOTE: TX audio (audioPlayerTx) is NOT stopped here when monitor audio stops
                ' because the TX audio cannot be monitored - it goes directly to the radio.
                CleanupPlayback()
                ' Pressing PLAY while it plays acts as STOP.
                SetPlayButtonIdle()
                ' IMPORTANT: do not restart TX here - just stop the monitor audio. Exit
                Return
            End If

            ' ---- am I already playing TX audio? ----
            If isPlayingTx Then
                ' STOP TX: dedicated abort routine
                AbortTx()
            End If

            ' ---- If recording is running, stop it first ----
            If isRecording Then
                CleanupRecording()
                SetRecButtonIdle()
            End If

            ' ---- Check there is a recording in memory ----
            If recordedBytes Is Nothing Then
                MsgBox("No recording found!" & vbCrLf & vbCrLf &
                       "Press REC first to record something.", MsgBoxStyle.Exclamation)
                Return
            End If

            ' ---- Output device required for local monitoring ----
            If cmbMonitorOut.SelectedIndex < 0 Then
                MsgBox("Select an OUTPUT audio device first!", MsgBoxStyle.Exclamation)
                Return
            End If

            ' ---- Create reader and player for local playback ----
            audioReader = New WaveFileReader(New MemoryStream(recordedBytes, False))
            audioPlayer = New WaveOutEvent()
            ' The combo index is used directly as the WaveOut device number.
            audioPlayer.DeviceNumber = cmbMonitorOut.SelectedIndex
            audioPlayer.Init(audioReader)
            audioPlayer.Volume = monitorVolume
            AddHandler audioPlayer.PlaybackStopped, AddressOf OnPlaybackStopped
            isPlaying = True

            ' Compute duration once (audioReader is the local one)
            txTotalSecs = audioReader.TotalTime.TotalSeconds
            ' ---- Start playback ----
            audioPlayer.Play()
            txStopwatch.Restart()
            countdownTarget = btnPlay
            txCountTimer.Start()
            ' Example: 7.2 s shows as "STOP PLAY 008".
            btnPlay.Text = "STOP PLAY " & CInt(Math.Ceiling(txTotalSecs)).ToString("000")
            btnPlay.BackColor = Color.LimeGreen
            btnPlay.ForeColor = Color.White
        Catch ex As Exception
            MsgBox("Error starting playback: " & ex.Message, MsgBoxStyle.Critical)
            ' --- CLEANUP in case of error ---
            CleanupPlayback()
            SetPlayButtonIdle()
        End Try
    End Sub

    ' ==============================================================
    '  PLAY TX BUTTON CLICK  (transmission test: audio on radio input,
    '  I hear nothing locally IF MONITOR RADIO BUTTON IS UNCHECKED)
    '  If called while a MONITOR playback is running -> stop it first.
    '  If called while recording -> stop recording first.
    '  Selects the TX OUTPUT combo box.
    '  KEY=1 at start, KEY=0 at end (via txTimer).
    ' ==============================================================
    Private Sub btnPlayTx_Click(sender As Object, e As EventArgs) Handles btnPlayTx.Click
        Try
            ' ---- Stop mode: if TX playback is running, stop it ----
            If isPlayingTx Then
                ' SAFETY: stop the TX from any state the playback is in
                AbortTx()
                Return
            End If

            ' ---- If recording is running, stop it first ----
            If isRecording Then
                CleanupRecording()
                SetRecButtonIdle()
            End If

            ' ---- If monitor playback is running, stop it first ----
            If isPlaying Then
                CleanupPlayback()
                SetPlayButtonIdle()
            End If

            ' ---- Check there is a recording in memory ----
            If recordedBytes Is Nothing Then
                MsgBox("No recording found!" & vbCrLf & vbCrLf &
                       "Press REC first to record something.", MsgBoxStyle.Exclamation)
                Return
            End If

            ' ---- Launch the TX sequence ----
            BeginTx(recordedBytes, Nothing)

        Catch ex As Exception
            MsgBox("Error starting TX playback: " & ex.Message, MsgBoxStyle.Critical)
            AbortTx()
        End Try
    End Sub

    ' ==============================================================
    '  BEGIN TX SEQUENCE (TX timing 3-phase state machine)
    '  Starts TX playback with the KEY=1 -> play -> PTT=0 sequence.
    ' ==============================================================
    Private Function BeginTx(bytes As Byte(), keyBtn As Button) As Boolean
        Try
            ' Reset here so that a session ending normally can restart its repeat.
            txWasInterrupted = False

            ' ---- CAT not ready? abort ----
            If Not CatReady() Then Return False

            ' ---- TX output device required ----
            If cmbTxOut.SelectedIndex < 0 Then
                MsgBox("Select a TX OUTPUT audio device first!", MsgBoxStyle.Exclamation)
                Return False
            End If

            Dim catStart As String = txtCatStart.Text.Trim
            ' ---- send CAT=start ----
            If Not (catStart = "") Then
                ' The CAT start command is sent before PTT is keyed.
                InviaCATLista(catStart)
            End If

            ' ---- Create TX player on the REAL output ----
            audioReader = New WaveFileReader(New MemoryStream(bytes, False))
            audioPlayer = New WaveOutEvent()
            audioPlayer.DeviceNumber = cmbTxOut.SelectedIndex
            audioPlayer.Init(audioReader)
            audioPlayer.Volume = txVolume

            ' ---- Create MONITOR player (only if monitor is enabled AND radio is set) ----
            If ChkPlayTxMonitor.Checked Then
                ' ---- CHECK: monitor output device is selected? ----
                If cmbMonitorOut.SelectedIndex < 0 Then
                    MsgBox("Monitor output device not selected!" & vbCrLf & vbCrLf &
               "The audio will be sent ONLY to TX output." & vbCrLf &
               "Select a MONITOR device or uncheck the option.",
               MsgBoxStyle.Exclamation)
                Else
                    ' Try it if a MONITOR device is selected
                    Try
                        audioReaderMon = New WaveFileReader(New MemoryStream(bytes, False))
                        audioPlayerMon = New WaveOutEvent()
                        audioPlayerMon.DeviceNumber = cmbMonitorOut.SelectedIndex
                        audioPlayerMon.Init(audioReaderMon)
                        audioPlayerMon.Volume = monitorVolume
                    Catch ex As Exception
                        ' A monitor player that fails to start is dropped, and TX continues on the
                        ' TX output alone.
                        audioPlayerMon = Nothing
                        audioReaderMon = Nothing
                    End Try
                End If
            End If

            ' ---- KEY=1 (ptt/tx=1) ----
            SetPTT(True)

            ' Compute duration
            txTotalSecs = audioReader.TotalTime.TotalSeconds

            ' Only the TX player gets the handler. The monitor player's end never ends the
            ' session.
            AddHandler audioPlayer.PlaybackStopped, AddressOf OnPlaybackStopped
            ' ---- UI: colors the correct button and starts the countdown ----
            If keyBtn Is Nothing Then
                ' ---- Free TX started by Btn:Play TX on Form ----
                btnPlayTx.Text = "STOP TX " & CInt(Math.Ceiling(txTotalSecs)).ToString("000")
                btnPlayTx.BackColor = Color.OrangeRed
                btnPlayTx.ForeColor = Color.White
            Else
                ' ---- MEMOperationMode: color the button clicked by user ----
                txKeyOrigBack = keyBtn.BackColor
                txKeyOrigFore = keyBtn.ForeColor
                keyBtn.BackColor = Color.OrangeRed
                keyBtn.ForeColor = Color.White
                txKeyBtn = keyBtn
            End If

            ' ---- State Machine: Lead-In ----
            isPlayingTx = True
            txPhase = 1                    ' phase 1 = Lead-In
            txTimer.Interval = TxLeadMs
            txTimer.Start()

            ' True only means the lead-in has started. Playback itself begins in txTimer_Tick.
            Return True

        Catch ex As Exception
            MsgBox("Error starting TX playback: " & ex.Message, MsgBoxStyle.Critical)
            ' PTT may already be keyed at this point, and AbortTx releases it.
            AbortTx()
            Return False
        End Try
    End Function

    ' ==============================================================
    '  SET PTT  (controls the PTT method selected in the ComboBox)
    '  True  = TX (transmit)
    '  False = RX (receive)
    '  If the value in the ComboBox starts with "CAT>", sends the
    '  corresponding CAT command via TCP/COM (TX1;/TX0; or MX1;/MX0;).
    '  Otherwise drives the physical COM port (RTS or DTR).
    ' ==============================================================
    Private Sub SetPTT(isTx As Boolean)
        ' The value is upper-cased, so "cat>tx1" is treated the same as "CAT>TX1".
        Dim val As String = CmbPortPTT.Text.Trim().ToUpper()

        If val.StartsWith("CAT>") Then
            ' ---- CAT command for tx or rx (mx) ----
            Dim catPart As String = val.Replace("CAT>", "")   ' "TX1" o "MX1"
            Dim cmd As String = ""
            If isTx Then
                cmd = If(catPart = "TX1", "TX1;", "MX1;")
            Else
                cmd = If(catPart = "TX1", "TX0;", "MX0;")
            End If
            If Not (cmd = "") Then
                SafeWrite(cmd)
                ' This blocks the UI thread for 50 ms after each CAT PTT command.
                Thread.Sleep(50)
            End If
        Else
            ' ---- Normal behaviour: COM port---
            Try
                If Not SerialPort4.IsOpen Then
                    ' The port name is only set while the port is closed, because SerialPort
                    ' refuses a new PortName while open.
                    SerialPort4.PortName = CmbPortPTT.Text.Trim()
                    SerialPort4.Open()
                End If

                Dim pttValue As Boolean = isTx
                If RadioButtonRtsPTT.Checked Then SerialPort4.RtsEnable = pttValue
                If RadioButtonDtrPTT.Checked Then SerialPort4.DtrEnable = pttValue
            Catch ex As Exception
                ' A COM failure is printed. When keying, it is passed on so the TX sequence
                ' stops instead of continuing without hardware PTT.
                Debug.Print("Errore SetPTT su COM: " & ex.Message)
                If isTx Then Throw
            End Try
        End If

    End Sub

    ' ==============================================================
    '  TIMER TX  (State Machine - Lead-In / Play / Tail)
    '  Phases:
    '    1 = Lead-In finished -> start audio playing on TX output (if not already playing)
    '    2 = Playback (managed by PLAY TX events) 
    '    3 = Tail finished -> timer stopped
    ' ==============================================================
    Private Sub txTimer_Tick(sender As Object, e As EventArgs) Handles txTimer.Tick
        ' The timer is used as a one-shot: each phase arms it again with its own interval. Phase 2
        ' never ticks, because the end of playback comes from OnPlaybackStopped.
        txTimer.Stop()

        Select Case txPhase
            Case 1
                ' ==========================================================
                '  LEAD-IN finished -> START playback on TX output (if not already started)
                ' ==========================================================
                Try
                    ' If the player is gone by the end of the lead-in, the session is aborted so
                    ' PTT is not left keyed with no audio.
                    If audioPlayer Is Nothing Then
                        AbortTx()
                        Return
                    End If

                    ' ---- Start TX and monitor audio ----
                    txPhase = 2
                    ' PTT was keyed in BeginTx, so audio only starts after the TxLeadMs lead-in.
                    audioPlayer.Play()

                    ' ---- Start monitor audio ----
                    If audioPlayerMon IsNot Nothing Then
                        Try
                            audioPlayerMon.Play()
                        Catch
                        End Try
                    End If

                    ' Start the UI countdown
                    txStopwatch.Restart()
                    countdownTarget = btnPlayTx
                    txCountTimer.Start()
                Catch ex As Exception
                    MsgBox("Error during TX playback: " & ex.Message, MsgBoxStyle.Critical)
                    AbortTx()
                End Try

            Case 3
                ' ==========================================================
                '  TAIL finished -> END of TX, finalize everything
                ' ==========================================================
                FinishTx()

        End Select
    End Sub

    ' ==============================================================
    '  TIMER CONTEGGIO  (Mode aware: player / TX-freeplay / TX-keyboard)
    ' ==============================================================
    Private Sub txCountTimer_Tick(sender As Object, e As EventArgs) Handles txCountTimer.Tick
        ' ---- countdownTarget addressing ----
        If countdownTarget Is Nothing Then
            txCountTimer.Stop()
            Return
        End If

        ' has the playback of the target button already ended?
        If ReferenceEquals(countdownTarget, btnPlay) AndAlso Not isPlaying Then
            txCountTimer.Stop()
            countdownTarget = Nothing
            Return
        End If
        If ReferenceEquals(countdownTarget, btnPlayTx) AndAlso Not isPlayingTx Then
            txCountTimer.Stop()
            countdownTarget = Nothing
            Return
        End If

        ' ---- PlayKey: no countdown shown, it will end with the audio ----
        If Not txKeyBtn Is Nothing Then
            Return
        End If

        ' ---- Free play (Play / Play TX button): countdown by Wav duration ----
        Dim remaining As Integer = CInt(Math.Ceiling(txTotalSecs - txStopwatch.Elapsed.TotalSeconds))
        ' The stopwatch can run past the duration before the stop event arrives, so the value is
        ' clamped to zero.
        If remaining < 0 Then remaining = 0

        If ReferenceEquals(countdownTarget, btnPlay) Then
            btnPlay.Text = "STOP PLAY " & remaining.ToString("000")
        Else
            btnPlayTx.Text = "STOP TX " & remaining.ToString("000")
        End If
    End Sub

    ' ==============================================================
    '  ABORT TX  (panic Escape / stop All audio)
    '  Kills the TX immediately with KEY=0, stopping the cycle of
    ' the repetitions and restores the buttons to their original color.
    ' ==============================================================
    Private Sub AbortTx()
        ' ---- Track the interruption so that the repeat will not restart again----
        txWasInterrupted = True

        ' SAFE RX HERE regardless of phase 
        SetPTT(False)

        StopRepeat(True)
        txTimer.Stop()
        ' CleanupPlayback removes the PlaybackStopped handler, so no late event can start a tail
        ' phase. It also stops any monitor player and clears isPlaying.
        CleanupPlayback()
        ' FinishTx sends the CAT end command and resets the buttons. It releases PTT a second
        ' time, which is harmless.
        FinishTx()
    End Sub

    ' ==============================================================
    '  FINISH TX  (RX / audio players / button / color reset)
    '  Bottleneck common to any end of session.
    ' - Sends CAT RX/end if configured
    ' - Restarts the repeat of the KeyFn button if set
    ' ==============================================================
    Private Sub FinishTx()
        txTimer.Stop()
        txCountTimer.Stop()
        txStopwatch.Stop()

        ' ---- KEY=0 (ptt=0 / rx) ----
        SetPTT(False)

        Dim catEnd As String = txtCatEnd.Text.Trim
        If Not (catEnd = "") Then
            InviaCATLista(catEnd)
        End If

        ' ---- Audio reset ----
        isPlayingTx = False
        txPhase = 0
        SetPlayTxButtonIdle()

        ' ---- Keyboard button color reset
        Dim KeysBtn As Button = txKeyBtn
        ' The colour is restored and txKeyBtn cleared before StartRepeat. RefreshKeyColor skips
        ' the button while txKeyBtn still refers to it.
        If Not txKeyBtn Is Nothing Then
            txKeyBtn.BackColor = txKeyOrigBack
            txKeyBtn.ForeColor = txKeyOrigFore
            txKeyBtn = Nothing
        End If

        ' ---- KeyFn playback ended normally: handle REPEAT ----
        ' ---- If the TX was interrupted, the repeat is not restarted ----
        ' ==============================================================
        If Not txWasInterrupted AndAlso Not KeysBtn Is Nothing Then
            Dim n As Integer
            ' "BtKeyF" is 6 characters, so "BtKeyF12" gives 12. A name that does not parse starts
            ' no repeat.
            If Integer.TryParse(KeysBtn.Name.Substring(6), n) Then
                StartRepeat(n)
            End If
        End If
    End Sub

    ' ==============================================================
    '  PLAYBACK STOPPED  (end of monitor or TX playback)
    ' ==============================================================
    Private Sub OnPlaybackStopped(sender As Object, args As StoppedEventArgs)
        If Me.IsDisposed Then Return

        ' ---- Ignore events of the Monitor player, only the TX/main player counts ----
        If audioPlayerMon IsNot Nothing AndAlso ReferenceEquals(sender, audioPlayerMon) Then Return
        ' Only the player held in audioPlayer drives the end of a session. CleanupPlayback clears
        ' that field before stopping, so an event from a player already torn down finds no match
        ' here and is dropped.
        If Not ReferenceEquals(sender, audioPlayer) Then Return

        If Me.InvokeRequired Then
            ' When raised off the UI thread, the event is re-posted to the UI thread. On re-entry
            ' the sender checks run again, so a player replaced in the meantime is still ignored.
            Me.BeginInvoke(Sub() OnPlaybackStopped(sender, args))
        Else
            ' CleanupPlayback leaves isPlayingTx untouched, so the test below still tells a TX
            ' session from a monitor playback.
            CleanupPlayback()

            If isPlayingTx Then
                ' Phase 3 holds PTT keyed for TxTailMs after the audio ends. The next txTimer tick
                ' then calls FinishTx, which releases it.
                txPhase = 3
                txTimer.Interval = TxTailMs
                txTimer.Start()
            Else
                SetPlayButtonIdle()
            End If
        End If
    End Sub

    ' ==============================================================
    '  CLEANUP PLAYBACK  (closes players and restores variables)
    ' ==============================================================
    Private Sub CleanupPlayback()
        ' ---- Status reset to avoid reentrancy ----
        isPlaying = False
        txCountTimer.Stop()
        ' Only the monitor target is cleared here. The TX countdown ends through FinishTx.
        If ReferenceEquals(countdownTarget, btnPlay) Then countdownTarget = Nothing

        ' ---- Captures references and invalidates field immediately ----
        Dim player = audioPlayer
        Dim reader = audioReader
        audioPlayer = Nothing
        audioReader = Nothing

        If player IsNot Nothing Then
            ' Each step is wrapped on its own, so one failure does not skip disposal of the rest.
            Try : RemoveHandler player.PlaybackStopped, AddressOf OnPlaybackStopped : Catch : End Try
            Try : player.Stop() : Catch : End Try
            Try : player.Dispose() : Catch : End Try
        End If
        If reader IsNot Nothing Then
            Try : reader.Dispose() : Catch : End Try
        End If

        ' ---- Cleanup For second audio item (Mon)----
        Dim playerMon = audioPlayerMon
        Dim readerMon = audioReaderMon
        audioPlayerMon = Nothing
        audioReaderMon = Nothing

        If playerMon IsNot Nothing Then
            Try : playerMon.Stop() : Catch : End Try
            Try : playerMon.Dispose() : Catch : End Try
        End If
        If readerMon IsNot Nothing Then
            Try : readerMon.Dispose() : Catch : End Try
        End If
    End Sub

    ' ==============================================================
    '  MY INPUT BOX
    ' ==============================================================
    Private Function MyInputBox(ByVal prompt As String, ByVal title As String, ByVal defaultResponse As String) As String
        ' ---- Save the current topmost state and temporarily disable it ----
        Dim saveTopMost As Boolean = TopMost
        ' TopMost is dropped so the input dialog is not hidden behind this form.
        If saveTopMost Then TopMost = False

        ' Pending messages are processed so the TopMost change takes effect before the dialog
        ' opens.
        Application.DoEvents()
        ' Positions of -1 leave the dialog at its default position.
        Dim result As String = InputBox(prompt, title, defaultResponse, -1, -1)
        ' ---- Restore the topmost state ----
        If saveTopMost Then TopMost = True

        Return result
    End Function

    ' ==============================================================
    '  BTN SAVE AND PLAY
    ' ==============================================================
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            ' ---- Stop if registration is running ----
            If isRecording Then
                CleanupRecording()
                SetRecButtonIdle()
            End If

            ' ---- Check there is a recording in memory ----
            If recordedBytes Is Nothing Then
                MsgBox("No recording found!" & vbCrLf & vbCrLf &
                       "Press REC first.", MsgBoxStyle.Exclamation)
                Return
            End If

            ' Suggested name with current date and time
            Dim defaultName As String = "VK_" & DateTime.Now.ToString("yyyyMMdd_HHmmss")

            ' File name input (WITHOUT extension - RecordFile)
            Dim inputName As String = MyInputBox("Enter filename for the recording:", "SAVE RECORDING", defaultName)
            ' InputBox returns an empty string on Cancel, so this also covers cancelling.
            If Trim(inputName) = "" Then Return

            ' ---- Add extension respecting checkbox MP3 ----
            Dim extension As String = If(chkMp3.Checked, ".mp3", ".wav")
            ' The comparison ignores case, so "test.MP3" is kept as is. A name ending in the other
            ' extension gets this one appended, e.g. "test.wav.mp3".
            If Not inputName.ToLower().EndsWith(extension) Then
                inputName &= extension
            End If

            ' ---- Path builder and existence check  ----
            If Not Directory.Exists(keyerPath) Then
                Directory.CreateDirectory(keyerPath)
            End If

            Dim fullPath As String = Path.Combine(keyerPath, inputName)

            ' ---- File ALREADY exist? User asked for replacement ----
            If File.Exists(fullPath) Then
                Dim answer As DialogResult = MessageBox.Show(Me,
                    $"File '{inputName}' already exists.{vbCrLf}{vbCrLf}Overwrite?",
                    "File exists",
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Question)
                If answer = DialogResult.No Then Return
            End If

            ' ---- Write physical File saved --- ( MP3 - or WAV )
            If chkMp3.Checked Then
                ' WAV -> MP3
                Using wavStream As New MemoryStream(recordedBytes)
                    Using wavReader As New WaveFileReader(wavStream)
                        Using mp3Writer As New LameMP3FileWriter(fullPath, wavReader.WaveFormat, LAMEPreset.STANDARD, Nothing)
                            wavReader.CopyTo(mp3Writer)
                        End Using
                    End Using
                End Using
            Else
                ' WAV
                File.WriteAllBytes(fullPath, recordedBytes)
            End If
            MessageBox.Show(Me, $"Recording saved successfully as {extension.ToUpper}:{vbCrLf}{vbCrLf}{fullPath}", "Info",
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox("Error saving recording: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ' ==============================================================
    '  CAT READY  (universal CAT readiness check)
    '  Shows a message and returns False if CAT is not ready.
    ' ==============================================================
    Private Function CatReady() As Boolean
        ' CAT counts as not ready when either the port is closed or Button13 reads "OFF".
        If Not SerialPort1.IsOpen OrElse Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:KeyDown)", MsgBoxStyle.OkOnly, Nothing)
            Return False
        End If
        Return True
    End Function

    ' ==============================================================
    '  STOP ALL AUDIO  (Escape Panic)
    ' ==============================================================
    Private Sub StopAllAudio()
        ' 1. Repeat: cuts, doesn't restart
        StopRepeat(True)
        ' 2. playbackTx: KEY=0 + full cleanup ----
        If isPlayingTx Then
            ' AbortTx also stops monitor playback, so step 4 only runs when no TX was active.
            AbortTx()
        End If
        ' 3. Recording
        If isRecording Then
            CleanupRecording()
            SetRecButtonIdle()
        End If
        ' 4. Playback monitor
        If isPlaying Then
            CleanupPlayback()
            SetPlayButtonIdle()
        End If
    End Sub

    ' ==============================================================
    ' GET REPEAT NUD  (locates the nudRepeat of KeyFn)
    ' ==============================================================
    Private Function GetRepeatNud(n As Integer) As NumericUpDown
        Dim matches = Me.Controls.Find("NudRepeatF" & CStr(n), True)
        If matches.Length > 0 Then Return TryCast(matches(0), NumericUpDown)
        Return Nothing
    End Function

    Private Function GetRepeatSeconds(n As Integer) As Double
        Dim nud = GetRepeatNud(n)
        ' A missing control counts as 0 seconds, which means no repeat.
        If nud Is Nothing Then Return 0
        Return Convert.ToDouble(nud.Value)
    End Function

    ' ==============================================================
    '  KEY BASE COLORS  (Caches in RAM the original color of the KeyFn button)
    ' ==============================================================
    Private Sub CacheKeyBaseColors()
        ' The colours are cached once, before any key is painted gold. Otherwise gold would be
        ' stored as the base colour.
        If keyBaseCached Then Return
        For i As Integer = 1 To 12
            Dim b = FindKeyButton(i)
            If Not b Is Nothing Then
                keyBaseBack(i) = b.BackColor
                keyBaseFore(i) = b.ForeColor
            End If
        Next
        keyBaseCached = True
    End Sub

    ' ==============================================================
    ' REFRESH KEY COLOR  (color of the button based on the state: repeat / not)
    ' ==============================================================
    Private Sub RefreshKeyColor(n As Integer)
        If n < 1 OrElse n > 12 Then Return
        CacheKeyBaseColors()
        Dim btn = FindKeyButton(n)
        If btn Is Nothing Then Return
        ' we never touch the button during TX
        If Not txKeyBtn Is Nothing AndAlso ReferenceEquals(txKeyBtn, btn) Then Return
        If GetRepeatSeconds(n) > 0 Then
            btn.BackColor = Color.Gold            ' yellow indicates the repeat ready
            btn.ForeColor = Color.Black
        Else
            btn.BackColor = keyBaseBack(n)
            btn.ForeColor = keyBaseFore(n)
        End If
    End Sub

    ' ==============================================================
    '  REPEAT  (Start / Stop)
    ' ==============================================================
    Private Sub StartRepeat(n As Integer)

        Dim delaySecs As Double = GetRepeatSeconds(n)
        ' A zero or negative delay arms no timer and only resets the button colour.
        If delaySecs <= 0 Then
            RefreshKeyColor(n)
            Return
        End If

        ' ---- One loop at a time: reset the previous countdown ----
        StopRepeat(False)

        currentRepeatKey = n
        repeatTargetBtn = FindKeyButton(n)

        ' Visual feedback: yellow = active repetition countdown
        RefreshKeyColor(n)

        ' ---- interval = seconds * 1000 (timer in ms) ----
        repeatTimer.Interval = CInt(delaySecs * 1000)
        repeatTimer.Start()
    End Sub

    Private Sub StopRepeat(Optional restoreColors As Boolean = True)
        repeatTimer.Stop()
        Dim prev = currentRepeatKey
        currentRepeatKey = Nothing
        repeatTargetBtn = Nothing
        If restoreColors AndAlso prev.HasValue Then RefreshKeyColor(prev.Value)
    End Sub

    ' ==============================================================
    '  repeatTimer TICK  (the selected amount of time ends, we recall playKeyFile)
    ' ==============================================================
    Private Sub repeatTimer_Tick(sender As Object, e As EventArgs) Handles repeatTimer.Tick
        ' One-shot: the timer is re-armed only by the next normal FinishTx.
        repeatTimer.Stop()
        If Not currentRepeatKey.HasValue Then Return

        ' PlayKeyFile stops the repeat first. If no file is found, or TX fails to start, the loop
        ' ends here.
        PlayKeyFile(currentRepeatKey.Value)
        ' A stopped play / missing file -> the repeat does not continue.
    End Sub

    ' ==============================================================
    '  NumericUpDown ValueChanged  (Repeat for each slot).
    ' ==============================================================
    Private Sub NudRepeat_ValueChanged(sender As Object, e As EventArgs) Handles _
            NudRepeatF1.ValueChanged, NudRepeatF2.ValueChanged, NudRepeatF3.ValueChanged,
            NudRepeatF4.ValueChanged, NudRepeatF5.ValueChanged, NudRepeatF6.ValueChanged,
            NudRepeatF7.ValueChanged, NudRepeatF8.ValueChanged, NudRepeatF9.ValueChanged,
            NudRepeatF10.ValueChanged, NudRepeatF11.ValueChanged, NudRepeatF12.ValueChanged

        ' This avoids stopping repeats or repainting keys while settings are loading.
        If isLoading Then Return
        Dim nud As NumericUpDown = CType(sender, NumericUpDown)
        Dim keyNum As Integer
        ' "NudRepeatF7" gives 7.
        If Not Integer.TryParse(nud.Name.Substring("NudRepeatF".Length), keyNum) Then Return

        ' If the repetition for that slot was active and I turn it off (or to 0), STOP it
        If currentRepeatKey.HasValue AndAlso currentRepeatKey.Value = keyNum AndAlso nud.Value = 0 Then
            StopRepeat(False)
        End If

        ' Updates color of the button (gold if active, base color if disabled)
        RefreshKeyColor(keyNum)
    End Sub

    ' ==============================================================
    '  FIND KEY BUTTON  (Use it to find the buttons BtKeyF1..12)
    ' =====================================================
    Private Function FindKeyButton(n As Integer) As Button
        Dim matches = Me.Controls.Find("BtKeyF" & CStr(n), True)
        If matches.Length > 0 Then Return TryCast(matches(0), Button)
        Return Nothing
    End Function

    ' ==============================================================
    '  PLAY KEY FILE IF MODE  (KeyFn, only when the keyer mode is on)
    ' ==============================================================
    Private Function PlayKeyFileIfMode(n As Integer) As Boolean
        If Not ChkPlayKeyer.Checked Then Return False
        PlayKeyFile(n)
        Return True
    End Function

    ' ==============================================================
    '  PLAY KEY FILE  (KeyFn)
    ' ==============================================================
    Private Sub PlayKeyFile(n As Integer)
        Try
            ' ---- Reset the repetition ----
            StopRepeat(True)

            Dim btn = FindKeyButton(n)

            ' ---- If I am running THIS PlayKey in TX, Kill=global interrupt ----
            If isPlayingTx AndAlso Not txKeyBtn Is Nothing AndAlso ReferenceEquals(txKeyBtn, btn) Then
                AbortTx()
                Return
            End If

            ' ---- Check that the file exists (grab on .WAV or .MP3 as configured) ----
            Dim rawFilename As String = Path.Combine(keyerPath, "KeyF" & CStr(n))
            Dim primaryExt As String = If(chkMp3.Checked, ".mp3", ".wav")
            Dim fallbackExt As String = If(chkMp3.Checked, ".wav", ".mp3")
            Dim filename As String = ""
            ' Example: with MP3 checked, KeyF3.mp3 is tried first, then KeyF3.wav.
            If File.Exists(rawFilename & primaryExt) Then
                filename = rawFilename & primaryExt
            ElseIf File.Exists(rawFilename & fallbackExt) Then
                filename = rawFilename & fallbackExt
            End If
            ' No file means a silent return. The repeat has already been stopped, so the loop
            ' ends.
            If String.IsNullOrEmpty(filename) Then Return

            ' ---- Limit on the file size ----
            Dim fi As New IO.FileInfo(filename)
            ' The limit is 50 * 1024 * 1024 = 52,428,800 bytes. It is checked before anything else
            ' is stopped, so an oversized file leaves the current activity running.
            If fi.Length > 50 * 1024 * 1024 Then   ' 50 MB
                MsgBox("File too large (max 50 MB): " & fi.Name, MsgBoxStyle.Exclamation)
                Return
            End If

            ' ---- Stop/kill of everything else running ----
            If isPlayingTx Then AbortTx()
            If isRecording Then
                CleanupRecording()
                SetRecButtonIdle()
            End If
            If isPlaying Then
                CleanupPlayback()
                SetPlayButtonIdle()
            End If

            ' ---- Reads bytes and normalizes to WAV ----
            Dim wavBytes As Byte()
            Dim ext As String = Path.GetExtension(filename).ToLower()
            If ext = ".mp3" Then
                Using mp3Stream As New MemoryStream(File.ReadAllBytes(filename))
                    Using mp3Reader As New Mp3FileReader(mp3Stream)
                        Using wavOut As New MemoryStream()
                            ' BeginTx reads WAV bytes through WaveFileReader, so an MP3 is decoded
                            ' to WAV in memory first.
                            WaveFileWriter.WriteWavFileToStream(wavOut, mp3Reader)
                            wavBytes = wavOut.ToArray()
                        End Using
                    End Using
                End Using
            Else
                wavBytes = File.ReadAllBytes(filename)
            End If

            ' ---- from this point we are in total control of the GUI ----
            BeginTx(wavBytes, btn)

        Catch ex As Exception
            MsgBox("Error playing KeyF" & n & ": " & ex.Message, MsgBoxStyle.Critical)
            AbortTx()
        End Try
    End Sub

    ' ==============================================================
    '  KEY SHORTCUTS  +  ESCAPE PANIC
    ' ==============================================================
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Modifiers are stripped, so Ctrl+F1 counts as F1 for the beep, sections 1 and 2, and
        ' heldKey.
        Dim key As Keys = keyData And Keys.KeyCode

        ' ---- 0) BEEP MON keys: F1..F12, Escape and Space beep ----
        If ChkMonBeep.Checked Then
            If (key >= Keys.F1 AndAlso key <= Keys.F12) OrElse key = Keys.Escape OrElse key = Keys.Space Then

                ' defaults (if the entered values are not valid)
                Dim ht As UInteger = 700        ' Pitch
                Dim dms As UInteger = 50        ' Duration

                Dim tval As UInteger
                ' A value that is not a number or is out of range falls back to 700 Hz or 50 ms,
                ' and the box is reset to that value.
                If UInteger.TryParse(TxtBeepHz.Text, tval) AndAlso CDec(tval) >= TxtBeepHz.Minimum AndAlso CDec(tval) <= TxtBeepHz.Maximum Then
                    ht = tval
                Else
                    TxtBeepHz.Text = ht.ToString()
                End If

                Dim mval As UInteger
                If UInteger.TryParse(TxtBeepMs.Text, mval) AndAlso CDec(mval) >= TxtBeepMs.Minimum AndAlso CDec(mval) <= TxtBeepMs.Maximum Then
                    dms = mval
                Else
                    TxtBeepMs.Text = dms.ToString()
                End If

                ' beep on key press
                Beep(ht, dms)
            End If
        End If

        ' ---- 0.1) HOTKEY autorepeat filter: if the same key is already
        ' held down (sets heldKey in keydown, reset on keyup), ignore repeats.
        If key = heldKey AndAlso (msg.LParam.ToInt64() And &H40000000L) <> 0 Then Return True

        ' ---- 1) REC / PLAY / PLAY TX / LOAD / SAVE shortcuts (F1..F5, Escape) ----
        If ChkRecPlaySave.Checked Then
            ' When several modes are checked, this section takes F1..F5 and Escape first. F6..F12
            ' fall through to the keyer.
            Select Case key
                Case Keys.F1
                    heldKey = key
                    ' BeginInvoke runs the handler after key processing returns, so its message
                    ' boxes do not open inside ProcessCmdKey.
                    BeginInvoke(New Action(Sub() btnRec_Click(Nothing, Nothing))) : Return True
                Case Keys.F2
                    heldKey = key
                    BeginInvoke(New Action(Sub() btnPlay_Click(Nothing, Nothing))) : Return True
                Case Keys.F3
                    heldKey = key
                    BeginInvoke(New Action(Sub() btnPlayTx_Click(Nothing, Nothing))) : Return True
                Case Keys.F4
                    heldKey = key
                    BeginInvoke(New Action(Sub() btnLoad_Click(Nothing, Nothing))) : Return True
                Case Keys.F5
                    heldKey = key
                    BeginInvoke(New Action(Sub() btnSave_Click(Nothing, Nothing))) : Return True
                Case Keys.Escape
                    heldKey = key
                    StopAllAudio() : Return True
            End Select
        End If

        ' ---- 2) PLAY KEY ----
        If ChkPlayKeyer.Checked Then
            If key >= Keys.F1 AndAlso key <= Keys.F12 Then
                heldKey = key
                ' Keys.F1 to Keys.F12 are consecutive, so F1 gives 1 and F12 gives 12.
                PlayKeyFile(key - Keys.F1 + 1)
                Return True
            End If
            If key = Keys.Escape Then
                heldKey = key
                StopAllAudio() : Return True
            End If
        End If

        ' ---- 3) FH2 keyer (audio FILES KEYER 1..5), CTRL = repeat ----
        If ChkFH2.Checked Then
            ' keyData keeps its modifiers here, so Ctrl+Fn can be told apart from Fn.
            Select Case keyData
                Case Keys.Escape
                    heldKey = key
                    ChkRPT.Checked = False
                    KeyerESC() : ChkRPT.Checked = False : Return True
                Case Keys.F1 : heldKey = key : ChkRPT.Checked = False : KeyerF1() : Return True
                Case Keys.F2 : heldKey = key : ChkRPT.Checked = False : KeyerF2() : Return True
                Case Keys.F3 : heldKey = key : ChkRPT.Checked = False : KeyerF3() : Return True
                Case Keys.F4 : heldKey = key : ChkRPT.Checked = False : KeyerF4() : Return True
                Case Keys.F5 : heldKey = key : ChkRPT.Checked = False : KeyerF5() : Return True
                ' Ctrl+Fn only selects keyer slot n and turns repeat on. It plays nothing itself.
                Case Keys.F1 Or Keys.Control
                    heldKey = key
                    CmbKeyer.Text = "1" : ChkRPT.Checked = True : Return True
                Case Keys.F2 Or Keys.Control
                    heldKey = key
                    CmbKeyer.Text = "2" : ChkRPT.Checked = True : Return True
                Case Keys.F3 Or Keys.Control
                    heldKey = key
                    CmbKeyer.Text = "3" : ChkRPT.Checked = True : Return True
                Case Keys.F4 Or Keys.Control
                    heldKey = key
                    CmbKeyer.Text = "4" : ChkRPT.Checked = True : Return True
                Case Keys.F5 Or Keys.Control
                    heldKey = key
                    CmbKeyer.Text = "5" : ChkRPT.Checked = True : Return True
            End Select
        End If

        ' ---- 4) SPACE = RXTX (only if CAT is ready) ----
        If key = Keys.Space AndAlso ChkSpacePTT.Checked Then
            heldKey = key
            If CatReady() Then
                RxTx()
            End If
            ' Space is consumed even when CAT is not ready, so it never reaches the focused
            ' control.
            Return True
        End If

        ' ---- 4.99) Everything else: Base Form handling (Form KeyPreview = True) ----
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ' ==============================================================
    '  KEY UP  (release of global hotkeys, autorepeat filter reset)
    ' ==============================================================
    Private Sub FrmCAT_KeyUpAudio(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Releasing the held key re-enables it. This relies on KeyPreview so the form sees KeyUp.
        If e.KeyCode = heldKey Then
            heldKey = Keys.None
        End If
    End Sub

End Class
