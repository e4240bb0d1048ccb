' Handles events for the radio-control form: PTT keying over a separate serial port, a meter label
' toggle, a help link, a custom button border and disposal. The PTT port selector and the
' RTS/DTR/space check boxes share one pattern: skip while isLoading is set, check or change the
' serial port state, then persist through SaveSettings2. The RTS, DTR and space handlers require
' SerialPort1 to be open and Button13 not to read "OFF". The PTT port handler opens or closes
' SerialPort4 instead.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Net.Http
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports NAudio
Imports NAudio.Wave
Imports NAudio.CoreAudioApi

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub Button13_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Button13.Paint
        Dim g As Graphics = e.Graphics
        Dim clr As Color = Color.White
        Dim bordersize As Integer = 2
        Using pn As New Pen(clr, bordersize)
            ' Offsetting by 1 and shrinking by 3 keeps the 2-pixel pen inside the button; on an
            ' 80x30 button the outline runs from 1 to 78 across and 1 to 28 down.
            g.DrawRectangle(pn, 1, 1, Button13.Width - 3, Button13.Height - 3)
        End Using
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Any failure to launch the browser is swallowed, so the click never raises.
        On Error Resume Next
        System.Diagnostics.Process.Start("https://dxtools.example/dxclusterclick")
    End Sub
    Private Sub Label35_Click(sender As Object, e As EventArgs) Handles Label35.Click

        ' Only the "FTX1" rig toggles the label; any text other than "SELECT METER 1" becomes
        ' "SELECT METER 1".
        If IDrtx = "FTX1" Then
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

    Private Sub CmbPortPTT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPortPTT.SelectedIndexChanged
        ' Programmatic changes while settings load must not reopen ports or save.
        If isLoading Then Return

        ' Se si è scelto "CAT" → disattiva la porta e azzera i PTT
        If CmbPortPTT.Text = "CAT" Then
            Try
                ' A close error is only reported; the lines are still cleared and the choice
                ' saved.
                If SerialPort4.IsOpen Then SerialPort4.Close()
            Catch ex As Exception
                MsgBox("Error closing COM port: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try

            ' Unchecking raises the radio handlers, which may call SaveSettings2 again before this
            ' save.
            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False
            SaveSettings2()
            Return
        End If

        ' Caso porta fisica → apre la porta e salva
        Try
            ' SerialPort refuses a PortName change while open, so it is closed first.
            If SerialPort4.IsOpen Then SerialPort4.Close()
            SerialPort4.PortName = CmbPortPTT.Text
            SerialPort4.Open()
            ' Set after Open so both lines start released on the newly opened port.
            SerialPort4.RtsEnable = False
            SerialPort4.DtrEnable = False
        Catch ex As Exception
            ' Settings are still saved after a failed open, so the chosen name persists.
            MsgBox("Error opening COM port " & SerialPort4.PortName & ": " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        SaveSettings2()
    End Sub

    Private Sub RadioButtonRtsPTT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonRtsPTT.CheckedChanged

        If isLoading Then Return

        ' Returns without saving when the CAT link is closed or switched off, though the radio
        ' button keeps its new state.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("OPEN CAT RADIO COM (Ref:RadioBtnDtr/Rts)")
            Exit Sub
        End If

        ' se è in modalità "CAT" spegne tutto e salva
        If CmbPortPTT.Text = "CAT" Then
            ' CAT mode allows no RTS or DTR keying; clearing re-enters these handlers, which find
            ' both already cleared.
            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False
        End If

        ' salva lo stato
        SaveSettings2()
    End Sub

    Private Sub RadioButtonDtrPTT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonDtrPTT.CheckedChanged

        If isLoading Then Return

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("OPEN CAT RADIO COM (Ref:RadioBtnDtr/Rts)")
            Exit Sub
        End If

        ' Same CAT rule as the RTS handler.
        If CmbPortPTT.Text = "CAT" Then
            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False
        End If

        SaveSettings2()
    End Sub

    Private Sub ChkSpacePTT_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSpacePTT.CheckedChanged


        If isLoading Then Return

        ' Same gate as the RTS and DTR handlers; nothing is saved while the CAT link is down.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("OPEN CAT RADIO COM (Ref:PTT SPACE change)")
            Exit Sub
        End If


        SaveSettings2()

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Runs once, when the form is first displayed.
        VerificaAggiornamenti()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
