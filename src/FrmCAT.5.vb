' Collects click and check handlers that turn form buttons into radio control commands written
' through SafeWrite on the CAT serial port. Each handler first checks that SerialPort1 is open and
' that Button13 does not read "OFF", and returns with a message box otherwise. Mode and band
' handlers also skip or reroute when the IDrtx model string starts with "FT991". The two visible
' state flags are Button33's red fore colour, which band buttons read, and ChkFT8Band, which
' replaces band select with a fixed FA frequency command. Button6 and CmbPort2 manage a second
' serial port (SerialPort2) for the EXT1 link.
Imports NAudio
Imports NAudio.Wave
Imports System.Windows.Forms
Imports System.Threading
Imports NAudio.Utils
Imports System.Net.Sockets 'VOIP
Imports System.Net 'VOIP
Imports System.ComponentModel.Design
Imports System.Reflection.Emit
Imports NAudio.CoreAudioApi


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by CmbPort2 and copied straight into SerialPort2.PortName. SerialPort2 keeps its
    ''' own copy, so changing this field alone does not move the port.
    ''' </summary>
    Private COMPort2 As String    'COM for EXT1 command, if enabled
    ''' <summary>
    ''' Holds the last FT8 band frequency command without its ";" terminator. It is overwritten on
    ''' each band click while ChkFT8Band is checked.
    ''' </summary>
    Private bandaXX As String

    ''' <summary>
    ''' Starts the PSK keyer by swapping the active command set to commands2 and moving polling from
    ''' Timer1 to Timer7. It then sends the first command immediately rather than waiting for the
    ''' first Timer7 tick.
    ''' </summary>
    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click

        'PSK memory keyer
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT46)")
            Exit Sub
        End If
        ' Mid(IDrtx, 1, 5) is a prefix test, so "FT991" and "FT991A" both match, while FT710 and
        ' FTX1 need exact matches.
        If Mid(IDrtx, 1, 5) = "FT991" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            MsgBox("CAT command not available for FT710/991/991A/FTX1!")
            Exit Sub
        End If

        If SerialPort1.IsOpen = True Then
            RichTextBox1.Text = "PSK MEMORY KEYER" + vbCrLf + vbCrLf
            SetCommands(commands2)
            Timer1.Stop()
            ' Val reads the leading number of the polling box, so "200ms" gives 200 and
            ' non-numeric text gives 0.
            Timer7.Interval = Val(TxtPollingMS.Text)
            Timer7.Start()
            ' MenuRTTY is set before SendCommand so that the first send already sees the keyer
            ' menu state.
            MenuRTTY = 1
            SendCommand()
        End If
    End Sub
    ''' <summary>
    ''' Sends AB, then immediately reads both VFO frequencies with FA; and FB; so the replies
    ''' reflect the radio after the change.
    ''' </summary>
    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT56)")
            Exit Sub
        End If

        SafeWrite("AB;")
        SafeWrite("FA;FB;")

    End Sub
    ''' <summary>
    ''' Sends the IF; query only when the port is open and Trial is not "0". In the trial state the
    ''' user only sees a "TRIAL" box.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT4)")
            Exit Sub
        End If

        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If
        SafeWrite("IF;")

    End Sub
    ''' <summary>
    ''' Same guards as Button4, with the OI; query.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT5)")
            Exit Sub
        End If
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If
        SafeWrite("OI;")
    End Sub
    ''' <summary>
    ''' Toggles SerialPort2. Opening is refused unless the CAT port is up, but closing passes the
    ''' same check, so EXT1 cannot be closed while the CAT port is off.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'open COM port for ext1 (RS232) command
        If SerialPort1.IsOpen = False OrElse Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT6) ", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Any exception from Open, for example a missing or busy port name, lands in the catch and
        ' leaves the button text unchanged.
        Try
            If SerialPort2.IsOpen = False Then
                SerialPort2.Open()
                Button6.Text = "COM OPEN"
                Button6.ForeColor = Color.Red
                ' RichiestaComandi is called only after a successful Open, never on the close
                ' path.
                RichiestaComandi()
            Else
                ' Buffers are discarded before Close so that pending bytes are dropped, not sent
                ' or read later.
                SerialPort2.DiscardInBuffer()
                SerialPort2.DiscardOutBuffer()

                Button6.Text = "OPEN COM"
                Button6.ForeColor = Color.Black

                ' DoEvents lets the button repaint as "OPEN COM" before Close, which may block
                ' briefly.
                Application.DoEvents()

                SerialPort2.Close()
            End If
        Catch ex As Exception
            MsgBox("COM port EXT1 error: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Applies a newly selected EXT1 COM name to SerialPort2 and saves settings. Once
    ''' SpegniComRS232 is above zero the change is refused and nothing is stored.
    ''' </summary>
    Private Sub CmbPort2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPort2.SelectedIndexChanged
        On Error Resume Next
        If SpegniComRS232 > 0 Then
            MsgBox("To change the COM you have to RESTART THE SOFTWARE!", MsgBoxStyle.Information)
            Exit Sub
        End If
        COMPort2 = CmbPort2.Text  'select COM for ext1 command
        ' Setting PortName on an open SerialPort raises an error, which Resume Next skips, so
        ' BottoneRossoSave still runs with COMPort2 already updated.
        SerialPort2.PortName = COMPort2
        BottoneRossoSave()
    End Sub

    ''' <summary>
    ''' The save runs before the port check, so toggling the option is stored even with the CAT port
    ''' closed. Only the FA/FB re-read needs the port.
    ''' </summary>
    Private Sub Chk8chr_CheckedChanged(sender As Object, e As EventArgs) Handles Chk8chr.CheckedChanged
        On Error Resume Next
        BottoneRossoSave()

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' Re-reading both VFO frequencies lets the display redraw in the newly chosen format
        ' straight away.
        SafeWrite("FA;")
        SafeWrite("FB;")
    End Sub
    ''' <summary>
    ''' Same sequence as Chk8chr for the second checkbox: save, then re-read FA and FB when the port
    ''' is usable.
    ''' </summary>
    Private Sub Chk8chr2_CheckedChanged(sender As Object, e As EventArgs) Handles Chk8chr2.CheckedChanged
        On Error Resume Next
        BottoneRossoSave()
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        SafeWrite("FA;")
        SafeWrite("FB;")
    End Sub

    ''' <summary>
    ''' Each MD button writes one fixed two-character mode code after "MD0". The handlers differ
    ''' only in the code and in the reference tag shown in the message box.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT19)")
            Exit Sub
        End If
        SafeWrite("MD02;")
    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT20)")
            Exit Sub
        End If
        SafeWrite("MD01;")
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT18)")
            Exit Sub
        End If

        SafeWrite("MD03;")
    End Sub
    ''' <summary>
    ''' The mode handlers above this one send their code on any model. From Button45 onward most
    ''' handlers return early for FT991-prefixed IDs.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT35)")
            Exit Sub
        End If
        SafeWrite("MD07;")
    End Sub
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT36)")
            Exit Sub
        End If
        SafeWrite("MD09;")
    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT17)")
            Exit Sub
        End If
        SafeWrite("MD06;")
    End Sub
    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT37)")
            Exit Sub
        End If
        SafeWrite("MD0C;")
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT38)")
            Exit Sub
        End If
        SafeWrite("MD08;")
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT16)")
            Exit Sub
        End If
        SafeWrite("MD05;")
    End Sub
    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT42)")
            Exit Sub
        End If
        SafeWrite("MD0D;")
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT15)")
            Exit Sub
        End If

        SafeWrite("MD04;")
    End Sub
    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT43)")
            Exit Sub
        End If
        SafeWrite("MD0B;")

    End Sub
    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT39)")
            Exit Sub
        End If
        SafeWrite("MD0A;")
    End Sub
    ''' <summary>
    ''' For IDrtx "FT991A" the 5-character prefix is "FT991", so the handler exits without writing.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT45)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD0F;")

    End Sub
    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT44)")
            Exit Sub
        End If
        SafeWrite("MD0E;")
    End Sub
    ''' <summary>
    ''' The MD1x codes from here to Button47 are all skipped for FT991-prefixed models through the
    ''' same prefix test.
    ''' </summary>
    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT61)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD12;")
    End Sub
    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT62)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD11;")
    End Sub
    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT60)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD13;")
    End Sub
    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT59)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD17;")
    End Sub
    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT58)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD19;")
    End Sub
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT52)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD16;")
    End Sub
    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT57)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD1C;")

    End Sub
    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT51)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD18;")

    End Sub
    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT55)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD15;")
    End Sub
    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT49)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD1D;")
    End Sub
    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT54)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD14;")
    End Sub
    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT48)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD1B;")
    End Sub
    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT53)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD1A;")
    End Sub
    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT47)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub
        SafeWrite("MD1F;")
    End Sub
    ''' <summary>
    ''' Uses exact comparisons instead of the prefix test. "FT991" and "FT991A" are skipped, but any
    ''' other ID that merely starts with FT991 still receives MD1E.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT31)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then Exit Sub
        SafeWrite("MD1E;")
    End Sub

    ''' <summary>
    ''' On FT991-prefixed models the work goes to SplitRadio. Other models get "VS0;SS04;" in one
    ''' write so both commands travel together.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT32)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SplitRadio()
        Else
            SafeWrite("VS0;SS04;")
        End If

    End Sub

    ''' <summary>
    ''' The model chain is checked in order. FT991 goes to SplitRadio, FTDX101 gets the extra SS14
    ''' command, and every other model gets only "VS1;".
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT33)")
            Exit Sub
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SplitRadio()
        Else
            If Mid(IDrtx, 1, 7) = "FTDX101" Then
                SafeWrite("VS1;SS14;")
            Else
                SafeWrite("VS1;")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Band buttons have two paths. With ChkFT8Band checked, a fixed FA frequency command is
    ''' written and band select is skipped entirely.
    ''' </summary>
    Private Sub BtBand0_Click(sender As Object, e As EventArgs) Handles BtBand0.Click ' 160M
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband0)")
            Exit Sub
        End If

        ' Example: checked gives bandaXX "FA001840000", and the wire sees "FA001840000;".
        If ChkFT8Band.Checked = True Then
            bandaXX = "FA001840000"
            SafeWrite(bandaXX & ";")
            Exit Sub
        End If

        ' When Button33 is red, the band change is wrapped as VS0, BS, VS1 in one write, so the
        ' band command goes out between the two VFO selections and the radio ends on VS1 again.
        If Button33.ForeColor = Color.Red Then
            SafeWrite("VS0;BS00;VS1;")
            Exit Sub
        Else
            SafeWrite("BS00;")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Same structure as BtBand0, with band code 01 and its own FT8 FA value.
    ''' </summary>
    Private Sub BtBand1_Click(sender As Object, e As EventArgs) Handles BtBand1.Click ' 80M
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            ' The message text lacks the closing parenthesis that the other buttons' references
            ' have.
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband1")
            Exit Sub
        End If

        ' The FT8 path returns before the Button33 colour is read, so in this mode no VS commands
        ' are sent.
        If ChkFT8Band.Checked = True Then
            bandaXX = "FA003573000"
            SafeWrite(bandaXX & ";")
            Exit Sub
        End If

        ' The red test relies on Button33.ForeColor being exactly Color.Red. Any other colour
        ' takes the plain BS01; path.
        If Button33.ForeColor = Color.Red Then
            SafeWrite("VS0;BS01;VS1;")
            Exit Sub
        Else
            SafeWrite("BS01;")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Same structure as the other band buttons, with band code 02. The FT8 path writes
    ''' "FA005357000;".
    ''' </summary>
    Private Sub BtBand2_Click(sender As Object, e As EventArgs) Handles BtBand2.Click ' 60M
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband2)")
            Exit Sub
        End If

        If ChkFT8Band.Checked = True Then
            bandaXX = "FA005357000"
            SafeWrite(bandaXX & ";")
            Exit Sub
        End If

        ' Wrapped form "VS0;BS02;VS1;" when Button33 is red, otherwise "BS02;" alone.
        If Button33.ForeColor = Color.Red Then
            SafeWrite("VS0;BS02;VS1;")
            Exit Sub
        Else
            SafeWrite("BS02;")
            Exit Sub
        End If
    End Sub

End Class
