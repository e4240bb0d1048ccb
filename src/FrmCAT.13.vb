' Part of the radio-control form: it sends fixed CAT strings for a row of buttons, turns two
' scroll-bar positions into model-specific menu commands, rescales the form when its size changes,
' and stores or recalls four audio presets. Every radio write goes through SafeWrite, and the
' slider routines choose their command from IDrtx, the model string held elsewhere in the form.
' The presets live in fileini.ini under AppPath2, one MemAudio section per slot. Recalling a
' preset first moves the five scroll bars and then calls the per-slider routines, so the radio
' receives the values the bars now show.
Imports System.IO
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports NAudio.FileFormats
Imports NAudio.Wave

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reference size that the resize handler divides the current width and height by; it is read
    ''' only once isBaseSaved is true.
    ''' </summary>
    Dim baseFormSize As Size

    ''' <summary>
    ''' Counters that the antenna handler sets back to zero just before calling AutoAntennaWiFi and
    ''' AutoAntenna.
    ''' </summary>
    Dim NumeroAntennaWifiUguale As Integer
    Dim NumeroAntennaUguale As Integer

    ''' <summary>
    ''' Button154 is also listed in the Handles clause of OtherButtonsAnt_Click, so a click runs
    ''' both handlers. This one adds the single AN02 write, and the port check and model filter
    ''' below apply only to this handler.
    ''' </summary>
    Private Sub Button154_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button154.Click
        On Error Resume Next

        ' The radio counts as closed when the serial port is shut or when Button13 reads OFF; the
        ' Ref tag in the message names the button that was pressed.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT154)")
            Exit Sub
        End If

        ' For these five models the handler exits without a message, so no AN02 is sent to them.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        SafeWrite("AN02;")



    End Sub

    ''' <summary>
    ''' Same gate and model filter as Button154, writing AN03; this button is also shared with
    ''' OtherButtonsAnt_Click.
    ''' </summary>
    Private Sub Button153_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button153.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT153)")
            Exit Sub
        End If

        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        SafeWrite("AN03;")

    End Sub

    ''' <summary>
    ''' Same pattern again; only the command string differs here and in the next two handlers (AN11,
    ''' AN12, AN13).
    ''' </summary>
    Private Sub Button152_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button152.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT152)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        SafeWrite("AN11;")


    End Sub

    Private Sub Button151_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button151.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT151)")
            Exit Sub
        End If

        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        SafeWrite("AN12;")


    End Sub

    Private Sub Button150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button150.Click
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT150)")
            Exit Sub
        End If

        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        SafeWrite("AN13;")

    End Sub

    ''' <summary>
    ''' Runs for every listed button, including the five that also have their own handlers, and has
    ''' no port check of its own. It writes AN0;AN1; before and after the detection step, and each
    ''' checkbox decides whether its routine runs or its labels are set to OFF.
    ''' </summary>
    Private Sub OtherButtonsAnt_Click(sender As Object, e As EventArgs) Handles Button155.Click, Button91.Click, Button90.Click, Button89.Click, Button40.Click, Button74.Click, Button63.Click,
        Button154.Click, Button153.Click, Button152.Click, Button151.Click, Button150.Click


        SafeWrite("AN0;AN1;")

        If ChkAntWiFi.Checked = True Then
            NumeroAntennaWifiUguale = 0
            AutoAntennaWiFi()
        Else
            LblDetectAntWifi.Text = "OFF"
        End If


        ' When main detection is unchecked, both the main and the sub labels are cleared to OFF.
        If ChkAntMain.Checked = True Then
            NumeroAntennaUguale = 0
            AutoAntenna()
        Else
            LblDetectAnt.Text = "OFF"
            LblDetectAntSub.Text = "OFF"
        End If

        SafeWrite("AN0;AN1;")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Rescales the controls through ApplicaZoom from the ratio of the current size to
    ''' baseFormSize. Example: a base of 800x600 resized to 1200x900 gives 1.5 on both axes.
    ''' </summary>
    Private Sub FrmCAT_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        ' Returns while isUpdating is set and until isBaseSaved is set; a minimized window is also
        ' skipped because its size gives no usable scale.
        If isUpdating OrElse Not isBaseSaved Then Exit Sub
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        Dim scaleX As Single
        Dim scaleY As Single

        If Me.WindowState = FormWindowState.Maximized Then
            ' When maximized, the screen's working area is used instead of the window bounds, so
            ' the taskbar is left out of the scale.
            Dim wa = Screen.FromControl(Me).WorkingArea
            scaleX = wa.Width / baseFormSize.Width
            scaleY = wa.Height / baseFormSize.Height
        Else
            scaleX = Me.Width / baseFormSize.Width
            scaleY = Me.Height / baseFormSize.Height

        End If

        ' Proportional mode keeps the aspect ratio by using the smaller factor on both axes:
        ' 1200x600 against 800x600 gives 1.5 and 1.0, so both become 1.0.
        If isProportionalMode Then
            Dim scala = Math.Min(scaleX, scaleY)
            scaleX = scala
            scaleY = scala
        End If

        ' Each factor is clamped to the range 0.3 to 3.0, so a computed 4.2 becomes 3.0 and 0.1
        ' becomes 0.3.
        scaleX = Math.Max(0.3F, Math.Min(3.0F, scaleX))
        scaleY = Math.Max(0.3F, Math.Min(3.0F, scaleY))

        ApplicaZoom(scaleX, scaleY, False)

        ' Only a normal window's scale is saved, so a maximized layout does not replace the stored
        ' one; a failed save is ignored by the empty Catch.
        If Me.WindowState = FormWindowState.Normal Then
            Try
                My.Settings.FormScaleX = scaleX
                My.Settings.FormScaleY = scaleY
                My.Settings.Save()
            Catch
            End Try
        End If
    End Sub

    'relativo al display  sql 01 data; RPORT
    Private Sub HScrollBar22_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar22.Scroll
        ' Scrolling by the user pushes the new value to the radio and then calls TastoRossoMem.
        On Error Resume Next
        HSdata()
        TastoRossoMem()
    End Sub

    ''' <summary>
    ''' Builds the CAT menu write for HScrollBar22 from IDrtx and the bar value padded to three
    ''' digits. Example: FTDX10 at 7 gives EX010413007; and FT991 at 45 gives EX073045;. For a model
    ''' not listed, mf keeps only the padded number, and that is what gets written.
    ''' </summary>
    Private Sub HSdata()
        On Error Resume Next
        ' With the radio closed nothing is sent, and Label139 keeps its old text.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        Dim mf As String
        mf = CStr(HScrollBar22.Value)
        Label139.Text = mf
        ' Padding only fills up to three characters; a value of 100 or more is used unchanged.
        If Len(mf) = 1 Then mf = "00" & mf
        If Len(mf) = 2 Then mf = "0" & mf

        Select Case IDrtx

            Case "FTDX10"
                ' The Integer 13 is concatenated as the text 13, so the command starts EX010413.
                mf = "EX0104" & 13 & mf 'ftdx10 sql e rport
            Case "FT710", "FTDX101D", "FTDX101MP", "FTX1"
                mf = "EX0104" & 11 & mf 'ftdx10 sql e rport
            ' The FT991 models use the same EX073 number here as in HSRport, so both bars write
            ' the same menu item on those radios.
            Case "FT991", "FT991A"
                mf = "EX0" & 73 & mf 'FT991 sql e rport

            Case Else
        End Select


        SafeWrite(mf & ";")


    End Sub

    Private Sub HScrollBar21_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar21.Scroll
        On Error Resume Next
        HSRport()
        TastoRossoMem()
    End Sub

    ''' <summary>
    ''' Built the same way as HSdata, but from HScrollBar21 and Label140, with its own menu number
    ''' per model: 17 on FTDX10, 15 on FTDX101, 12 on FT710 and 14 on FTX1.
    ''' </summary>
    Private Sub HSRport()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        Dim mf As String
        mf = CStr(HScrollBar21.Value)
        Label140.Text = mf
        If Len(mf) = 1 Then mf = "00" & mf
        If Len(mf) = 2 Then mf = "0" & mf

        Select Case IDrtx
            Case "FTDX10"
                mf = "EX0104" & 17 & mf  'ftdx10 sql e rport
            Case "FTDX101D", "FTDX101MP"
                mf = "EX0104" & 15 & mf  'ftdx10 sql e rport
            Case "FT710"
                mf = "EX0104" & 12 & mf  'ftdx10 sql e rport
            Case "FT991", "FT991A"
                mf = "EX0" & 73 & mf 'FT991 sql e rport
            Case "FTX1"
                mf = "EX0104" & 14 & mf 'ftx1 sql e rport
            Case Else
        End Select

        SafeWrite(mf & ";")


    End Sub

    ''' <summary>
    ''' Any change of the checkbox runs BottoneRossoSave.
    ''' </summary>
    Private Sub ChkCatFreq_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCatFreq.CheckedChanged
        On Error Resume Next
        BottoneRossoSave()
    End Sub

    ''' <summary>
    ''' Sets the four preset captions from the TITLE key of sections MemAudio1 to MemAudio4. A
    ''' missing or blank title, including one made only of spaces, shows as M1 PRESET through M4
    ''' PRESET.
    ''' </summary>
    Private Sub LoadPreset()
        On Error Resume Next
        Dim TestoPreset As String

        TestoPreset = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", "")
        BtMemData.Text = "M1 " & TestoPreset
        If Trim(TestoPreset) = "" Then BtMemData.Text = "M1 PRESET"

        TestoPreset = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", "")
        BtMemData2.Text = "M2 " & TestoPreset
        If Trim(TestoPreset) = "" Then BtMemData2.Text = "M2 PRESET"

        TestoPreset = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", "")
        BtMemPhone.Text = "M3 " & TestoPreset
        If Trim(TestoPreset) = "" Then BtMemPhone.Text = "M3 PRESET"

        TestoPreset = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", "")
        BtMemPhone2.Text = "M4 " & TestoPreset
        If Trim(TestoPreset) = "" Then BtMemPhone2.Text = "M4 PRESET"


    End Sub

    ''' <summary>
    ''' A right click stores the five audio bars and a title in MemAudio1; a left click loads them
    ''' back and sends them to the radio. Any other mouse button only resets the caption colours at
    ''' the end.
    ''' </summary>
    Private Sub BtMemData_MouseDown(sender As Object, e As MouseEventArgs) Handles BtMemData.MouseDown
        On Error Resume Next

        Dim PresetTitolo As String
        Dim TestoPreset As String

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", "")
                BtMemData.Text = "M1 " & PresetTitolo
                ' For this slot the input box offers " PRESET" with a leading space; the other
                ' slots offer "PRESET".
                If Trim(PresetTitolo) = "" Then PresetTitolo = " PRESET"
                ' InputBox returns an empty string on Cancel. The bar values below are still
                ' saved, and the title is stored empty, which LoadPreset later shows as M1 PRESET.
                TestoPreset = InputBox("Please enter Button title:", "M1" & " TITLE", PresetTitolo)
                'Scrivilo nel ini file
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "DATA", CStr(HScrollBar22.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "RPORT", CStr(HScrollBar21.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "AMC", CStr(HScrollBar2.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "MIC", CStr(HScrollBar6.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "PROC", CStr(HScrollBar16.Value))

                IniWrite(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", TestoPreset)
                BtMemData.Text = "M1 " & TestoPreset
                ' Only the marker for the slot just saved is made visible.
                Preset1.Visible = True
                Preset2.Visible = False
                Preset3.Visible = False
                Preset4.Visible = False


            Case System.Windows.Forms.MouseButtons.Left


                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "DATA", "")
                ' The INI text is converted implicitly to the Integer Value. An empty or
                ' non-numeric entry, or one outside the bar's range, raises an error that On Error
                ' Resume Next skips: the bar stays where it was, but the label still gets the raw
                ' text.
                HScrollBar22.Value = PresetTitolo
                Label139.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "RPORT", "")
                HScrollBar21.Value = PresetTitolo
                Label140.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "AMC", "")
                HScrollBar2.Value = PresetTitolo
                LblAMC.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "MIC", "")
                HScrollBar6.Value = PresetTitolo
                LblMG.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "PROC", "")
                HScrollBar16.Value = PresetTitolo
                LblPROC.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio1", "TITLE", "")
                BtMemData.Text = "M1 " & PresetTitolo

                'scrivi nel radio
                HSdata()
                ' Setting Value in code does not raise the Scroll event, so the slider routines
                ' are called here directly. They read the bars, not the INI text, and HSdata and
                ' HSRport send nothing while the radio is closed.
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()
        End Select

        ' Runs for every mouse button, so all four preset captions go back to black after a save
        ' or a recall.
        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Same save and recall as M1, but using section MemAudio2, the caption prefix M2 and the
    ''' marker Preset2.
    ''' </summary>
    Private Sub BtMemData2_MouseDown(sender As Object, e As MouseEventArgs) Handles BtMemData2.MouseDown
        On Error Resume Next

        Dim PresetTitolo As String
        Dim TestoPreset As String

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", "")
                BtMemData2.Text = "M2 " & PresetTitolo
                If Trim(PresetTitolo) = "" Then PresetTitolo = "PRESET"
                ' A cancelled prompt here also stores the bars with an empty title.
                TestoPreset = InputBox("Please enter Button title:", "M2" & " TITLE", PresetTitolo)
                'Scrivilo nel ini file
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "DATA", CStr(HScrollBar22.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "RPORT", CStr(HScrollBar21.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "AMC", CStr(HScrollBar2.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "MIC", CStr(HScrollBar6.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "PROC", CStr(HScrollBar16.Value))


                IniWrite(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", TestoPreset)
                BtMemData2.Text = "M2 " & TestoPreset
                Preset1.Visible = False
                Preset2.Visible = True
                Preset3.Visible = False
                Preset4.Visible = False

            Case System.Windows.Forms.MouseButtons.Left

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "DATA", "")
                HScrollBar22.Value = PresetTitolo
                Label139.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "RPORT", "")
                HScrollBar21.Value = PresetTitolo
                Label140.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "AMC", "")
                HScrollBar2.Value = PresetTitolo
                LblAMC.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "MIC", "")
                HScrollBar6.Value = PresetTitolo
                LblMG.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "PROC", "")
                HScrollBar16.Value = PresetTitolo
                LblPROC.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio2", "TITLE", "")
                BtMemData2.Text = "M2 " & PresetTitolo
                'scrivi nel radio
                HSdata()
                ' Radio writes follow the same order as in M1: DATA, RPORT, AMC, MIC, then PROC
                ' bars.
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()

        End Select
        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Slot M3 works the same way, with section MemAudio3, the caption prefix M3 and the marker
    ''' Preset3.
    ''' </summary>
    Private Sub BtMemPhone_MouseDown(sender As Object, e As MouseEventArgs) Handles BtMemPhone.MouseDown
        On Error Resume Next

        Dim PresetTitolo As String
        Dim TestoPreset As String

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", "")
                BtMemPhone.Text = "M3 " & PresetTitolo
                If Trim(PresetTitolo) = "" Then PresetTitolo = "PRESET"
                TestoPreset = InputBox("Please enter Button title:", "M3" & " TITLE", PresetTitolo)
                'Scrivilo nel ini file
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "DATA", CStr(HScrollBar22.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "RPORT", CStr(HScrollBar21.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "AMC", CStr(HScrollBar2.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "MIC", CStr(HScrollBar6.Value))
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "PROC", CStr(HScrollBar16.Value))

                IniWrite(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", TestoPreset)
                BtMemPhone.Text = "M3 " & TestoPreset
                Preset1.Visible = False
                Preset2.Visible = False
                Preset3.Visible = True
                Preset4.Visible = False

            Case System.Windows.Forms.MouseButtons.Left

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "DATA", "")
                ' As in M1, an unreadable stored value leaves this bar where it was.
                HScrollBar22.Value = PresetTitolo
                Label139.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "RPORT", "")
                HScrollBar21.Value = PresetTitolo
                Label140.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "AMC", "")
                HScrollBar2.Value = PresetTitolo
                LblAMC.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "MIC", "")
                HScrollBar6.Value = PresetTitolo
                LblMG.Text = PresetTitolo

                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "PROC", "")
                HScrollBar16.Value = PresetTitolo
                LblPROC.Text = PresetTitolo


                PresetTitolo = IniRead(AppPath2 & "\fileini.ini", "MemAudio3", "TITLE", "")
                BtMemPhone.Text = "M3 " & PresetTitolo
                'scrivi nel radio
                HSdata()
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()


        End Select
        ' The colour reset matches the other preset handlers and runs whichever mouse button was
        ' pressed.
        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black

    End Sub

End Class
