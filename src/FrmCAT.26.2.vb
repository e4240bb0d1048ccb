' Event handlers and helpers for the CAT form. They send clarifier commands over SerialPort1,
' toggle the EQ windows, and switch video between the embedded VideoSourcePlayer1 and the separate
' frmMonitor window. Most entry points first check that SerialPort1 is open and that Button13 does
' not read "OFF"; if either fails they show a message and return. Radio-specific choices are keyed
' on the IDrtx model string, and a model missing from a Select Case gets no command or regions.
' The video paths share ButtonStart's caption ("START"/"STOP"), Button175's colour and
' frmMonitor.Visible as their state.
Imports System.Threading
Imports System.Reflection.Emit
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports AForge.Video
Imports AForge.Video.DirectShow
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' On left click, the command is chosen by the button's current caption, so the caption acts as
    ''' the clarifier state. For example, an FTDX10 with caption "CLR RX" writes "CF10001000;OI;". A
    ''' caption outside the four known values, or a model outside both lists, sends nothing. Right
    ''' click sends one fixed string per model family; other mouse buttons do nothing.
    ''' </summary>
    Private Sub BtClarifierSub_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtClarifierSub.MouseDown
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Clarifier Sub)")
            Exit Sub
        End If

        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                Select Case IDrtx
                    ' This model family uses one CF string per caption, while the FT991 family
                    ' below combines an EX write with separate RT and XT commands.
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1"
                        If BtClarifierSub.Text = "CLR OFF" Then
                            SerialPort1.Write("CF10010000;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RX" Then
                            SerialPort1.Write("CF10001000;OI;")
                        ElseIf BtClarifierSub.Text = "CLR TX" Then
                            SerialPort1.Write("CF10011000;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RTX" Then
                            SerialPort1.Write("CF10000000;OI;")
                        Else
                            Exit Sub
                        End If

                    Case "FT991", "FT991A"
                        If BtClarifierSub.Text = "CLR OFF" Then
                            SerialPort1.Write("EX0400;RT1;XT0;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RX" Then
                            SerialPort1.Write("EX0401;RT0;XT1;OI;")
                        ElseIf BtClarifierSub.Text = "CLR TX" Then
                            SerialPort1.Write("EX0402;RT1;XT1;OI;")
                        ElseIf BtClarifierSub.Text = "CLR RTX" Then
                            SerialPort1.Write("EX0400;RT0;XT0;OI;")
                        Else
                            Exit Sub
                        End If
                End Select

            Case System.Windows.Forms.MouseButtons.Right
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP", "FTDX10", "FT710", "FTX1" 'RX CLARIFIER CLEAR
                        SerialPort1.Write("CF101+0000;OI;")
                    Case "FT991", "FT991A" 'RX CLARIFIER CLEAR
                        SerialPort1.Write("RC;")
                End Select

        End Select
    End Sub


    ''' <summary>
    ''' Toggles the EQ window: if it is visible it closes it, otherwise it runs MandaEQchart and
    ''' then shows EqTAB.
    ''' </summary>
    Private Sub BtEQtab_Click(sender As Object, e As EventArgs) Handles BtEQtab.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:EQ-pEQ)")
            Exit Sub
        End If

        If EqTAB.Visible = True Then
            EqTAB.Close()
        Else
            MandaEQchart()
            EqTAB.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as BtEQtab_Click but for pEqTAB. On Error Resume Next is set only after the port
    ''' check, so the check runs without error suppression.
    ''' </summary>
    Private Sub BtpEQtab_Click(sender As Object, e As EventArgs) Handles BtpEQtab.Click
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:EQ-pEQ)")
            Exit Sub
        End If
        On Error Resume Next
        If pEqTAB.Visible = True Then
            pEqTAB.Close()
        Else
            MandaEQchart()
            pEqTAB.Show()
        End If
    End Sub

    Private Sub Captured(sender As Object, eventargs As NewFrameEventArgs)

    End Sub

    ''' <summary>
    ''' Works as a three-way toggle. An open monitor window is closed; failing that, running
    ''' embedded video (caption "STOP") is stopped; failing that, embedded video is started if a
    ''' videoDevice exists. Each branch exits, so only one action happens per call.
    ''' </summary>
    Private Sub AccendiMonitor()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor ON)")
            Exit Sub
        End If
        ' Both players are stopped if they hold a source. The window is then closed, and
        ' PictureBox2 with its three labels is brought in front of the span combos.
        If frmMonitor.Visible = True Then

            If frmMonitor.VideoSourcePlayer1.VideoSource IsNot Nothing Then
                CameraStop()
            End If

            If VideoSourcePlayer1.VideoSource IsNot Nothing Then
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
            ' DoEvents lets the new z-order and caption repaint before returning.
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If

        ' Stops the embedded video and restores the same layout, so the next call finds "START"
        ' and takes the start branch.
        If ButtonStart.Text = "STOP" Then
            If VideoSourcePlayer1.VideoSource IsNot Nothing Then
                CameraStop()
            End If
            ButtonStart.ForeColor = Color.Black
            ButtonStart.Text = "START"
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If

        ' Reached only with no monitor window and a caption other than "STOP". If videoDevice is
        ' Nothing, nothing happens.
        If videoDevice IsNot Nothing Then
            VideoSourcePlayer1.BringToFront()
            ' The click regions are added to pBoxInfo immediately before CameraStart.
            RiconosciMonitorRadio()
            CameraStart()
            ButtonStart.Text = "STOP"
            ButtonStart.ForeColor = Color.Red
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Appends labelled rectangles to pBoxInfo for the current IDrtx. FTDX101D/MP get 23 regions,
    ''' FTDX10 and FT710 get 12 each, and FTX1 or an unlisted model gets none.
    ''' </summary>
    Public Sub RiconosciMonitorRadio()
        On Error Resume Next
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                ' These are a bottom row of eight 58x20 regions at y=262 and two rows of 48x26
                ' regions at y=107. The row at y=107 is split into a main half (x 1–249) and a
                ' "sub" half (x 253–501).
                pBoxInfo.Add(New ClickInfo(New Rectangle(3, 262, 58, 20), "WF"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(65, 262, 58, 20), "SPAN"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(126, 262, 58, 20), "3DSS"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(187, 262, 58, 20), "MONO"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(249, 262, 58, 20), "MULTI"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(310, 262, 58, 20), "EXPAND"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(371, 262, 58, 20), "HOLD"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(432, 262, 58, 20), "MENU"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(1, 107, 48, 26), "ANT"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(51, 107, 48, 26), "ATT"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(101, 107, 48, 26), "IPO"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(151, 107, 48, 26), "RFIL"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(201, 107, 48, 26), "AGC"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(253, 107, 48, 26), "ANTsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(303, 107, 48, 26), "ATTsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(353, 107, 48, 26), "IPOsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(403, 107, 48, 26), "RFILsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(453, 107, 48, 26), "AGCsub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 82, 40, 25), "MonitorModeMain"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(250, 82, 40, 25), "MonitorModeSub"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 0, 170, 72), "METER1"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(250, 0, 170, 72), "METER2"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(381, 134, 37, 11), "SPEED"))

            Case "FTDX10", "FT710"
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 247, 80, 35), "WF"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(83, 247, 80, 35), "3DSS"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(332, 247, 80, 35), "SPAN"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(416, 247, 80, 35), "SPEED"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 65, 65, 40), "ATT"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(68, 65, 65, 40), "IPO"))
                ' FT710 gets a "DNF" region starting at x=146 where FTDX10 has "RFIL" at x=135.
                ' Both are 65x40 at y=65.
                If IDrtx <> "FT710" Then pBoxInfo.Add(New ClickInfo(New Rectangle(135, 65, 65, 40), "RFIL")) Else pBoxInfo.Add(New ClickInfo(New Rectangle(146, 65, 65, 40), "DNF"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(204, 65, 65, 40), "AGC"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(178, 0, 61, 45), "MonitorModeMain"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(0, 3, 173, 55), "METER1"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(365, 105, 45, 15), "SPEED1"))
                pBoxInfo.Add(New ClickInfo(New Rectangle(363, 62, 45, 15), "SPEED2"))

            Case "FTX1"

        End Select
        System.Windows.Forms.Application.DoEvents()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Toggles the separate frmMonitor window. Embedded video is stopped and the default layout
    ''' restored whichever way it goes, so the embedded player and the window are not both left
    ''' running from here.
    ''' </summary>
    Private Sub Button175_Click(sender As Object, e As EventArgs) Handles Button175.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Bt175)")
            Exit Sub
        End If

        ' Always-on-top and its checkbox are cleared before the window is shown or closed.
        If ChkOnTop.Checked Then
            TopMost = False
            ChkOnTop.Checked = False
        End If

        ' This close branch stops only the embedded player's source, unlike AccendiMonitor, which
        ' also checks the player inside frmMonitor.
        If frmMonitor.Visible = True Then
            If VideoSourcePlayer1.VideoSource IsNot Nothing Then
                CameraStop()
            End If
            frmMonitor.Close()
            ButtonStart.ForeColor = Color.Black
            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
        Else
            If VideoSourcePlayer1.VideoSource IsNot Nothing Then
                CameraStop()
            End If
            ButtonStart.ForeColor = Color.Black
            ButtonStart.Text = "START"
            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()

            ' A green caption colour marks the separate window as open; the close branch resets it
            ' to black.
            Button175.ForeColor = Color.Green
            frmMonitor.Show()
        End If

        ' SaveSettings2 runs after either branch.
        SaveSettings2()
        Exit Sub
    End Sub

End Class
