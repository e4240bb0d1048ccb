' Sends radio control commands over SerialPort1 and echoes the transmit frequency to SerialPort2
' and SerialPort3 as FA<digits>;, choosing the A or B value by MAINSUB. ONeOFF switches the link
' on SpegniComRS232. From 0 it opens SerialPort1, writes PS1; twice, then starts Timer1 and
' Timer2. From 1 it may wait on an FTDX101 temperature check through Timer8 before Spegni stops
' the timers, writes PS0; and resets the display. Timer1 polls the radio on every tick, and the
' button handlers first require SerialPort1 open and Button13 reading ON. Most routines use On
' Error Resume Next, so a failing Open or Write is skipped and the next statements still run.
Imports System.IO.Ports
Imports System.Threading
Imports Microsoft.Win32
Imports System.Diagnostics.Debug



Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds FA&lt;freq&gt;; from FrequenzaTXA when MAINSUB is 0, or from FrequenzaTXB when it is
    ''' 1. For example, FrequenzaTXA 014074000 gives FA014074000;. The labels are updated even when
    ''' SerialPort2 is closed, and the port write and log happen only when it is open. Any other
    ''' MAINSUB value leaves the labels and CATSPE unchanged, so the previous string is written
    ''' again.
    ''' </summary>
    Private Sub MandaSPE()

        On Error Resume Next

        If MAINSUB = 0 Then
            LblFA.Text = "FA" + FrequenzaTXA + ";"
            ' Mid from position 3 drops the two-character prefix of LblQrgA, so "A:   ---WAIT---"
            ' becomes "TX:   ---WAIT---".
            LblQrgAB.Text = "TX:" & Mid(LblQrgA.Text, 3)
        End If
        If MAINSUB = 1 Then
            LblFA.Text = "FA" + FrequenzaTXB + ";"
            LblQrgAB.Text = "TX:" & Mid(LblQrgB.Text, 3)
        End If

        ' Lets the label changes paint before the exit check and the port write.
        My.Application.DoEvents()

        If Not SerialPort2.IsOpen Then Exit Sub

        If MAINSUB = 0 Then
            CATSPE = "FA" + FrequenzaTXA + ";"
        End If
        If MAINSUB = 1 Then
            CATSPE = "FA" + FrequenzaTXB + ";"
        End If

        SerialPort2.Write(CATSPE)

        ' Logging needs both TabPage3 on screen and CbScrollSPE checked. Collapsing the selection
        ' at the end of the text and calling ScrollToCaret keeps the newest line in view.
        If TabPage3.Visible Then
            If CbScrollSPE.Checked Then
                RichTextBox2.AppendText("EXT1: " & CATSPE & vbCrLf)
                RichTextBox2.SelectionLength = 0
                RichTextBox2.SelectionStart = RichTextBox2.Text.Length
                RichTextBox2.ScrollToCaret()
            End If
        End If

        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Follows the same pattern as MandaSPE, but for SerialPort3, using FrequenzaTXA2/FrequenzaTXB2
    ''' and logging under the EXT2 tag. LblQrgAB is not touched here, and the log still depends on
    ''' the same CbScrollSPE checkbox.
    ''' </summary>
    Private Sub MandaEXP2()

        On Error Resume Next

        If MAINSUB = 0 Then
            LblFA2.Text = "FA" + FrequenzaTXA2 + ";"
        End If
        If MAINSUB = 1 Then
            LblFA2.Text = "FA" + FrequenzaTXB2 + ";"
        End If

        My.Application.DoEvents()

        If Not SerialPort3.IsOpen Then Exit Sub

        If MAINSUB = 0 Then
            CATSPE2 = "FA" + FrequenzaTXA2 + ";"
        End If
        If MAINSUB = 1 Then
            CATSPE2 = "FA" + FrequenzaTXB2 + ";"
        End If

        SerialPort3.Write(CATSPE2)

        If TabPage3.Visible Then
            If CbScrollSPE.Checked Then
                RichTextBox2.AppendText("EXT2: " & CATSPE2 & vbCrLf)
                RichTextBox2.SelectionLength = 0
                RichTextBox2.SelectionStart = RichTextBox2.Text.Length
                RichTextBox2.ScrollToCaret()
            End If
        End If

        My.Application.DoEvents()
    End Sub


    Private Sub ChkOnTop_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOnTop.CheckedChanged

        On Error Resume Next
        ' TopMost simply follows the checkbox. Button50 is turned red, the same marker that a COM
        ' port change sets.
        If ChkOnTop.Checked = False Then TopMost = False Else TopMost = True
        Button50.ForeColor = Color.Red

    End Sub

    Private Sub CmbPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPort.SelectedIndexChanged

        On Error Resume Next

        ' While SpegniComRS232 is above 0, the selection is refused with a message, and
        ' SerialPort1 keeps its previous PortName.
        If SpegniComRS232 > 0 Then
            MsgBox("To change the COM you have to RESTART THE SOFTWARE!", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' Both COMPort1 and SerialPort1.PortName take the combo text. Nothing is opened here,
        ' because opening is left to ONeOFF.
        COMPort1 = CmbPort.Text
        SerialPort1.PortName = COMPort1
        Button50.ForeColor = Color.Red

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        On Error Resume Next

        ' Until LblDMP leaves "DETECT RTX", each tick also writes ID; and runs RichiestaComandi,
        ' in addition to the fixed query string below.
        If LblDMP.Text = "DETECT RTX" Then
            SerialPort1.Write("ID;")
            RichiestaComandi()
        End If

        SerialPort1.Write("RM0;RM1;RM3;RM4;RM5;RM6;RM7;RM8;IF;OI;FA;FB;")

        ' Select Case True takes the first matching branch. "FTDX10" is compared for equality, so
        ' an IDrtx starting with FTDX101 is caught only by the first case. FTDX101 models get RM2;
        ' and RM9;, FT991 models and FTX1 get only RM2;, and FTDX10, FT710 and every other ID get
        ' nothing extra.
        Select Case True
            Case IDrtx.StartsWith("FTDX101")
                SerialPort1.Write("RM2;")
                SerialPort1.Write("RM9;")
            Case IDrtx = "FTDX10", IDrtx = "FT710"

            Case IDrtx.StartsWith("FT991"), IDrtx = "FTX1"
                SerialPort1.Write("RM2;")


            Case Else

        End Select

        ' With polling checked, RichiestaComandi runs on every tick. When detection is still
        ' pending as well, it runs twice in one tick.
        If ChkPolling.Checked = True Then RichiestaComandi()

        My.Application.DoEvents()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        RichTextBox1.Text = "CW MEMORY:" + vbCrLf + vbCrLf
        CWrichiesta()

    End Sub

    ''' <summary>
    ''' Writes KM1; through KM5; with 20 ms pauses between them, about 80 ms on the UI thread.
    ''' Timer1 is stopped for the whole sequence so its polling writes cannot land between these
    ''' commands.
    ''' </summary>
    Private Sub CWrichiesta()
        On Error Resume Next
        ' Or evaluates both tests, and either a closed port or Button13 reading OFF stops the
        ' request with a message.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CWreq)", vbOKOnly) : Exit Sub
        If SerialPort1.IsOpen Then
            Timer1.Stop()
            SerialPort1.Write("KM1;") : Thread.Sleep(20)
            SerialPort1.Write("KM2;") : Thread.Sleep(20)
            SerialPort1.Write("KM3;") : Thread.Sleep(20)
            SerialPort1.Write("KM4;") : Thread.Sleep(20)
            SerialPort1.Write("KM5;")
            Timer1.Start()
        End If

    End Sub

    Private Sub MENU991()

        On Error Resume Next
        Exit Sub

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT3)", vbOKOnly) : Exit Sub
        ' When Trial is "0", the menu dump is replaced by VersioneTrial.
        If Trial = "0" Then VersioneTrial() : Exit Sub
        Button3.Enabled = False

        Timer1.Stop()
        Timer2.Stop()
        MenuEX = 1
        xxMnu = "EX"
        RichTextBox1.Text = "MENU CAT EX CMD:" + vbCrLf + vbCrLf
        Dim i As Integer, k As Integer, j As Integer, x As String, n As String
        Dim cmd1 As String
        ' MenuEX is cleared and both timers are restarted before the model check. The FT991 and
        ' FTDX10/FT710 exits below therefore leave polling running.
        MenuEX = 0
        Timer1.Start()
        Timer2.Start()
        ' FT991 models go to MENU991, and FTDX10/FT710 only get a message. In both cases Timer1 and
        ' Timer2 are running again.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            MENU991()
            Exit Sub
        ElseIf IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("Not yet available for FTDX10/FT710 ONLY IN BETA TEST. Please request BETA modifications or special support for this command!", vbOKOnly)
            Exit Sub
        End If

        RichTextBox1.Text = "MENU REPORT EX01 to EX04:" + vbCrLf + vbCrLf

        ' Polling is paused again and MenuEX/xxMnu are set for the duration of the sweep. They are
        ' restored at the end.
        Timer1.Stop()
        Timer2.Stop()
        MenuEX = 1
        xxMnu = "EX"

        ' Sends 4 × 7 × 23 = 644 EX queries. Each index is zero-padded to two digits, and Trim
        ' strips the leading space that Str adds. For example, i=2, k=3, j=12 writes EX020312;.
        For i = 1 To 4
            cmd1 = "0" & Trim(Str(i))
            For k = 1 To 7
                x = "0" & Trim(Str(k))
                For j = 1 To 23
                    If j < 10 Then
                        n = "0" & Trim(Str(j))
                    Else
                        n = Trim(Str(j))
                    End If
                    SerialPort1.Write("EX" + cmd1 + x + n + ";")
                    ' The only pause between writes, which keeps the window responsive during the
                    ' sweep.
                    My.Application.DoEvents()
                Next j
            Next k
        Next i

        ' The flags are reset before the timers restart, so the next poll tick runs with MenuEX at
        ' 0.
        xxMnu = ""
        MenuEX = 0
        RichTextBox1.AppendText(vbCrLf + "---MENU END---" + vbCrLf)
        Timer1.Start()
        Timer2.Start()

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        On Error Resume Next
        ' Clearing Temperatura keeps a manual press from taking the GoTo at Prossimo, which is
        ' reserved for the value 3.
        Temperatura = 0
        ONeOFF()

    End Sub

    Public Sub ONeOFF()

        On Error Resume Next

        NumeroAntennaWifiUguale = 0
        NumeroAntennaUguale = 0
        ' "COM" or a blank combo means no port has been chosen, so nothing is opened.
        If CmbPort.Text = "COM" Or Trim(CmbPort.Text) = "" Then
            MsgBox("SERIAL PORT ERROR" + vbCrLf + "SELECT COM PORT", MsgBoxStyle.Critical) : Exit Sub
        End If

        ' Resynchronises the state with reality. When the port is closed or the button reads OFF,
        ' the Select below takes the opening path.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then SpegniComRS232 = 0
        If TabPage9.Visible Then TabControl1.SelectTab(TabPage6)

        ' A call made while Temperatura is 3, the state set by choosing YES in the temperature
        ' dialog, goes straight to shutdown without asking again.
        If Temperatura = 3 Then GoTo Prossimo

        Select Case SpegniComRS232

            Case = 0
                SpegniComRS232 = 1
                Button13.Text = "ON"
                Button13.ForeColor = Color.Black
                Button13.BackColor = Color.Lime
                ' Open sits under On Error Resume Next, so if it fails the button still shows ON
                ' and the writes below fail silently.
                SerialPort1.Open()
                My.Application.DoEvents()
                LblQrgA.Text = "A:   ---WAIT---"
                LblQrgB.Text = "B:   ---WAIT---"
                ' The waits total about 3 seconds: 20×20 ms, then 20×10 ms between the two PS1;
                ' writes, then 20×100 ms, and after Timer1 starts another 40×10 ms before
                ' RichiestaComandi and Timer2.
                For i As Integer = 1 To 20
                    Sleep(20)
                    My.Application.DoEvents()
                Next
                SerialPort1.Write("PS1;")
                My.Application.DoEvents()
                For i As Integer = 1 To 20
                    Sleep(10)
                    My.Application.DoEvents()
                Next
                SerialPort1.Write("PS1;")
                For i As Integer = 1 To 20
                    My.Application.DoEvents()
                    Sleep(100)
                Next
                If LblDMP.Text = "DETECT RTX" Then SerialPort1.Write("ID;")
                Timer1.Start()
                For i As Integer = 1 To 40
                    My.Application.DoEvents()
                    Sleep(10)
                Next
                RichiestaComandi()
                Timer2.Start()
                Exit Sub

            Case = 1

                ' With the state at 1 and Button13 reading ON, the link is active and this branch
                ' leads toward shutdown. Any other button text falls to the Else, which reopens
                ' exactly as Case 0 does.
                If SpegniComRS232 = 1 And Button13.Text = "ON" Then
                    Label283.Text = "WIFI ANTENNA: OFF"
                    'Eventualmente inserita la funzione di autospegnimento automatico in caso di temperatura troppo elevata

                    If Mid(IDrtx, 1, 7) = "FTDX101" And HTemp > TextBox16.Text Then

                        ' The dialog appears only for an FTDX101 above the TextBox16 limit with
                        ' ChkAutostart checked. In every other case the If ends, control leaves
                        ' the Select and reaches Prossimo, so the radio is powered off at once.
                        If ChkAutostart.Checked Then

                            Temperatura = 1
                            Dim xDialogResult As DialogResult
                            xDialogResult = MessageBox.Show("CHECK HIGH TRANSCEIVER TEMPERATURE... [" & LblTEMP.Text & "]" + vbCrLf + vbCrLf +
                                                        "WAIT UNTIL TEMPERATURE DROPS BELOW <" & TextBox16.Text & "°C FOR 4 SECONDS BEFORE POWERING OFF:" + vbCrLf + vbCrLf +
                                                        "[YES] WAIT for a lower temperature to AUTO POWER OFF" + vbCrLf +
                                                        "[NO] POWER OFF immediately" + vbCrLf +
                                                        "[CANCEL] CONTINUE without powering off",
                                                        "FTDX101 HIGH TEMPERATURE POWER-OFF WARNING",
                                                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                            ' YES keeps the link on and starts Timer8 with TempCounter at 0. The
                            ' label then shows the 0/4 s countdown and the limit.
                            If xDialogResult = vbYes Then
                                Label286.BackColor = Color.FromArgb(255, 100, 100)
                                Temperatura = 3
                                TempCounter = 0
                                Timer8.Start()
                                Label286.BackColor = Color.FromArgb(255, 100, 100)
                                Label286.Text = "AUTO POWER OFF" + vbCrLf + "CHECK (0/4s) <" & TextBox16.Text & "°C" & vbCrLf + "TEMPERATURE: " & LblTEMP.Text
                                Label286.Visible = True
                                Exit Sub
                            ElseIf xDialogResult = vbNo Then
                                Timer8.Stop()
                                Temperatura = 0
                                TempCounter = 0
                            ElseIf xDialogResult = vbCancel Then
                                Label286.Visible = False
                                Timer8.Stop()
                                Temperatura = 0
                                TempCounter = 0
                                Exit Sub
                            End If

                        End If

                    End If
                Else
                    SpegniComRS232 = 1
                    Button13.Text = "ON"
                    Button13.ForeColor = Color.Black
                    Button13.BackColor = Color.Lime
                    SerialPort1.Open()
                    My.Application.DoEvents()
                    LblQrgA.Text = "A:   ---WAIT---"
                    LblQrgB.Text = "B:   ---WAIT---"
                    Label286.Visible = False
                    For i As Integer = 1 To 20
                        Sleep(20)
                        My.Application.DoEvents()
                    Next
                    SerialPort1.Write("PS1;")
                    My.Application.DoEvents()
                    For i As Integer = 1 To 20
                        Sleep(10)
                        My.Application.DoEvents()
                    Next
                    SerialPort1.Write("PS1;")
                    For i As Integer = 1 To 20
                        My.Application.DoEvents()
                        Sleep(100)
                    Next
                    If LblDMP.Text = "DETECT RTX" Then SerialPort1.Write("ID;")
                    Timer1.Start()
                    For i As Integer = 1 To 40
                        My.Application.DoEvents()
                        Sleep(10)
                    Next
                    RichiestaComandi()
                    Timer2.Start()
                    Exit Sub

                End If
            ' Any SpegniComRS232 value other than 0 or 1 does nothing.
            Case Else
                Exit Sub
        End Select

Prossimo:
        Temperatura = 0
        ' Spegnere is 1 only while Spegni runs.
        Spegnere = 1
        Spegni()
        Spegnere = 0

    End Sub

    Private Sub Spegni()

        On Error Resume Next
        ' The timers are stopped first so that no poll writes mix with the PS0; commands below.
        Timer1.Stop()
        Timer2.Stop()
        LblDMP.Text = "TIMER OFF"
        My.Application.DoEvents()
        Button6.ForeColor = Color.Black
        Button6.Text = "OPEN COM"
        Button145.ForeColor = Color.Black
        Button145.Text = "OPEN COM"
        Button13.Text = "OFF"
        Button13.BackColor = Color.Maroon
        My.Application.DoEvents()
        Label286.Visible = False
        LblQrgA.Text = "A:   ---WAIT---"
        LblQrgB.Text = "B:   ---WAIT---"
        LblDMP.Text = "PSE WAIT"
        My.Application.DoEvents()
        ButtonStart.ForeColor = Color.Black
        ButtonStart.Text = "START"
        Button175.ForeColor = Color.Black

        ' Is Nothing = False means a video source exists. The first block handles this form's
        ' player, and the second handles a still-visible frmMonitor and its own player.
        If VideoSourcePlayer1.VideoSource Is Nothing = False Then
            CameraStop()
            frmMonitor.Close()
            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()

            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            My.Application.DoEvents()
        End If
        If frmMonitor.Visible Then
            If frmMonitor.VideoSourcePlayer1.VideoSource Is Nothing = False Then
                CameraStop()
            End If
            frmMonitor.Close()
            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()

            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            My.Application.DoEvents()
        End If

        ' PS0; is written twice, one second apart, followed by another second with DoEvents. The
        ' input and output buffers are then discarded and inputData and s are emptied, so no stale
        ' reply is parsed later. SerialPort1 itself is left open.
        SerialPort1.Write("PS0;")
        For i As Integer = 1 To 10
            Threading.Thread.Sleep(100)
        Next
        SerialPort1.Write("PS0;")
        For i As Integer = 1 To 10
            Threading.Thread.Sleep(100)
            My.Application.DoEvents()
        Next
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()
        My.Application.DoEvents()
        inputData = ""
        s = ""
        LblDMP.Text = "CLOSE COM"
        My.Application.DoEvents()

        LblDMP.Text = "COM OFF"
        My.Application.DoEvents()

        LblS1.Text = "S 0.0"
        LblS11.Text = "S 0.0"
        LblS2.Text = "S 0.0"
        LblS22.Text = "S 0.0"

        Preset1.Visible = False : BtMemData.BackColor = Color.LightGray
        Preset2.Visible = False : BtMemData2.BackColor = Color.LightGray
        Preset3.Visible = False : BtMemPhone.BackColor = Color.LightGray
        Preset4.Visible = False : BtMemPhone2.BackColor = Color.LightGray

        LblPower.Text = "0 W"
        LblPO.Text = "0 W"
        LblSWR.Text = "0.0"
        LblALC.Text = "0"
        LblCOMP.Text = "0db"
        LblID.Text = "0 A"
        LblVDD.Text = "0 V"

        If Gradi = "C" Or Trim(Gradi) = "" Then LblTEMP.Text = "0 °C"
        If Gradi = "F" Then LblTEMP.Text = "- °F"

        PBs1.Value = 0
        PBs2.Value = 0
        PBpo.Value = 0
        PBswr.Value = 0
        PBalc.Value = 0
        PBcomp.Value = 0
        PBid.Value = 0
        PBvdd.Value = 0
        PBtemp.Value = 0
        PB1.Value = 0
        PB2.Value = 0

        LblDMP.Text = "RESET CAT"
        My.Application.DoEvents()
        Sleep(500)

        ' The bars are zeroed again after the 500 ms sleep, so a value set by events handled
        ' during the DoEvents just before is cleared.
        PBs1.Value = 0
        PBs2.Value = 0
        PBpo.Value = 0
        PBswr.Value = 0
        PBalc.Value = 0
        PBcomp.Value = 0
        PBid.Value = 0
        PBvdd.Value = 0
        PBtemp.Value = 0
        PB1.Value = 0
        PB2.Value = 0
        LblClarRxMain.Text = "CLR RX"
        LblClarRxSub.Text = "CLR RX"

        Label249.Text = "WF LVL"
        Label250.Text = "WF LVL"

        LblAnt.Text = ""
        LblRF.Text = ""
        LblShift.Text = ""
        LblWidth.Text = ""
        LblAgc.Text = ""
        LblIpo.Text = ""

        LblAntSub.Text = ""
        LblRFSub.Text = ""
        LblShiftSub.Text = ""
        LblWidthSub.Text = ""
        LblAgcSub.Text = ""
        LblIpoSub.Text = ""

        LblAnt.Text = "ANT"
        LblRF.Text = "RF"
        LblShift.Text = "MAIN"
        LblWidth.Text = "MAIN"
        LblAgc.Text = "AGC"
        LblIpo.Text = "IPO"
        LblAntSub.Text = "ANT"
        LblRFSub.Text = "RF"
        LblShiftSub.Text = "SUB"
        LblWidthSub.Text = "SUB"
        LblAgcSub.Text = "AGC"
        LblIpoSub.Text = "IPO"

        LblQrgA.ForeColor = Color.Aqua
        LblQrgB.ForeColor = Color.DarkGray
        Button72.Text = "RX"
        Button72.BackColor = Color.Lime
        LblQrgA.ForeColor = Color.Aqua
        LblQrgB.ForeColor = Color.DarkGray

        ' Only the two extra ports are closed here.
        SerialPort2.DiscardInBuffer()
        SerialPort2.DiscardOutBuffer()
        SerialPort2.Close()
        SerialPort3.DiscardInBuffer()
        SerialPort3.DiscardOutBuffer()
        SerialPort3.Close()

        ' Restoring "DETECT RTX" makes the next Timer1 tick or power-on send ID; again.
        LblDMP.Text = "DETECT RTX"

        ' The title is rebuilt only for Trial "0" or "1". Any other value leaves it unchanged.
        If Trial = "0" Then
            Me.Text = " CAT & SPLITTER " & Versione & " © Developer dev@mail.example <LIMITED DEMO TRIAL>"
        ElseIf Trial = "1" Then
            Me.Text = " CAT & SPLITTER " & Versione & " © Developer dev@mail.example <REGISTERED: " & NomeKey & ">"
        End If

        LblQrgA.Text = "A:  ---------------"
        LblQrgB.Text = "B:  ---------------"
        Label248.Text = "00"
        Label271.Text = "00"
        Label222.Text = "00"
        Label282.Text = "00"
        LblDetectFreq.Text = "FREQUENCY"
        LblDetectBand.Text = "OFF"
        LblDetectAnt.Text = "OFF"
        LblDetectAntSub.Text = "OFF"
        LblDetectAntWifi.Text = "OFF"
        Label283.Text = "WIFI ANTENNA: OFF"
        Label285.Text = "Freq. ANT1-3"
        Label284.Text = "Freq. WiFi ANT1-8"
        Button13.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Writes PS1; twice 250 ms apart, starts Timer1, then waits 40×100 ms, about 4 seconds. After
    ''' that it sends ID; while detection is pending, adds EX111; for FT991 models, and calls
    ''' RichiestaComandi twice.
    ''' </summary>
    Private Sub Accendi()
        On Error Resume Next
        LblQrgA.Text = "A:   ---WAIT---"
        LblQrgB.Text = "B:   ---WAIT---"
        SerialPort1.Write("PS1;")
        Sleep(250)

        SerialPort1.Write("PS1;")

        Button13.Text = "ON"
        Timer1.Start()

        My.Application.DoEvents()
        For i As Integer = 1 To 40
            My.Application.DoEvents()
            Sleep(100)
        Next

        If LblDMP.Text = "DETECT RTX" Then SerialPort1.Write("ID;")

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write("EX111;")
        End If

        RichiestaComandi()
        RichiestaComandi()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

        On Error Resume Next
        ' Timer1 is paused only around the single AI1; write, and RichTextBox1 gets a new heading
        ' first.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT22)", vbOKOnly) : Exit Sub
        If SerialPort1.IsOpen Then
            RichTextBox1.Text = "AI1 INFO CAT [ON]..." + vbCrLf + vbCrLf
            Timer1.Stop()
            SerialPort1.Write("AI1;")
            Timer1.Start()
        End If

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click

        On Error Resume Next
        ' Mirrors Button22, writing AI0; under the same pause of Timer1.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT23)", vbOKOnly) : Exit Sub
        If SerialPort1.IsOpen Then
            RichTextBox1.Text = "AI0 INFO CAT [OFF]..." + vbCrLf + vbCrLf
            Timer1.Stop()
            SerialPort1.Write("AI0;")
            Timer1.Start()
        End If


    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        On Error Resume Next

        ' Only Trial "0" acts; any other value makes the tick do nothing. The timer is disabled
        ' before the message box, so later ticks cannot raise it again while it is open.
        If Trial = "0" Then
            Timer3.Enabled = False
            MsgBox("TIMEOUT DEMO/TRIAL EXIT - PLEASE SUPPORT APPLICATION" + vbCrLf + vbCrLf + "Email request to dev@mail.example", MsgBoxStyle.Information)
            Registrazione()
            ' The registration code from FrmRegister is copied in brackets, then the registration
            ' page opens and taskkill force-ends processes matching ftdx101*.
            My.Computer.Clipboard.SetText("[" + FrmRegister.TxtCode.Text + "]")
            Process.Start("http://registration.example/serial.htm")
            Shell("taskkill /F /IM ftdx101*", AppWinStyle.MinimizedFocus, False, -1)

        End If


    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs)

        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT21)", vbOKOnly) : Exit Sub
        ' Writes ZI0; then ZI1; back to back, with no pause and without stopping Timer1.
        SerialPort1.Write("ZI0;")
        SerialPort1.Write("ZI1;")

    End Sub

End Class
