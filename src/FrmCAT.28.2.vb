' Turns clicks on the monitor controls into semicolon-terminated commands written to the radio
' through SerialPort1. Each routine picks its command strings from the model text in IDrtx, from
' which buttons have a red fore color, and from button or label captions. Several routines also
' set shared state: ClickMonitor is set to 1, 2 or 4, and IDspeed is a step counter that
' MonitorSPEED reads and advances on every call. MonitorATT and MonitorIPO check the port before
' writing and always finish with a shorter closing command. MonitorHOLD and MonitorDNF pass
' straight on to other form routines.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form





    Public Sub Monitor3DSS()
        ' On Error Resume Next skips any failing statement, such as a Write on a closed port, and
        ' runs the rest; the same holds in every routine that starts this way.
        On Error Resume Next

        ' This SS06; goes out before any check, so it is sent even when neither Button32 nor
        ' Button33 is red.
        SerialPort1.Write("SS06;")

        If Button32.ForeColor = Color.Red Then
            ClickMonitor = 2
            SerialPort1.Write("SS06;")
            ' ClickMonitorSS picks the ending: for example "7" sends SS0620000; and "B" sends
            ' SS0600000;. Any value not listed, an empty one included, sends SS06; again and then
            ' the same command as the 6-7-8 group.
            Select Case ClickMonitorSS
                Case "3", "4", "5", "0"
                    SerialPort1.Write("SS0610000;")
                Case "6", "7", "8", "1"
                    SerialPort1.Write("SS0620000;")
                Case "A", "B", "9", "2"
                    SerialPort1.Write("SS0600000;")
                Case Else
                    SerialPort1.Write("SS06;")
                    SerialPort1.Write("SS0620000;")
            End Select
        End If

        ' When Button33 is red, the model decides the path: an IDrtx whose first seven characters
        ' are FTDX101 gets the SS16 family and ClickMonitor 4, and any other model gets the SS06
        ' sequence. If both buttons are red, both sequences are sent one after the other.
        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) = "FTDX101" Then
            ClickMonitor = 4
            SerialPort1.Write("SS16;")
            Select Case ClickMonitorSS
                Case "3", "4", "5", "0"
                    SerialPort1.Write("SS1610000;")
                Case "6", "7", "8", "1"
                    SerialPort1.Write("SS1620000;")
                Case "A", "B", "9", "2"
                    SerialPort1.Write("SS1600000;")
                Case Else
                    SerialPort1.Write("SS16;")
                    SerialPort1.Write("SS1620000;")
            End Select
        End If


        If Button33.ForeColor = Color.Red And Mid(IDrtx, 1, 7) <> "FTDX101" Then
            ClickMonitor = 2
            SerialPort1.Write("SS06;")
            Select Case ClickMonitorSS
                Case "3", "4", "5", "0"
                    SerialPort1.Write("SS0610000;")
                Case "6", "7", "8", "1"
                    SerialPort1.Write("SS0620000;")
                Case "A", "B", "9", "2"
                    SerialPort1.Write("SS0600000;")
                Case Else
                    SerialPort1.Write("SS06;")
                    SerialPort1.Write("SS0620000;")
            End Select
        End If
    End Sub

    Public Sub MonitorSPAN()
        On Error Resume Next

        ' Only these exact model strings match. Each branch toggles its span list: showing it
        ' brings it to the front, sets ClickMonitor to 1 and writes SS05;, while hiding it writes
        ' nothing.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                If CmbSPAN.Visible = False Then
                    CmbSPAN.Visible = True
                    CmbSPAN.BringToFront()
                    ClickMonitor = 1
                    SerialPort1.Write("SS05;")
                Else
                    CmbSPAN.Visible = False
                End If
            Case "FTDX10", "FT710"
                If CmbSPAN2.Visible = False Then
                    CmbSPAN2.Visible = True
                    CmbSPAN2.BringToFront()
                    ClickMonitor = 1
                    SerialPort1.Write("SS05;")
                Else
                    CmbSPAN2.Visible = False
                End If
            Case Else
        End Select

    End Sub

    Public Sub MonitorHOLD()
        ' Only these three exact model strings call BottoneHOLD; every other value, FT710
        ' included, leaves it uncalled.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP", "FTDX10"
                BottoneHOLD()
            Case Else
        End Select
    End Sub

    Public Sub MonitorATT()
        On Error Resume Next

        ' Either a closed port or Button13 showing OFF shows the message and returns before any
        ' command is written.
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor ATT)")
            Exit Sub
        End If

        ' Mid returns fewer characters when IDrtx is shorter than five, so an empty model text
        ' takes this non-FT991 branch.
        If Mid(IDrtx, 1, 5) <> "FT991" Then

            ' Each caption maps to one command, for example -12db A writes RA03;, and a caption
            ' not listed writes nothing here.
            Select Case Button73.Text
                Case "ATT A", "ATT off"
                    SerialPort1.Write("RA01;")
                Case "-6db A"
                    SerialPort1.Write("RA02;")
                Case "-12db A"
                    SerialPort1.Write("RA03;")
                Case "-18db A"
                    SerialPort1.Write("RA00;")
            End Select

        Else

            ' FT991 models know only two captions here: ATT A or ATT off writes RA01;, and AT-12db
            ' writes RA00;.
            Select Case Button73.Text
                Case "ATT A", "ATT off"
                    SerialPort1.Write("RA01;")
                Case "AT-12db"
                    SerialPort1.Write("RA00;")
            End Select

        End If

        ' RA0; is written after either branch, even when the caption matched no case.
        SerialPort1.Write("RA0;")

    End Sub

    Public Sub MonitorIPO()
        On Error Resume Next

        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Monitor IPO)")
            Exit Sub
        End If

        ' This follows the same pattern as the attenuator: IPO A writes PA01;, AMP1 A writes
        ' PA02;, AMP2 A writes PA00;, and PA0; follows in every case.
        Select Case Button75.Text
            Case "IPO A"
                SerialPort1.Write("PA01;")
            Case "AMP1 A"
                SerialPort1.Write("PA02;")
            Case "AMP2 A"
                SerialPort1.Write("PA00;")
        End Select
        SerialPort1.Write("PA0;")
    End Sub

    Public Sub MonitorRFIL()
        On Error Resume Next

        ' Only GroupBox3's visibility and z-order change here; no serial command is written.
        If GroupBox3.Visible = True Then
            GroupBox3.Visible = False
            GroupBox3.SendToBack()
        Else
            GroupBox3.Visible = True
            GroupBox3.BringToFront()
        End If


    End Sub

    Public Sub MonitorAGC()
        On Error Resume Next


        ' GT0; goes first, then one command for each AGC button whose fore color is red, in the
        ' order auto, fast, mid, slow. If none is red, only GT0; is sent.
        SerialPort1.Write("GT0;")

        If BtAGCauto1.ForeColor = Color.Red Then
            SerialPort1.Write("GT01;")
        End If

        If BtAGCfast1.ForeColor = Color.Red Then
            SerialPort1.Write("GT02;")
        End If

        If BtAGCmid1.ForeColor = Color.Red Then
            SerialPort1.Write("GT03;")
        End If

        If BtAGCslow1.ForeColor = Color.Red Then
            SerialPort1.Write("GT04;")
        End If

    End Sub

    Public Sub MonitorMETER1()
        On Error Resume Next

        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                ' The FTDX101 models append MeterSW2 to the meter code, so COMP with a MeterSW2 of
                ' 1 writes MS21;. The FTDX10 and FT710 branch always ends in 0, and an unlisted
                ' label writes nothing.
                Select Case Label33.Text
                    Case "PO"
                        SerialPort1.Write("MS1" & MeterSW2 & ";")
                    Case "COMP"
                        SerialPort1.Write("MS2" & MeterSW2 & ";")
                    Case "TEMP"
                        SerialPort1.Write("MS0" & MeterSW2 & ";")
                End Select
            Case "FTDX10", "FT710"
                Select Case Label34.Text
                    Case "PO"
                        SerialPort1.Write("MS10;")
                    Case "COMP"
                        SerialPort1.Write("MS20;")
                    Case "ALC"
                        SerialPort1.Write("MS30;")
                    Case "VDD"
                        SerialPort1.Write("MS40;")
                    Case "ID"
                        SerialPort1.Write("MS50;")
                    Case "SWR"
                        SerialPort1.Write("MS00;")
                End Select
            Case Else
        End Select

    End Sub

    Public Sub MonitorSPEED()
        On Error Resume Next

        ' Each call writes the command for the current IDspeed and moves it one step: 0 goes to 1
        ' and so on through 4, which goes back to 0. For example, a value of 2 writes SS0030000;
        ' and becomes 3. Any value outside 0 to 4 is reset to 0 and nothing is written.
        If Button32.ForeColor = Color.Red Then
            If IDspeed = 0 Then
                SerialPort1.Write("SS0010000;")
                IDspeed = 1
            Else
                If IDspeed = 1 Then
                    SerialPort1.Write("SS0020000;")
                    IDspeed = 2
                Else
                    If IDspeed = 2 Then
                        SerialPort1.Write("SS0030000;")
                        IDspeed = 3
                    Else
                        If IDspeed = 3 Then
                            SerialPort1.Write("SS0040000;")
                            IDspeed = 4
                        Else
                            If IDspeed = 4 Then
                                SerialPort1.Write("SS0000000;")
                                IDspeed = 0
                            Else
                                IDspeed = 0
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' Only an FTDX101 model takes the SS1 commands when Button32 is not red, whatever
            ' Button33 shows. Other models take SS0 below, as in the span list.
            If Mid(IDrtx, 1, 7) = "FTDX101" Then

                ' All three branches share one IDspeed counter, so switching between the SS00 and
                ' SS10 prefixes carries on from the current step instead of starting again at 0.
                If IDspeed = 0 Then
                    SerialPort1.Write("SS1010000;")
                    IDspeed = 1
                Else
                    If IDspeed = 1 Then
                        SerialPort1.Write("SS1020000;")
                        IDspeed = 2
                    Else
                        If IDspeed = 2 Then
                            SerialPort1.Write("SS1030000;")
                            IDspeed = 3
                        Else
                            If IDspeed = 3 Then
                                SerialPort1.Write("SS1040000;")
                                IDspeed = 4
                            Else
                                If IDspeed = 4 Then
                                    SerialPort1.Write("SS1000000;")
                                    IDspeed = 0
                                Else
                                    IDspeed = 0
                                End If
                            End If
                        End If
                    End If
                End If

            Else
                If Button33.ForeColor = Color.Red Or Mid(IDrtx, 1, 7) <> "FTDX101" Then

                    If IDspeed = 0 Then
                        SerialPort1.Write("SS0010000;")
                        IDspeed = 1
                    Else
                        If IDspeed = 1 Then
                            SerialPort1.Write("SS0020000;")
                            IDspeed = 2
                        Else
                            If IDspeed = 2 Then
                                SerialPort1.Write("SS0030000;")
                                IDspeed = 3
                            Else
                                If IDspeed = 3 Then
                                    SerialPort1.Write("SS0040000;")
                                    IDspeed = 4
                                Else
                                    If IDspeed = 4 Then
                                        SerialPort1.Write("SS0000000;")
                                        IDspeed = 0
                                    Else
                                        IDspeed = 0
                                    End If
                                End If
                            End If
                        End If
                    End If

                Else

                End If
            End If

        End If
    End Sub
    Public Sub MonitorDNF()
        ' This passes straight on to MonitorDNFClick for every model, with no port check or error
        ' trap here.
        MonitorDNFClick()
    End Sub

    Private Sub PictureBox3_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox3.Paint
        ' Each of these three Paint handlers returns at once, so this form adds no drawing to the
        ' picture boxes.
        On Error Resume Next
        Exit Sub
    End Sub


    Private Sub PictureBox5_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox5.Paint
        On Error Resume Next
        Exit Sub
    End Sub

    Private Sub PictureBox4_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox4.Paint
        On Error Resume Next
        Exit Sub
    End Sub
End Class
