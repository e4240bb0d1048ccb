' Drives the radio over CAT by writing short text commands, each ending in a semicolon, to
' SerialPort1, and opens or closes a second port, SerialPort2. Most handlers first check that
' SerialPort1 is open and that Button13 does not read "OFF", then write a fixed command string. No
' replies are read in these handlers. Decisions rest on form state rather than parameters: IDrtx
' picks which mode and split commands a radio receives, ChkFT8Band picks between a fixed frequency
' and a band step, and Button33's colour picks how a band step is wrapped.
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Logging

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        ' On Error Resume Next makes any exception, including a failed Write, skip to the next
        ' statement, so a broken port gives no error message here.
        On Error Resume Next
        ' Or evaluates both sides even when the first is already True. The handler runs only if
        ' the port is open and Button13 is not showing "OFF".
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT56)")
            Return
        End If

        ' The two writes go out in this order, so the FA and FB queries reach the radio after the
        ' AB command.
        SerialPort1.Write("AB;")
        SerialPort1.Write("FA;FB;") 'legge la frequenza
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT4)")
            Return
        End If

        ' Trial is compared as a string. The value "0" blocks this query and shows only a notice.
        If Trial = "0" Then
            MsgBox("TRIAL")
            Return
        End If
        SerialPort1.Write("IF;")

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT5)")
            Return
        End If

        ' Uses the same Trial gate as Button4, so in that state neither query is sent.
        If Trial = "0" Then
            MsgBox("TRIAL")
            Return
        End If
        SerialPort1.Write("OI;") ' INFO ricezione

    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one uses OrElse and Try/Catch instead of On Error Resume
    ''' Next. An exception from Open or Close is therefore reported in a message box rather than
    ''' skipped.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' OPEN COM
        If (Me.SerialPort1.IsOpen = False) OrElse (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT6) ", vbInformation)
            Exit Sub

        End If
        Try
            ' Toggles on the port's own IsOpen state, not on Button6's caption. The caption and
            ' colour are only updated to match.
            If SerialPort2.IsOpen = False Then
                SerialPort2.Open()
                Button6.Text = "COM OPEN"
                Button6.ForeColor = Color.Red

                ' RichiestaComandi is called twice in a row, straight after Open succeeds. If Open
                ' throws, the caption stays unchanged and neither call runs.
                RichiestaComandi() 'invia un primo comando di risveglio 

                RichiestaComandi() ' ige l'OK per testare


            Else
                ' Pending input and output are discarded before closing, so unsent or unread bytes
                ' are dropped rather than flushed.
                SerialPort2.DiscardInBuffer()
                SerialPort2.DiscardOutBuffer()
                Button6.Text = "OPEN COM"
                Button6.ForeColor = Color.Black
                ' DoEvents lets queued UI messages, such as the repaint of the new caption and
                ' colour, run before Close, which can block.
                Application.DoEvents()
                SerialPort2.Close()
            End If

        Catch ex As Exception

            MsgBox("COM port EXT1 error: " + ex.Message, vbExclamation)

        End Try
    End Sub

    ''' <summary>
    ''' There is no port-open guard here. Once SpegniComRS232 is above zero the selection is refused
    ''' and COMPort2 keeps its old value, although the combo box still shows the new text.
    ''' </summary>
    Private Sub CmbPort2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPort2.SelectedIndexChanged
        On Error Resume Next
        If SpegniComRS232 > 0 Then
            MsgBox("To change the COM you have to RESTART THE SOFTWARE!", vbInformation)
            Return
        End If


        COMPort2 = CmbPort2.Text
        ' The .NET SerialPort throws if PortName is set while the port is open. Under On Error
        ' Resume Next that error is skipped and the next line still runs.
        SerialPort2.PortName = COMPort2
        Button50.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Button50 is marked red before the guard, so it changes colour even when SerialPort1 is
    ''' closed.
    ''' </summary>
    Private Sub Chk8chr_CheckedChanged(sender As Object, e As EventArgs) Handles Chk8chr.CheckedChanged
        On Error Resume Next
        Button50.ForeColor = Color.Red
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            Exit Sub
        End If
        ' FA and FB are written as two separate commands. The radio resends both frequencies after
        ' the option changes.
        SerialPort1.Write("FA;")
        SerialPort1.Write("FB;")
    End Sub

    ''' <summary>
    ''' Does the same as Chk8chr_CheckedChanged for the second checkbox, so a change to either box
    ''' triggers the same two queries.
    ''' </summary>
    Private Sub Chk8chr2_CheckedChanged(sender As Object, e As EventArgs) Handles Chk8chr2.CheckedChanged
        On Error Resume Next
        Button50.ForeColor = Color.Red
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            Exit Sub
        End If
        SerialPort1.Write("FA;")
        SerialPort1.Write("FB;")

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT19)")
            Return
        End If

        ' The mode handlers differ only in the MD code they write. None of them updates the UI or
        ' waits for confirmation.
        SerialPort1.Write("MD02;")
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT20)")
            Return
        End If

        SerialPort1.Write("MD01;") ' LSB

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT18)")
            Return
        End If

        SerialPort1.Write("MD03;") ' CW
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT35)")
            Return
        End If

        SerialPort1.Write("MD07;") ' CW
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT36)")
            Return
        End If

        SerialPort1.Write("MD09;")
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT17)")
            Return
        End If

        SerialPort1.Write("MD06;")
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT37)")
            Return
        End If

        SerialPort1.Write("MD0C;")
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT38)")
            Return
        End If

        SerialPort1.Write("MD08;")
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT16)")
            Return
        End If

        SerialPort1.Write("MD05;") ' AM
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT42)")
            Return
        End If

        SerialPort1.Write("MD0D;") ' D-AM
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT15)")
            Return
        End If

        SerialPort1.Write("MD04;") ' DIGIL
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT43)")
            Return
        End If

        SerialPort1.Write("MD0B;") ' FM-D
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT39)")
            Return
        End If

        SerialPort1.Write("MD0A;")
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT45)")
            Return
        End If
        ' Mid(IDrtx, 1, 5) compares only the first five characters. For example, IDrtx "FT991A"
        ' gives "FT991", so the handler exits silently without sending anything and without a
        ' message.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD0F;") ' FM-N 

    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT44)")
            Return
        End If

        SerialPort1.Write("MD0E;") ' AM-N
    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT61)")
            Return
        End If
        ' The same five-character FT991 prefix check blocks most of the MD1x codes below. The
        ' FT991 family never receives them.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD12;") ' DIGI-N
    End Sub

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT62)")
            Return
        End If

        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD11;")
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT60)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD13;")
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT59)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD17;")
    End Sub

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT58)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD19;")
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click ' DIGU-N
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT52)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD16;")
    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT57)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD1C;") ' FM-N2
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click ' DIGL-N
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT51)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD18;")
    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT55)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD15;") ' DIGL-N2
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click ' DIGU-N2
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT49)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD1D;")
    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click ' DIGL-D
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT54)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD14;")

    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click 'DIGU_D
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT48)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD1B;")
    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click 'DIGU_D2
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT53)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD1A;")
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click 'DIGL_D2
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT47)")
            Return
        End If
        If Mid(IDrtx, 1, 5) = "FT991" Then
            Exit Sub
        End If
        SerialPort1.Write("MD1F;")
    End Sub

    ''' <summary>
    ''' This check is exact equality, not a prefix match. Only "FT991" and "FT991A" are blocked, so
    ''' any other identifier starting with FT991 still receives MD1E.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click 'C4FM-D
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT31)")
            Return
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Then
            Exit Sub
        End If
        SerialPort1.Write("MD1E;")
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click  'BT32

        '----------------------------------------------------------------------------
        '            SPLIT MODE - VFO A RX - VFO B TX
        '----------------------------------------------------------------------------

        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT32)")
            Return
        End If


        ' FT991-prefixed radios get split through SplitRadio instead of the raw VS/SS string. Both
        ' split buttons take this same path for them.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SplitRadio()
        Else
            ' VS0 and SS04 are sent in one Write, so they reach the port together, VS first.
            SerialPort1.Write("VS0;SS04;") ' VFO A > A

        End If



    End Sub

    ''' <summary>
    ''' This is the counterpart of Button32. On non-FT991 radios it selects VS1 instead of VS0, and
    ''' only FTDX101-prefixed radios also get an SS command.
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click  ' SPLIT ON
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT33)")
            Return
        End If

        '-----------------------------------------------------------------
        '    SPLIT MODE - VFO B RX - VFO A TX
        '-----------------------------------------------------------------

        If Mid(IDrtx, 1, 5) = "FT991" Then

            SplitRadio()

        Else

            ' The seven-character prefix means every identifier beginning "FTDX101" takes this
            ' branch, whatever suffix follows.
            If Mid(IDrtx, 1, 7) = "FTDX101" Then ' impostazione speciale: SE TX = mic conn ALLORA anche TX = MIC conn
                ' perchè così dalla SHIFT - XMT anche mando in trasmissione sull'ingresso AcsDX al posto del MIC
                SerialPort1.Write("VS1;SS14;")
            Else
                SerialPort1.Write("VS1;")
            End If

        End If

    End Sub

    Private Sub BtBand0_Click(sender As Object, e As EventArgs) Handles BtBand0.Click ' BAND0 160mt
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband0)")
            Return
        End If

        ' With ChkFT8Band checked, a fixed FA string is stored in the field bandaXx and then
        ' written with ";" appended. Because the field keeps that last value after the handler
        ' returns, other code can read it.
        If ChkFT8Band.Checked = True Then
            bandaXx = "FA001840000"
            SerialPort1.Write(bandaXx & ";")
        Else

            ' Button33's red ForeColor is read as a state flag. When it is red, the band step is
            ' wrapped as VS0, BS, then VS1, so the step is issued with VS0 selected and VS1 is
            ' restored afterwards.
            If Button33.ForeColor = Color.Red Then

                'ripristina ad inZEUS con Use B as RX&A as TX

                SerialPort1.Write("VS0;BS00;VS1;")
            Else
                ' Without the red flag only the band-select command goes out, and no VS command is
                ' touched.
                SerialPort1.Write("BS00;")
            End If

        End If


    End Sub

    Private Sub BtBand1_Click(sender As Object, e As EventArgs) Handles BtBand1.Click ' BAND1 80mt
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband1")
            Return
        End If

        ' Follows the same pattern as BtBand0. Only the stored FA string and the BS number differ,
        ' and bandaXx is overwritten by whichever band button was pressed last.
        If ChkFT8Band.Checked = True Then
            bandaXx = "FA003573000"
            SerialPort1.Write(bandaXx & ";")
        Else
            If Button33.ForeColor = Color.Red Then

                'ripristina ad inZEUS con Use B as RX&A as TX

                SerialPort1.Write("VS0;BS01;VS1;")
            Else
                SerialPort1.Write("BS01;")

            End If

        End If

    End Sub

    Private Sub BtBand2_Click(sender As Object, e As EventArgs) Handles BtBand2.Click ' BAND2 60mt
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband2)")
            Return
        End If

        If ChkFT8Band.Checked = True Then
            bandaXx = "FA005357000"
            SerialPort1.Write(bandaXx & ";")
        Else
            ' For example, when Button33 is red and ChkFT8Band is unchecked, this handler writes
            ' "VS0;BS02;VS1;" in a single Write.
            If Button33.ForeColor = Color.Red Then

                'ripristina ad inZEUS con Use B as RX&A as TX

                SerialPort1.Write("VS0;BS02;VS1;")
            Else
                SerialPort1.Write("BS02;")
            End If

        End If

    End Sub

    Private Sub BtBand3_Click(sender As Object, e As EventArgs) Handles BtBand3.Click 'BAND3 40mt
        On Error Resume Next
        If (Me.SerialPort1.IsOpen = False) Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband3)")
            Return
        End If

        ' When ChkFT8Band is checked, Button33's colour is ignored. The FA command is written
        ' without any VS wrapping, whatever split state the flag shows.
        If ChkFT8Band.Checked = True Then
            bandaXx = "FA007074000"
            SerialPort1.Write(bandaXx & ";")
        Else

            ' This repeats the same split-aware wrapping as the other band buttons, here with
            ' BS03. A change to the wrapping rule must be made in each band handler separately.
            If Button33.ForeColor = Color.Red Then

                'ripristina ad inZEUS con Use B as RX&A as TX

                SerialPort1.Write("VS0;BS03;VS1;")
            Else
                SerialPort1.Write("BS03;")
            End If

        End If

    End Sub

End Class
