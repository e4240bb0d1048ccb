Imports System.IO.Ports
Imports System.Windows.Forms

Public Class FrmTune
    Public frmCAT As FrmCAT

    Private TuneActive As Boolean = False
    Private TuneBusy As Boolean = False
    Private MemPower As String
    Private MemSplit As String
    Private MemMode As String
    Public TuneInProgress As Boolean = False


    Private Sub FrmTune_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.Width = 125
        Me.Height = 85
        'initialize tune form location
        Me.Left = My.Settings.TuneFormLeft
        Me.Top = My.Settings.TuneFormTop
        BtnTune.BackColor = If(TuneActive, Color.Red, Color.Lime)
    End Sub

    Private Async Sub FrmTune_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stop tuning and restore the previous settings; the close is held until that has finished
        If TuneActive Then
            e.Cancel = True
            Await StopTuneAsync()
            TuneActive = False
            Me.Close()
            Return
        End If


        'Remember the form location
        My.Settings.TuneFormLeft = Me.Left
        My.Settings.TuneFormTop = Me.Top
        My.Settings.Save()
    End Sub


    Private Async Function SetAndVerifyAsync(
        writeCmd As String,
        readCmd As String,
        getValue As Func(Of String),   'een Function die een String teruggeeft
        expected As String,
        Optional retry As Integer = 6,    'no explicit value, def.=6
        Optional delayMs As Integer = 80) As Task(Of Boolean)     'no explicit value, def.= 80

        ' With the defaults this makes up to 6 tries of 2 x 80 ms, about 960 ms, before returning
        ' False.
        For i = 1 To retry
            frmCAT.SerialPort1.Write(writeCmd)
            Await Task.Delay(delayMs)
            frmCAT.SerialPort1.Write(readCmd)
            Await Task.Delay(delayMs)
            If getValue() = expected Then Return True
        Next
        Return False
    End Function


    Private Async Function SetFastThenVerifyAsync(
        writeCmd As String,
        readCmd As String,
        getValue As Func(Of String),
        expected As String
    ) As Task

        ' 1 snelle write + read-back
        frmCAT.SerialPort1.Write(writeCmd)
        ' The fast path waits 2 x 40 ms before falling back to the slower retries.
        Await Task.Delay(40)
        frmCAT.SerialPort1.Write(readCmd)
        Await Task.Delay(40)

        If getValue() = expected Then Exit Function

        ' Retry-lus (zelfde basis als vroeger)
        Await SetAndVerifyAsync(writeCmd, readCmd, getValue, expected)
    End Function

    'Async deze taak voert iets uit, om dat te doen moet het wachten, tijdens dat wachten kan iets anders uitgevoerd worden. Bij voldongen feit keert het terug naar dit punt
    Private Async Function StopTuneAsync() As Task
        ' Nothing to restore unless a tune was started, so closing an idle window sends nothing.
        If Not TuneActive Then Exit Function
        If frmCAT Is Nothing OrElse frmCAT.SerialPort1 Is Nothing OrElse Not frmCAT.SerialPort1.IsOpen Then Exit Function

        frmCAT.CATBusy = True   'tijdens tunen geen andere instructies

        ' 1) Stop TX fysiek (niet verifieerbaar) → altijd netjes afwachten
        frmCAT.SerialPort1.Write("TX0;")
        ' TX0 has no read-back, so a fixed wait is used.
        Await Task.Delay(80)
        ' 2) Terugzetten MODE & PC zoals vóór tunen
        'Stop radio from Tune and restore mode and power

        Await SetFastThenVerifyAsync(
            "MD" & MemSplit & MemMode & ";",
            "MD" & MemSplit & ";",
            Function() If(MemSplit = "0", frmCAT.LastMainMode, frmCAT.LastSubMode),
            MemMode
        )
        Await SetFastThenVerifyAsync(
            "PC" & MemPower & ";",
            "PC;",
            Function() frmCAT.LastPower,
            MemPower
        )
        ' Tuning is marked off only after both restores have finished.
        TuneActive = False
        BtnTune.Text = "TUNE ON"
        BtnTune.BackColor = Color.Lime
        frmCAT.CATBusy = False
    End Function

    ' TUNE BUTTON
    ' CAT: TX1; (DOWN)
    '      TX0; (UP)

    Private Async Sub BtnTune_Click(sender As Object, e As EventArgs) Handles BtnTune.Click

        ' Disable the button first, so a second click cannot start while this one is still
        ' awaiting.
        BtnTune.Enabled = False
        ' TuneBusy blocks re-entry; the Finally below clears it and re-enables the button on every
        ' exit path.
        If TuneBusy Then Exit Sub
        TuneBusy = True
        TuneInProgress = True
        Try
            If frmCAT Is Nothing Then Exit Sub
            If frmCAT.SerialPort1 Is Nothing OrElse Not frmCAT.SerialPort1.IsOpen Then Exit Sub

            frmCAT.CATBusy = True   ' tijdens tunen geen andere commando’s

            ' Eerst radio naar CW zetten en PC onthouden
            frmCAT.SerialPort1.Write("MD0;MD1;PC;FT;")
            ' Save mode and power only when starting, so stopping restores the values from before
            ' tuning.
            If Not TuneActive Then
                MemPower = frmCAT.LastPower             'Remember power and mode
                MemSplit = frmCAT.LastSplit
                ' A split of "0" selects the main mode, anything else the sub mode; the same split
                ' digit prefixes the MD commands.
                MemMode = If(MemSplit = "0", frmCAT.LastMainMode, frmCAT.LastSubMode)
                'Set mode to CW during tune
                frmCAT.SerialPort1.Write("MD" & MemSplit & "4;")
                Await Task.Delay(60)
                If frmCAT.IDrtx = "FTX1" Then
                    frmCAT.SerialPort1.Write("PC2" & frmCAT.TxtTunePower.Text & ";")
                Else
                    frmCAT.SerialPort1.Write("PC" & frmCAT.TxtTunePower.Text & ";")
                End If
                Await Task.Delay(60)
                ' Key TX last, so the carrier goes out only after CW and the tune power are set.
                frmCAT.SerialPort1.Write("TX1;")
                TuneActive = True
                BtnTune.Text = "TUNE OFF"
                BtnTune.BackColor = Color.Red
            Else
                Await StopTuneAsync()
            End If
        Finally
            ' Reset state
            If frmCAT IsNot Nothing Then frmCAT.CATBusy = False
            TuneInProgress = False
            TuneBusy = False
            BtnTune.Enabled = True
        End Try

    End Sub

End Class
