' Lists the active playback and capture audio devices in two combo boxes, then shows and sets each
' chosen device's master volume through a label and a track bar on a 0 to 100 scale. At load, the
' chosen indices are read back from application settings and fall back to 0 when out of range.
' Changing a selection refreshes that device's volume controls, and scrolling a track bar writes
' the new level to the device. At closing, the indices are saved and the player and recorder are
' disposed. A check box keeps the form on top or releases it.
Imports NAudio.CoreAudioApi
Imports NAudio.Wave
Public Class FrmVolume
    ''' <summary>
    ''' Each device list is filled in step with its combo box, so item i in the combo box is device
    ''' i in the list, which is how a selected index finds its device.
    ''' </summary>
    Dim audioDevicesPlayback As New List(Of MMDevice)()
    Dim audioDevicesRecording As New List(Of MMDevice)()
    Dim audioPlayer As WaveOutEvent
    Dim audioRecorder As WaveInEvent
    ''' <summary>
    ''' These indices are read by the volume handlers and written to settings when the form closes.
    ''' </summary>
    Dim selectedPlaybackDeviceIndex As Integer
    Dim selectedRecordingDeviceIndex As Integer
    Private Sub FrmVolume_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    ''' <summary>
    ''' Both this method and FrmVolume_Load handle the form's Load event, so both run at load.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Inizializza le liste dei dispositivi audio
        Dim enumerator As New MMDeviceEnumerator()
        Dim devicesPlayback = enumerator.EnumerateAudioEndPoints(DataFlow.Render, DeviceState.Active)
        For Each device As MMDevice In devicesPlayback
            audioDevicesPlayback.Add(device)
            cboPlaybackDevices.Items.Add(device.FriendlyName)
        Next
        enumerator.Dispose()
        Dim enumeratorRecording = New MMDeviceEnumerator()
        Dim devicesRecording = enumeratorRecording.EnumerateAudioEndPoints(DataFlow.Capture, DeviceState.Active)
        For Each device As MMDevice In devicesRecording
            audioDevicesRecording.Add(device)
            cboRecordingDevices.Items.Add(device.FriendlyName)
        Next
        enumeratorRecording.Dispose()

        ' Imposta gli indici iniziali delle schede audio
        selectedPlaybackDeviceIndex = My.Settings.PlaybackDeviceIndex
        ' Setting SelectedIndex raises SelectedIndexChanged, which loads the volume controls. A
        ' saved index of 3 with only two devices fails the range check and becomes 0.
        If selectedPlaybackDeviceIndex >= 0 AndAlso selectedPlaybackDeviceIndex < cboPlaybackDevices.Items.Count Then
            cboPlaybackDevices.SelectedIndex = selectedPlaybackDeviceIndex
        Else
            selectedPlaybackDeviceIndex = 0
        End If

        selectedRecordingDeviceIndex = My.Settings.RecordingDeviceIndex
        If selectedRecordingDeviceIndex >= 0 AndAlso selectedRecordingDeviceIndex < cboRecordingDevices.Items.Count Then
            cboRecordingDevices.SelectedIndex = selectedRecordingDeviceIndex
        Else
            selectedRecordingDeviceIndex = 0
        End If

        ' Imposta le schede audio iniziali
        If cboPlaybackDevices.Items.Count > 0 AndAlso cboRecordingDevices.Items.Count > 0 Then
            cboPlaybackDevices.SelectedIndex = selectedPlaybackDeviceIndex
            cboRecordingDevices.SelectedIndex = selectedRecordingDeviceIndex
        Else
            MessageBox.Show("Nessuna scheda audio disponibile.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Execution continues after Close, so the player and recorder below are still created.
            Me.Close()
        End If

        'Volume
        audioPlayer = New WaveOutEvent()
        audioRecorder = New WaveInEvent()
        ' These handlers are detached before disposal, both when recording stops and when the form
        ' closes.
        AddHandler audioRecorder.DataAvailable, AddressOf AudioRecorderDataAvailable
        AddHandler audioRecorder.RecordingStopped, AddressOf AudioRecorderStopped

    End Sub
    Private Sub cboPlaybackDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPlaybackDevices.SelectedIndexChanged
        selectedPlaybackDeviceIndex = cboPlaybackDevices.SelectedIndex
        UpdatePlaybackVolumeControls()
    End Sub
    Private Sub cboRecordingDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRecordingDevices.SelectedIndexChanged
        selectedRecordingDeviceIndex = cboRecordingDevices.SelectedIndex
        UpdateRecordingVolumeControls()
    End Sub

    Private Sub UpdatePlaybackVolumeControls()
        Dim playbackDevice = audioDevicesPlayback(selectedPlaybackDeviceIndex)
        ' The device level is a scalar from 0 to 1, so multiplying by 100 gives a percentage that
        ' CInt rounds. For example, 0.73 becomes 73%, and the track bar gets the same value.
        lblPlaybackVolume.Text = $"{CInt(playbackDevice.AudioEndpointVolume.MasterVolumeLevelScalar * 100)}%"

        trackPlaybackVolume.Value = CInt(playbackDevice.AudioEndpointVolume.MasterVolumeLevelScalar * 100)
    End Sub

    Private Sub UpdateRecordingVolumeControls()
        Dim RecordingDevice = audioDevicesRecording(selectedRecordingDeviceIndex)
        lblRecordingVolume.Text = $"{CInt(RecordingDevice.AudioEndpointVolume.MasterVolumeLevelScalar * 100)}%"

        trackRecordingVolume.Value = CInt(RecordingDevice.AudioEndpointVolume.MasterVolumeLevelScalar * 100)
    End Sub

    Private Sub trackPlaybackVolume_Scroll(sender As Object, e As EventArgs) Handles trackPlaybackVolume.Scroll
        Dim playbackDevice As MMDevice = audioDevicesPlayback(selectedPlaybackDeviceIndex)
        ' The track bar value is scaled back to the device range, so 40 becomes a level of 0.4.
        ' The label is rebuilt from that level and shows 40%.
        Dim newVolume As Single = trackPlaybackVolume.Value / 100.0F

        playbackDevice.AudioEndpointVolume.MasterVolumeLevelScalar = newVolume
        lblPlaybackVolume.Text = $"{CInt(newVolume * 100)}%"
    End Sub
    Private Sub trackRecordingVolume_Scroll(sender As Object, e As EventArgs) Handles trackRecordingVolume.Scroll
        Dim recordingDevice As MMDevice = audioDevicesRecording(selectedRecordingDeviceIndex)
        Dim newVolume As Single = trackRecordingVolume.Value / 100.0F

        recordingDevice.AudioEndpointVolume.MasterVolumeLevelScalar = newVolume
        lblRecordingVolume.Text = $"{CInt(newVolume * 100)}%"
    End Sub

    Private Sub AudioRecorderDataAvailable(sender As Object, e As WaveInEventArgs)
        ' Qui puoi gestire i dati audio in arrivo
    End Sub

    ''' <summary>
    ''' Both handlers are detached before disposal, so the disposed recorder no longer calls this
    ''' form.
    ''' </summary>
    Private Sub AudioRecorderStopped(sender As Object, e As StoppedEventArgs)
        If audioRecorder IsNot Nothing Then
            RemoveHandler audioRecorder.DataAvailable, AddressOf AudioRecorderDataAvailable
            RemoveHandler audioRecorder.RecordingStopped, AddressOf AudioRecorderStopped
            audioRecorder.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The indices are saved before the audio objects are released, so the next load restores the
    ''' last selection, including a fallback of 0.
    ''' </summary>
    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.PlaybackDeviceIndex = selectedPlaybackDeviceIndex
        My.Settings.RecordingDeviceIndex = selectedRecordingDeviceIndex
        My.Settings.Save()


        ' Rimuovi i riferimenti ai dispositivi audio
        If audioPlayer IsNot Nothing Then audioPlayer.Dispose()
        If audioRecorder IsNot Nothing Then
            RemoveHandler audioRecorder.DataAvailable, AddressOf AudioRecorderDataAvailable
            RemoveHandler audioRecorder.RecordingStopped, AddressOf AudioRecorderStopped
            audioRecorder.Dispose()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' TopMost follows the check box, which keeps the form above other windows while it is
        ' checked.
        If CheckBox1.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If


    End Sub
End Class
