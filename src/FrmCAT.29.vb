' Handles a set of main-form events: a temperature watchdog that powers off after four consecutive
' ticks over a threshold, PTT port selection, tune-power entry, and narrow-filter and macro
' buttons that write commands through SafeWrite. A proportional zoom scales every control from a
' size snapshot taken by SalvaValoriBase, so ApplicaZoom does nothing until that snapshot exists.
' The audio keyer records 48 kHz 16-bit stereo input into an in-memory WAV. NAudio's capture
' thread writes the samples, and the UI thread starts and stops the recording. Both sides guard
' the writer and stream with recLock, and the finished bytes are left in recordedBytes for
' playback.
Imports System.IO
Imports System.Threading
Imports NAudio.Wave

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


#Region "DICHIARAZIONE VARIABILI"

#Region "Audio Recorder"

    ' Recording
    Private audioRecorder As WaveInEvent
    ''' <summary>
    ''' Created in btnRec_Click and disposed in CleanupRecording. It is also written from the
    ''' capture callback, so every access to it is made inside SyncLock recLock.
    ''' </summary>
    Private audioWriter As WaveFileWriter
    ''' <summary>
    ''' Backing store for audioWriter. CleanupRecording reads it into recordedBytes after the writer
    ''' is disposed, then sets it to Nothing.
    ''' </summary>
    Private recStream As MemoryStream

    ' State flags

    ' Tx state

    ' Shared countdown tracking - only set for MON (btnPlay) operations

#End Region
#End Region

    ''' <summary>
    ''' Compared against the threshold in TextBox16 on each Timer8 tick. While it is below the
    ''' threshold, the auto power off counter advances.
    ''' </summary>
    Private HTemp As Integer


    ''' <summary>
    ''' Only thresholds from 20 to 50 are accepted. Each qualifying tick adds one to TempCounter and
    ''' tints Label286. On the fourth tick the timer is stopped and ONeOFF runs. Any non-qualifying
    ''' tick sends the counter back to 0.
    ''' </summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        'Check Temperature every 1 sec
        If IsNumeric(TextBox16.Text) = True AndAlso
        CInt(TextBox16.Text) >= 20 AndAlso
        CInt(TextBox16.Text) <= 50 Then

            Dim NewTemp As Integer = CInt(TextBox16.Text)

            If HTemp < NewTemp Then
                TempCounter += 1  ' Increment the counter when the temperature is lower

                ' FLUID GRADIENT: 4 decrementing shades over 4 seconds
                Select Case TempCounter
                    ' TempCounter has already been incremented when this Select runs, so the
                    ' sequence seen per tick is 1, 2, 3, then 4.
                    Case 0
                        Label286.BackColor = Color.FromArgb(255, 100, 100)  ' Bright pink
                    Case 1
                        Label286.BackColor = Color.FromArgb(255, 130, 130)  ' Transition to pink
                    Case 2
                        Label286.BackColor = Color.FromArgb(255, 192, 192)  ' Transition to light pink
                    Case 3, 4
                        Label286.BackColor = Color.FromArgb(192, 255, 192)  ' Light green
                End Select

                ' At 4 ticks the counter is reset after ONeOFF, so the next time the timer starts
                ' the count begins again from 0.
                If TempCounter >= 4 Then
                    Timer8.Stop()
                    ONeOFF()

                    ' Reset label to original warning state
                    Label286.BackColor = Color.FromArgb(255, 100, 100)  ' return to original pink
                    Label286.Text = "AUTO POWER OFF " & vbNewLine & "CHECK (0/4s) <" &
                    TextBox16.Text & "°C" & vbNewLine & "TEMPERATURE: " & LblTEMP.Text
                    TempCounter = 0
                Else
                    Label286.Text = "AUTO POWER OFF" & vbNewLine &
                    "CHECK (" & TempCounter & "/4s) <" &
                    TextBox16.Text & "°C" & vbNewLine & "TEMPERATURE: " & LblTEMP.Text
                End If
            Else
                ' Reset the counter when temperature returns to normal
                TempCounter = 0
                Label286.BackColor = Color.FromArgb(255, 100, 100)  ' return to original pink
                Label286.Text = "AUTO POWER OFF" & vbNewLine &
                "CHECK (0/4s) <" &
                TextBox16.Text & "°C" & vbNewLine &
                "TEMPERATURE: " & LblTEMP.Text
            End If
        Else
            ' An empty, non-numeric or out-of-range threshold is replaced with 38. That assignment
            ' raises TextChanged, which calls BottoneRossoSave.
            TextBox16.Text = "38"
        End If
    End Sub


    ''' <summary>
    ''' Manual override: stops the watchdog, zeroes both Temperatura and TempCounter, then calls
    ''' ONeOFF.
    ''' </summary>
    Private Sub Label286_Click(sender As Object, e As EventArgs) Handles Label286.Click
        Timer8.Stop()
        Temperatura = 0
        TempCounter = 0
        ONeOFF()
    End Sub


    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' On Error Resume Next means a failure to launch the browser is silently ignored.
        On Error Resume Next
        System.Diagnostics.Process.Start("http://ftdxcat.example/ftdx101cat/faq.htm")
    End Sub


    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles TextBox16.TextChanged
        BottoneRossoSave()
    End Sub

    ''' <summary>
    ''' One handler serves five buttons. Each CWbtN is mapped by name to TxtKMN, and a closing brace
    ''' is appended to that box's text.
    ''' </summary>
    Private Sub CWbt_Click(sender As Object, e As EventArgs) Handles CWbt5.Click,
                                                                    CWbt4.Click,
                                                                    CWbt3.Click,
                                                                    CWbt2.Click,
                                                                    CWbt1.Click

        Dim btn As Button = sender ' Get clicked button from sender

        Dim txtControl As TextBox = Nothing ' Find TextBox based on the clicked button's name
        Select Case btn.Name
            Case "CWbt1"
                txtControl = TxtKM1
            Case "CWbt2"
                txtControl = TxtKM2
            Case "CWbt3"
                txtControl = TxtKM3
            Case "CWbt4"
                txtControl = TxtKM4
            Case "CWbt5"
                txtControl = TxtKM5
        End Select

        If txtControl IsNot Nothing Then ' Check if a valid TextBox is associated with the clicked button
            ' First trim the existing text in the TextBox
            txtControl.Text = Trim(txtControl.Text)
            If txtControl.Text.EndsWith("}") Then ' Check if the text in the TextBox ends with "}"
                MessageBox.Show("The text already ends with '}', no changes needed.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information) 'if closed BKT
            Else
                txtControl.Text &= "}" ' Append "}" if it doesn't already end with it
            End If
        End If
    End Sub

    Private Sub Button13_Paint(sender As Object, e As PaintEventArgs) Handles Button13.Paint
        Dim g = e.Graphics
        ' Draw a border around the control's perimeter
        Using pen As New Pen(Color.White, 2)
            ' The pen is 2 px wide and centred on the path, so drawing from 1,1 with width and
            ' height reduced by 3 keeps the whole stroke inside the button's client area.
            g.DrawRectangle(pen, 1, 1, Button13.Width - 3, Button13.Height - 3)
        End Using
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("https://ftdxcat.example/dxclusterclick")
    End Sub

    Private Sub Label35_Click(sender As Object, e As EventArgs) Handles Label35.Click
        'IN TRASMISSIONE SWITCH METER
        If IDrtx = "FTX1" Then
            ' The label text itself stores the selected meter and is toggled only when IDrtx
            ' matches one specific value; for any other value clicks do nothing.
            If Label35.Text = "SELECT METER 1" Then
                Label35.Text = "SELECT METER 2"
            Else
                Label35.Text = "SELECT METER 1"
            End If
        End If
    End Sub


    Private Sub Button207_Click(sender As Object, e As EventArgs) Handles Button207.Click
        AzioneButton148()
    End Sub

    ''' <summary>
    ''' isLoading suppresses this handler while settings are restored, so loading a saved port does
    ''' not reopen it or pop message boxes.
    ''' </summary>
    Private Sub CmbPortPTT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPortPTT.SelectedIndexChanged
        If isLoading Then Exit Sub ' se stiamo caricando i settings, ignora

        ' An entry prefixed with "CAT>" means PTT goes over the CAT link. The separate PTT port is
        ' closed with RTS and DTR dropped first, and the RTS/DTR choice is hidden and cleared.
        If CmbPortPTT.Text.StartsWith("CAT>") Then
            Try
                If SerialPort4.IsOpen Then
                    SerialPort4.RtsEnable = False
                    SerialPort4.DtrEnable = False
                    SerialPort4.Close()
                End If
            Catch ex As Exception
                MsgBox("Error closing COM port: " & ex.Message, vbExclamation)
            End Try

            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False
            RadioButtonRtsPTT.Visible = False
            RadioButtonDtrPTT.Visible = False

            SaveSettings2()
            Exit Sub
        End If
        ' For a real COM port, any open port is closed before PortName is changed, because the
        ' name cannot be changed while the port is open.
        Try
            ' Close COM port if it is already open
            If SerialPort4.IsOpen Then
                SerialPort4.RtsEnable = False
                SerialPort4.DtrEnable = False
                SerialPort4.Close()
            End If

            ' Show PTT options
            RadioButtonRtsPTT.Visible = True
            RadioButtonDtrPTT.Visible = True

            ' Assign selected port
            SerialPort4.PortName = CmbPortPTT.Text
            ' RTS and DTR are set low both before and after Open, so neither line is left asserted
            ' once the port is opened.
            SerialPort4.RtsEnable = False
            SerialPort4.DtrEnable = False
            ' Apri porta
            SerialPort4.Open()
            SerialPort4.RtsEnable = False
            SerialPort4.DtrEnable = False
            MsgBox("CHECK RTS or DTR", vbExclamation)
        Catch ex As Exception
            ' On failure the message uses the PortName just assigned. Execution still falls
            ' through to SaveSettings2, so the selection is saved even when the port did not open.
            MsgBox("Error opening COM port " & SerialPort4.PortName & ": " & ex.Message, vbExclamation)
        End Try

        ' Save PTT selection to settings
        SaveSettings2()
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons. The choice is saved only while the CAT port is open and
    ''' Button13 is not "OFF"; otherwise the user is only warned. In both cases the lines on
    ''' SerialPort4 are left low.
    ''' </summary>
    Private Sub RadioButtonPTT_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonRtsPTT.CheckedChanged, RadioButtonDtrPTT.CheckedChanged
        If isLoading Then Exit Sub ' se stiamo caricando i settings, ignora
        If (Not SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("OPEN CAT RADIO COM (Ref:RadioBtnPTTDtr/Rts)")
        Else
            SerialPort4.RtsEnable = False
            SerialPort4.DtrEnable = False
            SaveSettings2()
        End If
    End Sub
    ''' <summary>
    ''' The same CAT-open guard as the PTT radio buttons. When the guard fails, the checkbox still
    ''' changes on screen but the change is not saved.
    ''' </summary>
    Private Sub ChkSpacePTT_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSpacePTT.CheckedChanged
        If isLoading Then Exit Sub ' se stiamo caricando i settings, ignora
        If (Not SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("OPEN CAT RADIO COM (Ref:PTT SPACE change)")
        Else
            SaveSettings2()
        End If
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'CONTROLLO VERSIONE
        VerificaAggiornamenti()
    End Sub

    Private Sub BtTUNE_Click(sender As Object, e As EventArgs) Handles BtTUNE.Click
        If (Not SerialPort1.IsOpen) OrElse Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BtTUNE)")
            Exit Sub
        End If
        ' Acts as a toggle. An already open FrmTune is found through Application.OpenForms and
        ' closed. Otherwise the default instance is shown and given a reference back to this form.
        Dim fTune As FrmTune = Nothing
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is FrmTune Then
                fTune = DirectCast(frm, FrmTune)
                Exit For
            End If
        Next
        If fTune Is Nothing Then
            fTune = My.Forms.FrmTune
            fTune.frmCAT = Me     ' PASSIAMO IL RIFERIMENTO AL FORM PRINCIPALE
            fTune.Show()
        Else
            fTune.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clamps the tune power to the range from 5 up to a model-dependent ceiling and writes it back
    ''' as three digits. For example, "7" becomes "007", and "250" becomes "100" or "200" depending
    ''' on the model. Text that does not parse, including empty text or digits too large for
    ''' Integer, becomes "005". Every call saves the setting.
    ''' </summary>
    Private Sub TxtTunePower_Format()
        Dim minVal As Integer = 5
        ' The upper limit is 200 W on FTDX101MP and 100 W otherwise.
        Dim maxVal As Integer = If(IDrtx = "FTDX101MP", 200, 100)
        Dim val As Integer

        If Integer.TryParse(TxtTunePower.Text, val) Then
            If val < minVal Then val = minVal
            If val > maxVal Then val = maxVal
            TxtTunePower.Text = val.ToString("D3")
        Else
            TxtTunePower.Text = minVal.ToString("D3")
        End If

        My.Settings.TxtTunePower = TxtTunePower.Text
        My.Settings.Save()
    End Sub

    Private Sub TxtTunePower_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTunePower.KeyPress
        ' Only digits and backspace get through from the keyboard. Any other text that reaches the
        ' box is dealt with by TxtTunePower_Format, which falls back to 005.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtTunePower_LostFocus(sender As Object, e As EventArgs) Handles TxtTunePower.LostFocus
        TxtTunePower_Format()
    End Sub

    Private Sub TxtTunePower_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtTunePower.KeyDown
        ' Enter commits the value. SuppressKeyPress stops the key from also reaching KeyPress and
        ' producing a beep.
        If e.KeyCode = Keys.Enter Then
            TxtTunePower_Format()
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Deactivate runs whenever the form loses activation, so an edit is normalised and saved even
    ''' if the box never lost focus.
    ''' </summary>
    Private Sub Form1_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        TxtTunePower_Format()  ' saves on any exit, not just Form Closing
    End Sub

    Private Sub TxtTunePower_Click(sender As Object, e As EventArgs) Handles TxtTunePower.Click
        If (Not SerialPort1.IsOpen) OrElse Button13.Text = "OFF" Then
            Exit Sub
        End If
    End Sub

    Private Sub BtnNarrMain_Click(sender As Object, e As EventArgs) Handles BtnNarrMain.Click
        On Error Resume Next
        If (Not SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:NArrowMain)")
            Exit Sub
        End If
        ' The button's ForeColor is read as the current narrow state: red sends the reset command
        ' and anything else sends the set command. Each branch then writes the matching "NA0;"
        ' command.
        If BtnNarrMain.ForeColor = Color.Red Then
            ' Reset NArrowMain (NA00)
            SafeWrite("NA00;")
            SafeWrite("NA0;")
            Exit Sub
        End If
        ' Set NArrowMain (NA01)
        SafeWrite("NA01;")
        SafeWrite("NA0;")

    End Sub

    Private Sub BtnNarrSub_Click(sender As Object, e As EventArgs) Handles BtnNarrSub.Click
        On Error Resume Next
        If (Not SerialPort1.IsOpen) Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:NArrowSub)")
            Exit Sub
        End If
        ' Same rule as the main button: red sends NA10, anything else NA11, then "NA1;".
        If BtnNarrSub.ForeColor = Color.Red Then
            ' Reset NArrowSub (NA10)
            SafeWrite("NA10;")
            SafeWrite("NA1;")
            Exit Sub
        End If
        ' Set NArrowSub (NA11)
        SafeWrite("NA11;")
        SafeWrite("NA1;")

    End Sub

    ''' <summary>
    ''' Depth-first walk that lists each control before its children, covering nested containers at
    ''' any depth. A new list is built on every call.
    ''' </summary>
    Private Function GettuttiControlli(ByVal padre As Control) As IEnumerable(Of Control)
        Dim lista As New List(Of Control)
        For Each c As Control In padre.Controls
            lista.Add(c)
            lista.AddRange(GettuttiControlli(c)) ' ricorsione!
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Records the form size and each control's bounds and font size, keyed by control. ApplicaZoom
    ''' always scales from these base values rather than the current ones, so repeated zooms do not
    ''' compound rounding errors. Controls added after this snapshot are never scaled.
    ''' </summary>
    Private Sub SalvaValoriBase()
        baseFormSize = Me.Size
        baseControlData.Clear()
        For Each c As Control In GettuttiControlli(Me)
            baseControlData(c) = (c.Left, c.Top, c.Width, c.Height, c.Font.Size)
        Next
        isBaseSaved = True ' 👈 setta a true dopo aver salvato
    End Sub


    Private Sub ApplicaZoom(scaleX As Single, scaleY As Single, Optional resizeForm As Boolean = True)
        ' Without a snapshot there is nothing to scale from, and multiplying the zero-sized
        ' baseFormSize would shrink the form to nothing.
        If Not isBaseSaved Then Exit Sub ' 🔥 Blocca il ridimensionamento se non ho salvato i valori originali
        Me.SuspendLayout()
        ' isUpdating tells FrmCAT_ResizeEnd to ignore the resize this method causes itself, which
        ' prevents a feedback loop.
        isUpdating = True
        If resizeForm AndAlso Me.WindowState = FormWindowState.Normal Then
            Me.Width = CInt(baseFormSize.Width * scaleX)
            Me.Height = CInt(baseFormSize.Height * scaleY)
        End If

        For Each ctrl As Control In GettuttiControlli(Me)
            If baseControlData.ContainsKey(ctrl) Then
                Dim val = baseControlData(ctrl)
                Dim originalAnchor = ctrl.Anchor
                Dim originalDock = ctrl.Dock

                ' Anchor and Dock are cleared while the bounds are set, so layout does not move or
                ' stretch the control away from the scaled values. The originals are restored
                ' afterwards.
                ctrl.Anchor = AnchorStyles.None
                ctrl.Dock = DockStyle.None

                ctrl.Left = CInt(val.Left * scaleX)
                ctrl.Top = CInt(val.Top * scaleY)
                ctrl.Width = CInt(val.Width * scaleX)
                ctrl.Height = CInt(val.Height * scaleY)

                If ctrl.Font IsNot Nothing Then
                    ' Fonts use the smaller of the two scales so text still fits in both
                    ' directions. For example, with scaleX 1.5 and scaleY 1.2, a 9 pt base font
                    ' becomes 9 × 1.2 = 10.8 pt.
                    Dim scale = Math.Min(scaleX, scaleY)
                    ctrl.Font = New Font(ctrl.Font.FontFamily, val.FontSize * scale, ctrl.Font.Style)
                End If

                ctrl.Anchor = originalAnchor
                ctrl.Dock = originalDock
            End If
        Next

        Me.ResumeLayout(True)
        isUpdating = False
        ' PosizionaBottoniFreq runs after layout resumes and after isUpdating is cleared, so it
        ' sees the final scaled bounds.
        PosizionaBottoniFreq()
        ' Forza repaint e update per vedere lo zoom subito
        Me.PerformLayout()
        Me.Invalidate(True)
        Me.Update()
    End Sub

    ''' <summary>
    ''' Matches by control name only, for exactly the two names listed.
    ''' </summary>
    Private Function IsFrequencyLabel(ctrl As Control) As Boolean
        Return ctrl.Name = "LblQrgA" OrElse ctrl.Name = "LblQrgB"
    End Function

    Private Sub FrmCAT_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        If isUpdating OrElse Not isBaseSaved Then Exit Sub
        If Me.WindowState <> FormWindowState.Normal Then Exit Sub

        ' The scale is the current size over the base size. For example, a 1000 px base dragged to
        ' 3500 px gives 3.5, which is then clamped to 3.0. Both axes are held between 0.3 and 3.0.
        Dim scaleX As Single = CSng(Me.Width / baseFormSize.Width)
        Dim scaleY As Single = CSng(Me.Height / baseFormSize.Height)

        scaleX = Math.Max(0.3F, Math.Min(3.0F, scaleX))
        scaleY = Math.Max(0.3F, Math.Min(3.0F, scaleY))

        ' Proportional mode lets the width ratio decide both axes. ApplicaZoom then resizes the
        ' form's height to match, overriding the height the user dragged to.
        If isProportionalMode Then scaleY = scaleX

        ' Applica zoom
        ApplicaZoom(scaleX, scaleY, True)

        ' 💾 Salva
        Try
            ' Save failures are swallowed so that a settings error cannot break resizing.
            My.Settings.FormScaleX = scaleX
            My.Settings.FormScaleY = scaleY
            My.Settings.Save()
        Catch
        End Try
    End Sub

    Private Sub Button208_Click(sender As Object, e As EventArgs) Handles Button208.Click
        ResetVistaX1()
    End Sub

    Private Sub RESETVIEWX1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RESETVIEWX1ToolStripMenuItem.Click
        ResetVistaX1()
    End Sub

    ''' <summary>
    ''' A scale of 1 restores exactly the bounds and fonts captured by SalvaValoriBase. Any error is
    ''' ignored, and the stored scale is reset to 1 as well.
    ''' </summary>
    Public Sub ResetVistaX1()
        Try
            ApplicaZoom(1.0F, 1.0F, True) ' Zoom reale: altezza e larghezza iniziale
            My.Settings.FormScaleX = 1.0
            My.Settings.FormScaleY = 1.0
            My.Settings.Save()
        Catch
        End Try
    End Sub

    Private Sub ToolStripMenuItemZoomMode_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemZoomMode.Click
        ' The view is reset to 1:1 before the mode flips, so the new mode starts from the base
        ' layout rather than from a distortion left by the old mode.
        ResetVistaX1()
        isProportionalMode = Not isProportionalMode
        ToolStripMenuItemZoomMode.Checked = isProportionalMode
        ToolStripMenuItemZoomMode.Text = If(isProportionalMode, "Zoom Proportional (🔒)", "Zoom Free X/Y (🔓)")
        ToolStripMenuItemZoomMode.BackColor = If(isProportionalMode, Color.LightGreen, Color.LightSalmon)
        My.Settings.ZoomMode = isProportionalMode
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Try
            Process.Start("http://ftdxcat.example/ftdx101cat/Manuale_IT_FTDXCat%26SPLITTER.pdf")
        Catch ex As Exception
            MessageBox.Show("Impossibile aprire il manuale: " & ex.Message)
        End Try
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Try
            Process.Start("http://ftdxcat.example/ftdx101cat/Manuale_EN_FTDXCat%26SPLITTER.pdf")
        Catch ex As Exception
            MessageBox.Show("Impossibile aprire il manuale: " & ex.Message)
        End Try
    End Sub


    Private Sub BtKeyF_Click(sender As Object, e As EventArgs) Handles BtKeyF12.Click, BtKeyF11.Click, BtKeyF10.Click, BtKeyF9.Click, BtKeyF8.Click, BtKeyF7.Click, BtKeyF6.Click, BtKeyF5.Click, BtKeyF4.Click, BtKeyF3.Click, BtKeyF2.Click, BtKeyF1.Click
        Dim num As Integer
        ' The handler relies on the button names: "BtKeyF" is six characters long, so Substring(6)
        ' of "BtKeyF12" is "12" and PlayKeyFile receives 12. A name that does not end in a number
        ' is ignored.
        If Integer.TryParse(CType(sender, Button).Name.Substring(6), num) Then
            PlayKeyFile(num)
        End If
    End Sub

    Private Sub InviaCAT(cmd As String)
        SafeWrite(cmd)
    End Sub

    ''' <summary>
    ''' Splits a macro on ';', trims each piece and skips empty ones, then re-adds the ';'. For
    ''' example, " AB1; CD2;;" sends "AB1;" and then "CD2;". Thread.Sleep(CatGapMs) blocks the
    ''' calling thread after every command.
    ''' </summary>
    Private Sub InviaCATLista(testo As String)
        Dim comandi = testo.Split(";"c)
        For Each cmd In comandi
            Dim comando = cmd.Trim()
            If comando = "" Then Continue For
            Dim repeatCount As Integer = 1
            For i As Integer = 1 To repeatCount
                SafeWrite(comando & ";")
                Thread.Sleep(CatGapMs)
            Next
        Next
    End Sub

    Private Sub recTimer_Tick(sender As Object, e As EventArgs) Handles recTimer.Tick
        ' The timer stops itself once recording has ended, so a late tick cannot overwrite the
        ' idle button text.
        If Not isRecording Then recTimer.Stop() : Exit Sub
        Dim capSec As Integer = 120
        ' The displayed seconds are capped at 120, the same length at which OnDataAvailable
        ' auto-stops, and are shown as three digits, for example "STOP REC 045".
        Dim elapsed As Integer = Math.Min(CInt(Math.Floor(recStopwatch.Elapsed.TotalSeconds)), capSec)
        btnRec.Text = "STOP REC " & elapsed.ToString("000")
    End Sub

    Private Sub SetRecButtonIdle()
        btnRec.Text = "F1 REC"
        btnRec.BackColor = SystemColors.Control
        btnRec.ForeColor = Color.Red
    End Sub

    Private Sub SetPlayButtonIdle()
        btnPlay.Text = "F2 PLAY MON"
        btnPlay.BackColor = SystemColors.Control
        btnPlay.ForeColor = Color.FromArgb(0, 192, 0)
        ' countdownTarget is cleared only while it points at btnPlay, so a countdown that belongs
        ' to another button is left alone.
        If countdownTarget Is btnPlay Then countdownTarget = Nothing
    End Sub

    Private Sub SetPlayTxButtonIdle()
        btnPlayTx.Text = "F3 PLAY TX"
        btnPlayTx.BackColor = SystemColors.Control
        btnPlayTx.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' TX is aborted first so that nothing is still transmitting when the playback and recording
    ''' resources are released.
    ''' </summary>
    Private Sub CleanupAudioKeyerOnExit()
        If isPlayingTx Then AbortTx()
        CleanupPlayback()
        CleanupRecording()
        recordedBytes = Nothing
    End Sub

    ''' <summary>
    ''' Acts as a toggle. A click while recording stops it and keeps the audio. Otherwise any TX or
    ''' monitor playback is stopped and a new recording is started, which discards the previous one.
    ''' </summary>
    Private Sub btnRec_Click(sender As Object, e As EventArgs) Handles btnRec.Click
        Try
            ' --- STOP REC MODE ---
            If isRecording Then
                CleanupRecording()
                SetRecButtonIdle()
                Exit Sub
            End If

            ' --- STOP PLAY MON / STOP TX MODE: abort immediately, no gap guard ---
            If isPlayingTx Then
                AbortTx()
            End If
            If isPlaying Then
                CleanupPlayback()
                SetPlayButtonIdle()
            End If

            ' --- PRE-FLIGHT CHECKS ---
            If cmbInputRx.SelectedIndex < 0 Then
                MsgBox("Select an INPUT audio device first!", vbExclamation)
                Exit Sub
            End If

            ' Free previous recording from RAM before starting a new one
            recordedBytes = Nothing

            ' --- START REC ---
            Dim recorder As New WaveInEvent()
            recorder.DeviceNumber = cmbInputRx.SelectedIndex
            ' 48000 Hz × 2 bytes × 2 channels gives 192000 bytes per second of audio.
            recorder.WaveFormat = New WaveFormat(48000, 16, 2)

            ' The stream and writer are created under recLock because OnDataAvailable uses them
            ' from NAudio's capture thread.
            SyncLock recLock
                recStream = New MemoryStream()
                audioWriter = New WaveFileWriter(recStream, recorder.WaveFormat)
            End SyncLock

            AddHandler recorder.DataAvailable, AddressOf OnDataAvailable
            AddHandler recorder.RecordingStopped, AddressOf OnRecordingStopped

            audioRecorder = recorder

            ' isRecording is set before StartRecording, so recTimer and the auto-stop check
            ' already see an active recording.
            isRecording = True
            recorder.StartRecording()
            recStopwatch.Restart()
            recTimer.Start()

            btnRec.Text = "STOP REC 000"
            btnRec.BackColor = Color.Red
            btnRec.ForeColor = Color.White

        Catch ex As Exception
            MsgBox("Error starting recording: " & ex.Message, vbCritical)
            ' A failed start is passed through the normal cleanup, so a half-created writer or
            ' stream is not left behind.
            CleanupRecording()
            SetRecButtonIdle()
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the capture thread. The gain is applied in place, then the buffer is appended to the
    ''' WAV under recLock. The stop itself is handed to the UI thread through BeginInvoke.
    ''' </summary>
    Private Sub OnDataAvailable(sender As Object, args As WaveInEventArgs)
        Dim autoStop As Boolean = False

        If inputVolume < 1.0F Then
            Dim buffer As Byte() = args.Buffer
            Dim bytesCount As Integer = args.BytesRecorded

            ' Every 2-byte little-endian sample is scaled, both stereo channels alike. For
            ' example, 20000 at an inputVolume of 0.5 becomes 10000.
            For i As Integer = 0 To (bytesCount \ 2) - 1
                Dim byteIndex = i * 2
                Dim sample As Short = BitConverter.ToInt16(buffer, byteIndex)

                Dim newSample As Integer = CInt(sample * inputVolume)

                ' The value is clamped to the Short range first, because CShort throws on
                ' overflow.
                If newSample > 32767 Then newSample = 32767
                If newSample < -32768 Then newSample = -32768

                Dim bytes() As Byte = BitConverter.GetBytes(CShort(newSample))
                buffer(byteIndex) = bytes(0)
                buffer(byteIndex + 1) = bytes(1)
            Next
        End If
        SyncLock recLock
            If audioWriter IsNot Nothing Then
                Try
                    audioWriter.Write(args.Buffer, 0, args.BytesRecorded)
                Catch
                End Try
                ' 23040000 bytes is 120 s × 192000 bytes/s, the same cap shown by recTimer.
                If audioWriter.Length >= 23040000 Then autoStop = True
            End If
        End SyncLock

        ' BeginInvoke needs a live window handle. The lambda checks isRecording again because the
        ' user may already have stopped the recording before it runs.
        If autoStop AndAlso Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
            Me.BeginInvoke(Sub()
                               If isRecording Then
                                   CleanupRecording()
                                   SetRecButtonIdle()
                               End If
                           End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Uses the sender rather than audioRecorder, since CleanupRecording has already set the field
    ''' to Nothing by the time this fires. Unhooking both handlers before Dispose stops the recorder
    ''' from calling back into this form.
    ''' </summary>
    Private Sub OnRecordingStopped(sender As Object, args As StoppedEventArgs)
        Dim rec As WaveInEvent = TryCast(sender, WaveInEvent)
        If rec Is Nothing Then Exit Sub
        Try
            RemoveHandler rec.DataAvailable, AddressOf OnDataAvailable
            RemoveHandler rec.RecordingStopped, AddressOf OnRecordingStopped
            rec.Dispose()
        Catch
        End Try
    End Sub


    Private Sub CleanupRecording()
        ' The flag and field are cleared before StopRecording, so a second cleanup call, or the
        ' auto-stop lambda, finds nothing left to stop.
        isRecording = False
        recTimer.Stop()

        Dim rec = audioRecorder
        audioRecorder = Nothing

        If rec IsNot Nothing Then
            Try
                rec.StopRecording()
            Catch
            End Try
        End If
        SyncLock recLock
            If audioWriter IsNot Nothing Then
                Try
                    ' The writer is disposed before ToArray so the WAV header is finished first.
                    ' MemoryStream.ToArray still returns the data after the stream is closed.
                    audioWriter.Dispose()
                Catch
                End Try
                audioWriter = Nothing
            End If

            If recStream IsNot Nothing Then
                Try
                    Dim recordedBytesTemp As Byte() = recStream.ToArray()

                    ' Salva solo se ci sono dati audio validi
                    If recordedBytesTemp.Length > 44 Then
                        recordedBytes = recordedBytesTemp
                    Else
                        ' Niente PCM salvato => blocca subito uso MON o TX
                    End If
                Catch
                    ' Errore => blocco TX
                End Try

                recStream = Nothing
            End If

        End SyncLock
    End Sub

End Class
