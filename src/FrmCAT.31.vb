' Handles the form's audio controls: three mutually exclusive mode checkboxes, loading a WAV or
' MP3 file into the shared recordedBytes buffer, volume scrollbars, settings checkboxes, beep
' frequency and duration entry, the keyer folder button and the clear button. The handlers share
' form-wide state such as isLoading, modeChanging, isPlaying, isPlayingTx, isRecording and the
' gain fields. Loading a file first stops any TX, recording or local playback, so the buffer is
' not replaced while a stream is still using it. While isLoading is set, the settings handlers
' return early, so restoring saved values does not write them back.
Imports System.IO
Imports NAudio.Wave
Imports NAudio.Lame
Imports NAudio.Wave.SampleProviders

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One player serves both TX playback and local playback. The volume handlers use isPlayingTx
    ''' to decide whether it gets txVolume or monitorVolume.
    ''' </summary>
    Private audioPlayer As WaveOutEvent
    ''' <summary>
    ''' Besides its name, this value sets how long the CLR button stays green, in milliseconds.
    ''' </summary>
    Const TxTailMs As Integer = 150
    ''' <summary>
    ''' Monitor output player. The monitor slider changes its volume live, for example while
    ''' recording.
    ''' </summary>
    Private audioPlayerMon As WaveOutEvent


    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCLR As Windows.Forms.Button

#Region "Mode checkboxes - audio buttons"
    ''' <summary>
    ''' Makes the three checkboxes act like radio buttons. StopRepeat runs before the guards, so any
    ''' change stops repeating, even during loading. Unchecking the other boxes fires this handler
    ''' again. Those nested calls return at the modeChanging guard, so settings are saved once. For
    ''' example, checking ChkFH2 clears the other two and then saves.
    ''' </summary>
    Private Sub ChkMode_CheckedChanged(sender As Object, e As EventArgs) _
            Handles ChkRecPlaySave.CheckedChanged,
                    ChkPlayKeyer.CheckedChanged,
                    ChkFH2.CheckedChanged

        StopRepeat(True)
        If modeChanging Then Return
        If isLoading Then Return

        Dim caller As CheckBox = DirectCast(sender, CheckBox)

        ' Unchecking the active box returns here, so all three can end up off, and that state is
        ' not saved by this handler.
        If Not caller.Checked Then Return

        modeChanging = True

        If Not ReferenceEquals(caller, ChkRecPlaySave) Then ChkRecPlaySave.Checked = False
        If Not ReferenceEquals(caller, ChkPlayKeyer) Then ChkPlayKeyer.Checked = False
        If Not ReferenceEquals(caller, ChkFH2) Then ChkFH2.Checked = False

        modeChanging = False
        SaveSettings2()
    End Sub
#End Region

#Region "Button load audio file (MP3 o WAV)"
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click

        Try
            ' Stop playback if running
            If isPlayingTx Then
                AbortTx()
            End If

            ' Stop recording if running
            If isRecording Then
                CleanupRecording()
                SetRecButtonIdle()
            End If

            ' Stop audio playback (BtnPlayKeyer)
            If isPlaying Then
                CleanupPlayback()
                SetPlayButtonIdle()
            End If

            Using ofd As New OpenFileDialog
                ofd.Title = "Load Audio file"
                ofd.Filter = "Audio files (*.wav;*.mp3)|*.wav;*.mp3|WAV files (*.wav)|*.wav|MP3 files (*.mp3)|*.mp3"

                If Directory.Exists(keyerPath) Then ofd.InitialDirectory = keyerPath

                If ofd.ShowDialog() <> DialogResult.OK Then Return

                ' Size check before loading
                Dim fi As New System.IO.FileInfo(ofd.FileName)
                ' 52428800 bytes is 50 × 1024 × 1024, which is the 50 MB in the message. The check
                ' runs before any bytes are read.
                If fi.Length > 52428800 Then
                    MsgBox("File too large (max 50 MB).", vbExclamation)
                    Return
                End If

                ' Detect extension
                Dim ext As String = Path.GetExtension(ofd.FileName).ToLower()
                Dim durationSeconds As Double

                ' The MP3 is decoded and rewritten as a WAV stream. This means recordedBytes holds
                ' WAV data whichever format was chosen.
                If ext = ".mp3" Then
                    ' MP3: decodifica su MemoryStream -> WaveFileWriter -> byte[]
                    Using mp3Stream As New MemoryStream(File.ReadAllBytes(ofd.FileName))
                        ' The whole file is read into memory first, so the decoder works on a copy
                        ' rather than on the open file.
                        Using mp3Reader As New Mp3FileReader(mp3Stream)
                            durationSeconds = mp3Reader.TotalTime.TotalSeconds
                            Using ms As New MemoryStream
                                NAudio.Wave.WaveFileWriter.WriteWavFileToStream(ms, mp3Reader)
                                recordedBytes = ms.ToArray()
                            End Using
                        End Using
                    End Using
                Else
                    ' WAV/altro: read bytes as is
                    Dim wavBytes As Byte() = File.ReadAllBytes(ofd.FileName)
                    ' Duration used for the info message
                    Using ms As New MemoryStream(wavBytes, False)
                        ' Parsing the header with WaveFileReader rejects bytes that are not valid
                        ' WAV. It throws before recordedBytes is assigned, so in both branches a
                        ' failed load leaves the previous buffer in place and shows the error from
                        ' the Catch.
                        Using r As New WaveFileReader(ms)
                            durationSeconds = r.TotalTime.TotalSeconds
                        End Using
                    End Using
                    recordedBytes = wavBytes
                End If

                ' The duration is shown with one decimal place. For example, 3.46 s is displayed
                ' as "3.5 s".
                MsgBox("Loaded: " & Path.GetFileName(ofd.FileName) &
                       "  (" & durationSeconds.ToString("0.0") & " s)",
                   vbInformation)
            End Using

        Catch ex As Exception
            MsgBox("Error loading file: " & ex.Message, vbCritical)
        End Try

    End Sub

#End Region

#Region "Play TX on MON checkbox"
    Private Sub ChkPlayTxMonitor_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPlayTxMonitor.CheckedChanged
        If isLoading Then Return
        My.Settings.ChkPlayTxMonitor = ChkPlayTxMonitor.Checked
        SaveSettings2()
    End Sub

#End Region

#Region "Volume input audio HScrollBar"
    Private Sub HScrVolInput_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrVolInput.Scroll
        ' The scrollbar percentage becomes a gain factor; for example, 75 gives 0.75. The setting
        ' is updated but not saved here.
        inputVolume = HScrVolInput.Value / 100.0F
        LblVolInput.Text = HScrVolInput.Value & "%"
        My.Settings.AudioVolInput = HScrVolInput.Value
    End Sub
#End Region

#Region "Volume MONITOR audio HScrollBar"
    Private Sub HScrVolMonitor_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrVolMonitor.Scroll
        monitorVolume = HScrVolMonitor.Value / 100.0F
        LblVolMonitor.Text = HScrVolMonitor.Value & "%"

        ' Regola il volume MON in tempo reale (mentre registra)
        If audioPlayerMon IsNot Nothing Then
            Try
                audioPlayerMon.Volume = monitorVolume
            Catch
            End Try
        End If

        ' Regola il volume do the playback (HamRadio) in realtime
        If isPlaying AndAlso Not isPlayingTx AndAlso audioPlayer IsNot Nothing Then
            Try
                audioPlayer.Volume = monitorVolume
            Catch
            End Try
        End If

        ' Stored in settings without calling Save, unlike the checkbox handlers below.
        My.MySettings.Default.AudioVolMonitor = HScrVolMonitor.Value
    End Sub
#End Region

#Region "Volume TX audio HScrollBar"
    Private Sub HScrVolTx_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrVolTx.Scroll
        txVolume = HScrVolTx.Value / 100.0F
        LblVolTx.Text = HScrVolTx.Value & "%"

        ' TX gain is applied live only during TX playback. Otherwise it is kept for the next
        ' transmission.
        If isPlayingTx AndAlso audioPlayer IsNot Nothing Then
            Try
                audioPlayer.Volume = txVolume
            Catch
            End Try
        End If

        My.MySettings.Default.AudioVolTx = HScrVolTx.Value
    End Sub
#End Region

#Region "Beep on MON checkbox"
    Private Sub ChkMonBeep_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMonBeep.CheckedChanged
        If isLoading Then Return
        My.MySettings.Default.ChkMonBeep = ChkMonBeep.Checked
        My.MySettings.Default.Save()
    End Sub

#End Region

#Region "Save mp3 checkbox"
    Private Sub Chkmp3_CheckedChanged(sender As Object, e As EventArgs) Handles chkMp3.CheckedChanged
        If isLoading Then Return
        My.MySettings.Default.chkMp3 = chkMp3.Checked
        My.MySettings.Default.Save()
    End Sub
#End Region

#Region "NumericUpDow Beep Hz&Ms"
    ' --- KeyPress: blocca tutto tranne cifre e backspace ---
    Private Sub Beep_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtBeepHz.KeyPress, TxtBeepMs.KeyPress
        ' Char.IsControl lets backspace and control keys such as Ctrl+C through. Digits are the
        ' only other keys allowed, so a decimal point or minus sign cannot be typed.
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ' --- TextChanged: clamp immediato se il valore supera il massimo ---
    Private Sub Beep_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBeepHz.TextChanged, TxtBeepMs.TextChanged
        ' Both handled controls are cast to NumericUpDown. If the text does not parse, for example
        ' when it is empty, it is left unchanged. With a Maximum of 3000, typing "30000" resets
        ' the text to "3000" and moves the caret to the end.
        Dim nud = CType(sender, NumericUpDown)
        Dim val As Decimal
        If Decimal.TryParse(nud.Text, val) Then
            If val > nud.Maximum Then
                nud.Text = nud.Maximum.ToString()
                nud.Select(nud.Text.Length, 0)
            End If
        End If
    End Sub

    ' --- Validated: clamp finale e commit ---
    Private Sub Beep_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBeepHz.Validated, TxtBeepMs.Validated
        Dim nud = CType(sender, NumericUpDown)
        Dim val As Decimal
        ' Empty or unparseable text falls back to Minimum. Below-range values are raised to
        ' Minimum and above-range values lowered to Maximum before the value is set.
        If Not Decimal.TryParse(nud.Text, val) Then val = nud.Minimum

        If val < nud.Minimum Then val = nud.Minimum
        If val > nud.Maximum Then val = nud.Maximum

        nud.Value = val
    End Sub

#End Region

    Private Sub BtOpenKeyerFolder_Click(sender As Object, e As EventArgs) Handles BtOpenKeyerFolder.Click

        Try
            ' If the folder exists, it opens in Explorer. Otherwise the user is offered to create
            ' it, and a creation error gets its own message, separate from the outer one.
            If Directory.Exists(keyerPath) Then
                Diagnostics.Process.Start("explorer.exe", keyerPath)
            Else
                Dim answer As DialogResult = MessageBox.Show(Me, "The audio files folder does not exist yet:" & vbCrLf & vbCrLf &
                                    keyerPath & vbCrLf & vbCrLf &
                                    "Do you want to create it now?",
                                    "Folder not found", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If answer = DialogResult.Yes Then
                    Try
                        Directory.CreateDirectory(keyerPath)
                        MessageBox.Show(Me, "Folder created successfully:" & vbCrLf & vbCrLf & keyerPath, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch exCreate As Exception
                        MsgBox("Error creating folder: " & exCreate.Message, vbCritical)
                    End Try
                End If
            End If
        Catch ex As Exception
            MsgBox("Error opening folder: " & ex.Message, vbCritical)
        End Try

    End Sub

#Region "Btn CLR"
    ''' <summary>
    ''' All audio is stopped before the buffer is dropped, so nothing is left playing from it.
    ''' DoEvents repaints the green colour before Sleep blocks the UI thread for TxTailMs, then the
    ''' original colour is restored.
    ''' </summary>
    Private Sub btnCLR_Click(sender As Object, e As EventArgs) Handles btnCLR.Click
        StopAllAudio()
        recordedBytes = Nothing
        Dim originalColor As Color = btnCLR.BackColor
        btnCLR.BackColor = Color.LightGreen
        Application.DoEvents()
        System.Threading.Thread.Sleep(TxTailMs)
        btnCLR.BackColor = originalColor
    End Sub
#End Region

End Class
