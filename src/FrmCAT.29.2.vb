' Turns the form's dropdowns, buttons and scroll bars into ASCII command strings written to
' SerialPort1. Most of these handlers first check that the port is open, that Button13 does not
' read "OFF", and which model string is held in IDrtx. A second group runs a DirectShow camera
' preview through AForge: devices are listed in ComboBoxSources, choosing one builds videoDevice
' and fills ComboBoxModes with its frame sizes, and CameraStart/CameraStop attach it to or detach
' it from VideoSourcePlayer1. SaveSettings2 and LoadSettings2 keep the camera choices, TextBox1
' and the PTT options in My.Settings, and the change handlers re-save them unless the shared
' isLoading flag is set.
Option Explicit On
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports AGC_PC
Imports NAudio.CoreAudioApi
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Net.Http

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first character of the chosen span text counts, and it becomes the fifth character
    ''' of the command, so "3..." sends SS0530000;. A red Button32 sends the SS05 form. A red
    ''' Button33 sends the SS15 form for IDs starting "FTDX101" (both FTDX101D and FTDX101MP) and
    ''' SS05 for any other ID. If both buttons are red, two commands go out. The list hides itself
    ''' afterwards whatever was chosen.
    ''' </summary>
    Private Sub CmbSPAN_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbSPAN.SelectedIndexChanged
        On Error Resume Next
        If Button32.ForeColor = Color.Red Then
            Select Case Mid(CmbSPAN.Text, 1, 1)
                Case "0"
                    SerialPort1.Write("SS0500000;")
                Case "1"
                    SerialPort1.Write("SS0510000;")
                Case "2"
                    SerialPort1.Write("SS0520000;")
                Case "3"
                    SerialPort1.Write("SS0530000;")
                Case "4"
                    SerialPort1.Write("SS0540000;")
                Case "5"
                    SerialPort1.Write("SS0550000;")
                Case "6"
                    SerialPort1.Write("SS0560000;")
                Case "7"
                    SerialPort1.Write("SS0570000;")
                Case "8"
                    SerialPort1.Write("SS0580000;")
                Case "9"
                    SerialPort1.Write("SS0590000;")
            End Select
        End If
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) = "FTDX101" Then
            Select Case Mid(CmbSPAN.Text, 1, 1)
                Case "0"
                    SerialPort1.Write("SS1500000;")
                Case "1"
                    SerialPort1.Write("SS1510000;")
                Case "2"
                    SerialPort1.Write("SS1520000;")
                Case "3"
                    SerialPort1.Write("SS1530000;")
                Case "4"
                    SerialPort1.Write("SS1540000;")
                Case "5"
                    SerialPort1.Write("SS1550000;")
                Case "6"
                    SerialPort1.Write("SS1560000;")
                Case "7"
                    SerialPort1.Write("SS1570000;")
                Case "8"
                    SerialPort1.Write("SS1580000;")
                Case "9"
                    SerialPort1.Write("SS1590000;")
            End Select
        End If

        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) <> "FTDX101" Then
            Select Case Mid(CmbSPAN.Text, 1, 1)
                Case "0"
                    SerialPort1.Write("SS0500000;")
                Case "1"
                    SerialPort1.Write("SS0510000;")
                Case "2"
                    SerialPort1.Write("SS0520000;")
                Case "3"
                    SerialPort1.Write("SS0530000;")
                Case "4"
                    SerialPort1.Write("SS0540000;")
                Case "5"
                    SerialPort1.Write("SS0550000;")
                Case "6"
                    SerialPort1.Write("SS0560000;")
                Case "7"
                    SerialPort1.Write("SS0570000;")
                Case "8"
                    SerialPort1.Write("SS0580000;")
                Case "9"
                    SerialPort1.Write("SS0590000;")
            End Select
        End If
        CmbSPAN.Visible = False
    End Sub

    ''' <summary>
    ''' Same digit-to-command mapping as the first SS05 block of CmbSPAN, sent without any check of
    ''' button colour or model; a first character outside 0–9 sends nothing.
    ''' </summary>
    Private Sub CmbSPAN2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbSPAN2.SelectedIndexChanged
        On Error Resume Next
        Select Case Mid(CmbSPAN2.Text, 1, 1)
            Case "0"
                SerialPort1.Write("SS0500000;")
            Case "1"
                SerialPort1.Write("SS0510000;")
            Case "2"
                SerialPort1.Write("SS0520000;")
            Case "3"
                SerialPort1.Write("SS0530000;")
            Case "4"
                SerialPort1.Write("SS0540000;")
            Case "5"
                SerialPort1.Write("SS0550000;")
            Case "6"
                SerialPort1.Write("SS0560000;")
            Case "7"
                SerialPort1.Write("SS0570000;")
            Case "8"
                SerialPort1.Write("SS0580000;")
            Case "9"
                SerialPort1.Write("SS0590000;")
        End Select
        CmbSPAN2.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        ' The empty Then branch makes this button do nothing for IDs starting FT991 or FT710 and
        ' for exactly "FTX1"; every other ID goes on to BottoneHOLD.
        If IDrtx.StartsWith("FT991") OrElse IDrtx = "FTX1" OrElse IDrtx.StartsWith("FT710") Then
        Else
            BottoneHOLD()
        End If
    End Sub
    ''' <summary>
    ''' Public so other code can toggle hold; it never changes Button1's colour itself, so the next
    ''' call picks its command from whatever colour Button1 has been given elsewhere.
    ''' </summary>
    Public Sub BottoneHOLD()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Hold)")
            Exit Sub
        End If

        ' Only FTDX10 and the FTDX101 variants get a command; other IDs pass the port check and
        ' then send nothing.
        If IDrtx = "FTDX10" Or Mid(IDrtx, 1, 7) = "FTDX101" Then
            ' A black Button1 sends the 1 setting and any other colour sends the 0 setting, each
            ' followed by the bare SS08; command.
            If Button1.ForeColor = Color.Black Then
                SerialPort1.Write("SS0810000;")
                SerialPort1.Write("SS08;")
            Else
                SerialPort1.Write("SS0800000;")
                SerialPort1.Write("SS08;")
            End If
        End If
    End Sub

    Private Sub ChkAutostart_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkAutostart.CheckedChanged
        On Error Resume Next

        ' A closed port or a Button13 reading "OFF" exits silently here, unlike BottoneHOLD, which
        ' shows a message.
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then Exit Sub
        Button50.ForeColor = Color.Red
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            MsgBox("TEMPERATURE COMMAND AVAILABLE ONLY FOR FTDX101D and FTDX101MP!")
        End If
    End Sub
    Private Sub VideoSourcePlayer1_Click(sender As Object, e As System.EventArgs) Handles VideoSourcePlayer1.Click
        ClickMonitorMouse()
    End Sub

    Private Sub ButtonStart_Click(sender As Object, e As System.EventArgs) Handles ButtonStart.Click
        On Error Resume Next
        ' TopMost is cleared and the box unticked before the preview starts, so the form is no
        ' longer held above other windows.
        If ChkOnTop.Checked = True Then
            TopMost = False
            ChkOnTop.Checked = False
        End If
        AccendiMonitor()

        SaveSettings2()
    End Sub
    ''' <summary>
    ''' Needs EnumerateVideoModes to have run first, because videoCapabilities comes from there. The
    ''' frame size is only applied when capabilities exist, since otherwise ComboBoxModes holds the
    ''' "Not supported" string and the cast to Size would fail.
    ''' </summary>
    Private Sub CameraStart()
        On Error Resume Next
        ' Device da usare e una risoluzione di cattura (opzionale)
        If videoDevice Is Nothing Then Exit Sub
        If videoCapabilities IsNot Nothing AndAlso videoCapabilities.Length <> 0 Then
            ' imposta risoluzione solo se supportata esplicitamente
            videoDevice.DesiredFrameSize = DirectCast(ComboBoxModes.SelectedItem, Size)
        End If
        VideoSourcePlayer1.VideoSource = videoDevice
        VideoSourcePlayer1.Start()
    End Sub
    ''' <summary>
    ''' SignalToStop followed by WaitForStop blocks until the capture thread ends, and only then is
    ''' the source cleared, so a later CameraStart attaches to an idle player.
    ''' </summary>
    Private Sub CameraStop()
        On Error Resume Next
        If VideoSourcePlayer1.VideoSource IsNot Nothing Then
            VideoSourcePlayer1.SignalToStop()
            VideoSourcePlayer1.WaitForStop()
            VideoSourcePlayer1.VideoSource = Nothing
        End If
    End Sub
    Private Sub EnumerateVideoDevices()
        On Error Resume Next
        ' enumerate video devices
        videoDevices = New FilterInfoCollection(FilterCategory.VideoInputDevice)
        If videoDevices.Count <> 0 Then
            ' add all devices to combo
            For Each device As FilterInfo In videoDevices
                ComboBoxSources.Items.Add(device.Name)
            Next
        Else
            ComboBoxSources.Items.Add("No DirectShow devices found")
        End If
        ' Setting index 0 raises ComboBoxSources_SelectedIndexChanged, which builds videoDevice
        ' and fills the modes list. With no devices the placeholder is selected, and that handler
        ' skips device creation because videoDevices.Count is 0.
        ComboBoxSources.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Reads the videoDevice field rather than its parameter. Has no On Error, so an exception here
    ''' reaches the caller's On Error Resume Next, and the Finally block still restores the cursor
    ''' first.
    ''' </summary>
    Private Sub EnumerateVideoModes(ByVal device As VideoCaptureDevice)
        Cursor = Cursors.WaitCursor
        ComboBoxModes.Items.Clear()
        Try
            ' get resolutions for selected video source
            videoCapabilities = videoDevice.VideoCapabilities
            For Each capabilty As VideoCapabilities In videoCapabilities
                ' The same frame size can appear in several capabilities (for example at different
                ' frame rates), and Contains compares Size values, so each width×height is listed
                ' once.
                If Not ComboBoxModes.Items.Contains(capabilty.FrameSize) Then ComboBoxModes.Items.Add(capabilty.FrameSize)
            Next
            If videoCapabilities.Length = 0 Then ComboBoxModes.Items.Add("Not supported")
            ComboBoxModes.SelectedIndex = 0
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub ComboBoxSources_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSources.SelectedIndexChanged
        On Error Resume Next
        If videoDevices.Count <> 0 Then
            ' The combo index lines up with videoDevices because EnumerateVideoDevices adds the
            ' names in collection order.
            videoDevice = New VideoCaptureDevice(videoDevices.Item(ComboBoxSources.SelectedIndex).MonikerString)
            ' get capabilities for selected device
            EnumerateVideoModes(videoDevice)
        End If
        ' While settings are being restored, the device still switches but nothing is saved, so
        ' half-restored values are not written back.
        If isLoading Then Exit Sub
        SaveSettings2()
    End Sub
    Public Sub SaveSettings2()
        On Error Resume Next
        ' Leggi e salva  valori direttamente in My.Settings
        Dim deviceValue As String = If(ComboBoxSources.SelectedIndex < 0, "", ComboBoxSources.SelectedIndex.ToString)
        Dim resolutionValue As String = If(ComboBoxModes.SelectedIndex < 0, "", ComboBoxModes.SelectedIndex.ToString())
        Dim inputValue As String = TextBox1.Text

        ' Salva solo se il valore non  vuoto
        If Not String.IsNullOrEmpty(deviceValue) Then
            My.Settings.device = deviceValue
        End If

        If Not String.IsNullOrEmpty(resolutionValue) Then
            My.Settings.resolution = resolutionValue
        End If

        ' An empty TextBox1 likewise leaves the old saved input in place. The port name, RTS/DTR
        ' choice and space-bar option below are saved every time, even when empty or false.
        If Not String.IsNullOrEmpty(inputValue) Then
            My.Settings.input = inputValue
        End If

        My.Settings.PortPTT = CmbPortPTT.Text

        ' PTT protocol
        My.Settings.RTSPTT = RadioButtonRtsPTT.Checked
        My.Settings.DTRPTT = RadioButtonDtrPTT.Checked

        ' Space bar as PTT
        My.Settings.SpacePTT = ChkSpacePTT.Checked

        ' Salva le impostazioni su disco
        My.Settings.Save()

    End Sub
    Public Sub LoadSettings2()
        On Error Resume Next

        ' Legge e imposta  valori con controlli di validit
        Dim deviceValue As String = My.Settings.device
        Dim resolutionValue As String = My.Settings.resolution
        Dim inputValue As String = My.Settings.input

        ' Imposta il valore del device solo se esiste un valore salvato
        If Not String.IsNullOrEmpty(deviceValue) Then
            ' Setting the source index first matters. Its change handler calls
            ' EnumerateVideoModes, which clears and refills ComboBoxModes, so a resolution index
            ' applied before it would be lost. CInt on a stored index that is out of range raises
            ' an error, and On Error Resume Next skips that assignment.
            ComboBoxSources.SelectedIndex = CInt(deviceValue)
        End If

        ' Imposta la risoluzione video solo se c' un valore valido
        If Not String.IsNullOrEmpty(resolutionValue) Then
            ComboBoxModes.SelectedIndex = CInt(resolutionValue)
        End If

        ' Imposta il valore di TextBox1 solo se è stato salvato qualcosa
        If Not String.IsNullOrEmpty(inputValue) Then
            TextBox1.Text = inputValue
        End If

        CmbPortPTT.Text = My.Settings.PortPTT

        ' PTT protocol
        RadioButtonRtsPTT.Checked = My.Settings.RTSPTT
        RadioButtonDtrPTT.Checked = My.Settings.DTRPTT

        ' Space bar as PTT
        ChkSpacePTT.Checked = My.Settings.SpacePTT
    End Sub
    Private Sub ComboBoxModes_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles ComboBoxModes.SelectedValueChanged
        If isLoading Then Exit Sub
        SaveSettings2()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If isLoading Then Exit Sub
        SaveSettings2()
    End Sub

    Private Sub VideoSourcePlayer1_Paint(sender As Object, e As PaintEventArgs) Handles VideoSourcePlayer1.Paint
        On Error Resume Next
        ' Returns at once, so the handler adds no drawing of its own.
        Exit Sub
    End Sub

    Private Sub Button174_Click(sender As Object, e As System.EventArgs) Handles Button174.Click

    End Sub

    Private Sub ChkSplit_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkSplit.CheckedChanged
        On Error Resume Next
        ' Every tick change first writes the MD commands: only MD0; for IDs starting FT991, both
        ' MD0; and MD1; for others. The split-offset part runs only when Button171 is green.
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then Exit Sub
        Button50.ForeColor = Color.Red
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write("MD0;")
        Else
            SerialPort1.Write("MD0;MD1;")
        End If

        If Button171.ForeColor <> Color.Green Then Exit Sub

        SerialPort1.Write("AB;")
        Dim offset As Integer
        Dim tempFreqA As String
        'SPLIT+5
        'SPLIT+2
        'SPLIT+1
        'SPLIT+10
        'SPLIT+4
        Select Case Button171.Text
            Case "SPLIT+5"
                offset = "10000"
            Case "SPLIT+2"
                If ModeX = "CW-U" Or ModeX = "CW-L" Then offset = "1000"
                If ModeX = "RTTY-U" Or ModeX = "RTTY-L" Then offset = "4000"
            Case "SPLIT+1"
                offset = "2000"
            Case "SPLIT+10"
                offset = "5000"
            Case "SPLIT+4"
                offset = "2000"
        End Select
        ' Example: FrequenzaTXA "14074000" with "SPLIT+1" gives 14076000. That is eight
        ' characters, so the loop runs once and sends FB014076000;. The loop pads to nine
        ' characters, and a result of nine or more characters is sent unpadded.
        tempFreqA = CStr(Val(Val(FrequenzaTXA) + offset))
        If Len(tempFreqA) < 10 Then
            For t = 1 To 9 - Len(tempFreqA)
                tempFreqA = "0" & tempFreqA
            Next
        End If
        SerialPort1.Write("FB" & tempFreqA & ";")
        Exit Sub
    End Sub

    Private Sub RF300_CheckedChanged(sender As Object, e As System.EventArgs) Handles RF300.CheckedChanged
        On Error Resume Next
        ' Selecting a new radio button also raises CheckedChanged on the one being cleared; the
        ' Checked test makes sure only the newly chosen filter routine runs, while the panel is
        ' hidden either way.
        If RF300.Checked = True Then RRF300A()
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF600_CheckedChanged(sender As Object, e As System.EventArgs) Handles RF600.CheckedChanged
        On Error Resume Next
        If RF600.Checked = True Then RRF600A()
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF1200_CheckedChanged(sender As Object, e As System.EventArgs) Handles RF1200.CheckedChanged
        On Error Resume Next
        If RF1200.Checked = True Then RRF1200A()
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF3000_CheckedChanged(sender As Object, e As System.EventArgs) Handles RF3000.CheckedChanged
        On Error Resume Next
        If RF3000.Checked = True Then RRF3000A()
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF12000_CheckedChanged(sender As Object, e As System.EventArgs) Handles RF12000.CheckedChanged
        On Error Resume Next
        If RF12000.Checked = True Then RRF12000A()
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    ''' <summary>
    ''' Sends SH0; and closes the same filter panel that the RF radio buttons close.
    ''' </summary>
    Private Sub Button176_Click(sender As Object, e As System.EventArgs) Handles Button176.Click
        On Error Resume Next
        SerialPort1.Write("SH0;")
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    ''' <summary>
    ''' Clicking an already checked button raises no CheckedChanged, so this Click handler is what
    ''' still closes the panel in that case.
    ''' </summary>
    Private Sub RF300_Click(sender As Object, e As System.EventArgs) Handles RF300.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF600_Click(sender As Object, e As System.EventArgs) Handles RF600.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF1200_Click(sender As Object, e As System.EventArgs) Handles RF1200.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF3000_Click(sender As Object, e As System.EventArgs) Handles RF3000.Click
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub RF12000_Click(sender As Object, e As System.EventArgs) Handles RF12000.Click
        On Error Resume Next
        GroupBox3.Visible = False
        GroupBox3.SendToBack()
    End Sub

    Private Sub HScrollBar48_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar48.Scroll
        ' This check sits above On Error, so FT991 IDs return before any error handling or port
        ' check. The Select below repeats it for the exact FT991/FT991A names.
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub

        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS48)")
            Exit Sub
        End If
        Dim tempA As String = ""
        Dim tempB As String = ""
        ' The bar value is halved and formatted with a sign, one decimal and at least two integer
        ' digits. Examples: 5 → "2.5" → "+2.5" → "+02.5"; 4 → "2" → "2.0" → "+02.0"; -3 → "-1.5" →
        ' "-01.5"; 20 → "10.0" → "+10.0". The invariant culture keeps "." as the separator
        ' whatever the PC's locale.
        tempA = (HScrollBar48.Value / 2).ToString(System.Globalization.CultureInfo.InvariantCulture)
        tempA = tempA.ToString
        If Len(tempA) < 2 OrElse Mid(tempA, Len(tempA) - 1, 1) <> "." Then tempA = tempA & ".0"
        If Mid(tempA, 1, 1) <> "-" Then tempA = "+" & tempA
        If Len(tempA) = 4 Then
            tempA = Mid(tempA, 1, 1) & "0" & Mid(tempA, 2)
        End If

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                ' On FTDX101 models a red Button32 sends the SS04 form and any other colour sends
                ' the SS14 form; FTDX10, FT710 and FTX1 always use SS04.
                If Button32.ForeColor = Color.Red Then
                    tempB = "SS04" & tempA
                Else
                    tempB = "SS14" & tempA
                End If
            Case "FTDX10", "FT710", "FTX1"
                tempB = "SS04" & tempA
            Case "FT991", "FT991A"

                Exit Sub
            Case Else

        End Select
        SerialPort1.Write(tempB & ";")
        ' DoEvents lets queued scroll messages and repaints run between writes while the bar is
        ' dragged.
        Application.DoEvents()

    End Sub
    Private Sub FrmCAT_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        On Error Resume Next

    End Sub

    Private Sub CmbCodeCH1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbCodeCH1.SelectedIndexChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        Dim frqRX As String
        Dim frqTX As String
        Dim cTono As String
        ' The channel text boxes are padded by plain string joining, one leading "0" and three
        ' trailing "0"s, e.g. "145600" becomes "0145600000". No digit count is checked, and the
        ' tone code is the first three characters of the combo text.
        frqRX = Trim("0" & TxtRxCH1.Text & "000")
        frqTX = Trim("0" & TxtTxCH1.Text & "000")
        cTono = Trim(Mid(CmbCodeCH1.Text, 1, 3))
        CanaliRipetitori(frqRX, frqTX, cTono)
    End Sub
End Class
