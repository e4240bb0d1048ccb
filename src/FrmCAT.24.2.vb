' Sends CAT text commands over SerialPort1 when the user works the form's buttons, mode labels and
' scroll bars; each command is a short ASCII string ending in a semicolon. Before writing, the
' routines check that the port is open and that Button13 does not read "OFF", and many branch on
' the first characters of IDrtx to choose FT991 or FTDX101 variants. Split state is held in fore
' colours: Button170 red means split is on, Button171 green means an offset split is set;
' SplitRadio and CambiaSplit both read and change these colours. Most routines use On Error Resume
' Next, so a failed write just moves on to the next statement.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub Button168_Click(sender As Object, e As EventArgs) Handles Button168.Click
        On Error Resume Next

        ' Not binds looser than =, so this reads as (port not open) Or (Button13 shows "OFF");
        ' either one blocks the write and shows the message.
        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT168)")
            Exit Sub
        End If
        ' Only the first five characters of IDrtx are compared, so any identifier that starts with
        ' "FT991" passes.
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            MsgBox("ONLY FOR FT991/991A PLEASE REQUEST MODS AND SUPPORT!")
            Exit Sub
        End If

        ' The checkbox picks between a fixed frequency command, which is also stored in bandaXx,
        ' and a band-select command.
        If ChkFT8Band.Checked = True Then
            bandaXx = "FB432174000"
            SerialPort1.Write(bandaXx & ";")
        Else
            SerialPort1.Write("BS16;")
        End If

    End Sub
    Private Sub Label224_DoubleClick(sender As Object, e As EventArgs) Handles Label224.DoubleClick
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then Exit Sub
        ' The set command is followed at once by its bare form, which asks the radio to report the
        ' value back.
        SerialPort1.Write("KP40;")
        SerialPort1.Write("KP;")

    End Sub

    ''' <summary>
    ''' Does nothing; mode changes are handled in MouseDown, which also reports which mouse button
    ''' was pressed.
    ''' </summary>
    Private Sub LblModeMain_Click(sender As Object, e As EventArgs) Handles LblModeMain.Click

    End Sub

    Private Sub LblModeMain_MouseDown(sender As Object, e As MouseEventArgs) Handles LblModeMain.MouseDown
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then Exit Sub

        ' The second character of each MD command selects the receiver: 0 for main here and 1 for
        ' sub in the LblModeSub handlers.
        Select Case e.Button
            Case MouseButtons.Left
                ' The label shows the current mode, and a left click sends the code listed for
                ' that caption, so the radio steps through the list LSB, USB, CW-U, FM, AM,
                ' RTTY-L, DATA-U. Unknown captions fall back to MD01.
                Select Case LblModeMain.Text
                    Case "LSB"
                        SerialPort1.Write("MD02;")
                    Case "USB"
                        SerialPort1.Write("MD03;")
                    Case "CW-U"
                        SerialPort1.Write("MD04;")
                    Case "FM"
                        SerialPort1.Write("MD05;")
                    Case "AM"
                        SerialPort1.Write("MD06;")
                    Case "RTTY-L"
                        SerialPort1.Write("MD0C;")
                    Case "DATA-U"
                        SerialPort1.Write("MD01;")
                    Case Else
                        SerialPort1.Write("MD01;")
                End Select

            Case MouseButtons.Right 'RIGHT CLICK
                ' Right click uses the left-click code of the caption two places earlier in the
                ' list, wrapping around. For example, "CW-U" sends MD02, which is the left-click
                ' code for "LSB", and "LSB" wraps to MD0C, the code for "RTTY-L".
                Select Case LblModeMain.Text
                    Case "LSB"
                        SerialPort1.Write("MD0C;")
                    Case "USB"
                        SerialPort1.Write("MD01;")
                    Case "CW-U"
                        SerialPort1.Write("MD02;")
                    Case "FM"
                        SerialPort1.Write("MD03;")
                    Case "AM"
                        SerialPort1.Write("MD04;")
                    Case "RTTY-L"
                        SerialPort1.Write("MD05;")
                    Case "DATA-U"
                        SerialPort1.Write("MD06;")
                    Case Else
                        SerialPort1.Write("MD01;")
                End Select

        End Select


    End Sub
    ''' <summary>
    ''' Uses the same mapping as a left click on LblModeMain, but needs no mouse event, so code can
    ''' call it.
    ''' </summary>
    Public Sub CambiaModoMain()
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then Exit Sub

        Select Case LblModeMain.Text
            Case "LSB"
                SerialPort1.Write("MD02;")
            Case "USB"
                SerialPort1.Write("MD03;")
            Case "CW-U"
                SerialPort1.Write("MD04;")
            Case "FM"
                SerialPort1.Write("MD05;")
            Case "AM"
                SerialPort1.Write("MD06;")
            Case "RTTY-L"
                SerialPort1.Write("MD0C;")
            Case "DATA-U"
                SerialPort1.Write("MD01;")
            Case Else
                SerialPort1.Write("MD01;")
        End Select

    End Sub

    Private Sub LblModeSub_Click(sender As Object, e As EventArgs) Handles LblModeSub.Click


    End Sub

    Private Sub LblModeSub_MouseDown(sender As Object, e As MouseEventArgs) Handles LblModeSub.MouseDown
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then Exit Sub
        ' Sub-receiver mode commands are refused for identifiers that start with "FT991"; other
        ' radios get the MD1x codes.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            MsgBox("NOT AVAILABLE FOR FT991/991A CAT FIRMWARE PLEASE REQUEST MODS OR SUPPORT!")
            Exit Sub
        End If

        Select Case e.Button
            Case MouseButtons.Left
                Select Case LblModeSub.Text
                    Case "LSB"
                        SerialPort1.Write("MD12;")
                    Case "USB"
                        SerialPort1.Write("MD13;")
                    Case "CW-U"
                        SerialPort1.Write("MD14;")
                    Case "FM"
                        SerialPort1.Write("MD15;")
                    Case "AM"
                        SerialPort1.Write("MD16;")
                    Case "RTTY-L"
                        SerialPort1.Write("MD1C;")
                    Case "DATA-U"
                        SerialPort1.Write("MD11;")
                    Case Else
                        SerialPort1.Write("MD11;")
                End Select
            Case MouseButtons.Right 'RIGHT CLICK
                Select Case LblModeSub.Text
                    Case "LSB"
                        SerialPort1.Write("MD1C;")
                    Case "USB"
                        SerialPort1.Write("MD11;")
                    Case "CW-U"
                        SerialPort1.Write("MD12;")
                    Case "FM"
                        SerialPort1.Write("MD13;")
                    Case "AM"
                        SerialPort1.Write("MD14;")
                    Case "RTTY-L"
                        SerialPort1.Write("MD15;")
                    Case "DATA-U"
                        SerialPort1.Write("MD16;")
                    Case Else
                        SerialPort1.Write("MD11;")
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Uses the same left-click mapping as LblModeSub for the sub receiver, with the same refusal
    ''' for FT991.
    ''' </summary>
    Public Sub CambiaModoSub()
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then Exit Sub
        If Mid(IDrtx, 1, 5) = "FT991" Then
            MsgBox("NOT AVAILABLE FOR FT991/991A CAT PLEASE REQUEST MODS AND SUPPORT!")
            Exit Sub
        End If

        Select Case LblModeSub.Text
            Case "LSB"
                SerialPort1.Write("MD12;")
            Case "USB"
                SerialPort1.Write("MD13;")
            Case "CW-U"
                SerialPort1.Write("MD14;")
            Case "FM"
                SerialPort1.Write("MD15;")
            Case "AM"
                SerialPort1.Write("MD16;")
            Case "RTTY-L"
                SerialPort1.Write("MD1C;")
            Case "DATA-U"
                SerialPort1.Write("MD11;")
            Case Else
                SerialPort1.Write("MD11;")
        End Select

    End Sub
    Private Sub Button170_Click(sender As Object, e As EventArgs) Handles Button170.Click
        SplitRadio()
    End Sub
    Private Sub SplitRadio()
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SPlit)")
            Exit Sub
        End If
        ' The colour of Button170 is the only record of split state. If it is red, split is turned
        ' off and both buttons are reset to black; otherwise split is turned on and the button
        ' turns red. The FT991 uses FT commands and other radios use ST commands.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            If Button170.ForeColor = Color.Red Then
                SerialPort1.Write("FT2;")
                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black
            Else
                SerialPort1.Write("AB;FT3;FA;FB;")
                Button170.ForeColor = Color.Red
            End If
            ' The bare FT or ST query makes the radio report its split state after the change.
            SerialPort1.Write("FT;")
        Else

            If Button170.ForeColor = Color.Red Then
                SerialPort1.Write("ST0;")
                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black
            Else
                SerialPort1.Write("AB;ST1;")
                Button170.ForeColor = Color.Red
            End If
            SerialPort1.Write("ST;")
        End If

    End Sub
    Private Sub Button171_Click(sender As Object, e As EventArgs) Handles Button171.Click
        ' In trial mode, when Trial is "0", the offset split is blocked before any port check.
        If Trial = "0" Then MsgBox("TRIAL") : Exit Sub
        CambiaSplit()
    End Sub
    Public Sub CambiaSplit()
        On Error Resume Next


        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SPLIT2)")
            Exit Sub
        End If
        ' When Button171 is green, the click clears the offset split: it turns split off, blackens
        ' both buttons and returns before any frequency is sent. Otherwise split is switched on if
        ' Button170 is not already red, and then the offset frequency is written.
        SerialPort1.Write("AB;")
        If Mid(IDrtx, 1, 5) = "FT991" Then
            If Button171.ForeColor = Color.Green Then
                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black
                SerialPort1.Write("FT2;")
                Exit Sub
            End If

            If Button170.ForeColor = Color.Red Then
            Else
                SerialPort1.Write("AB;FT3;FA;FB;")
                ' Only the FT991 branch copies the main mode caption onto the sub label when it
                ' enables split.
                LblModeSub.Text = LblModeMain.Text
                Button170.ForeColor = Color.Red
            End If
            SerialPort1.Write("FT;")
        Else
            If Button171.ForeColor = Color.Green Then
                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black
                SerialPort1.Write("ST0;")
                Exit Sub
            End If

            If Button170.ForeColor = Color.Red Then
            Else
                SerialPort1.Write("ST1;")
                Button170.ForeColor = Color.Red

            End If

            SerialPort1.Write("ST;")

        End If

        Dim NewFreq As String
        Dim addkHz As Integer
        ' The caption picks the offset in Hz. If no caption matches, addkHz stays 0 and the second
        ' VFO gets the same frequency.
        Select Case Button171.Text
            Case "SPLIT+5"
                addkHz = "5000"
            Case "SPLIT+2"
                addkHz = "2000"
            Case "SPLIT+1"
                addkHz = "1000"
            Case "SPLIT+10"
                addkHz = "10000"
            Case "SPLIT+4"
                addkHz = "4000"
        End Select


        ' Val turns FrequenzaTXA into a number, the offset is added, and the result is turned back
        ' into a string. For example, 14074000 plus 5000 gives "14079000".
        NewFreq = Val(Val(FrequenzaTXA) + addkHz)
        ' The loop pads to nine digits, so "14079000" gets one zero and is sent as FB014079000; a
        ' nine-digit result such as 432179000 gets no padding.
        If Len(NewFreq) < 10 Then
            For I As Integer = 1 To 9 - Len(NewFreq)
                NewFreq = "0" & NewFreq
            Next I
        End If
        SerialPort1.Write("FB" & NewFreq & ";")

        Button171.ForeColor = Color.Green

    End Sub
    Private Sub Button173_Click(sender As Object, e As EventArgs) Handles Button173.Click
        On Error Resume Next


        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then Exit Sub


        ' The caption names the mode this click will apply: AM sends MD04, FM sends MD0B and FM-N
        ' sends MD05. The caption then moves on through AM, FM, FM-N and back to AM. Unknown
        ' captions are treated like FM.
        Select Case Button173.Text
            Case "AM"

                SerialPort1.Write("MD04;")
                ' Radios other than the FT991 also get the same mode on the sub receiver.
                If Mid(IDrtx, 1, 5) <> "FT991" Then

                    SerialPort1.Write("MD14;")

                End If

                Button173.Text = "FM"

            Case "FM"


                SerialPort1.Write("MD0B;")
                If Mid(IDrtx, 1, 5) <> "FT991" Then

                    SerialPort1.Write("MD1B;")

                End If

                Button173.Text = "FM-N"

            Case "FM-N"

                SerialPort1.Write("MD05;")
                If Mid(IDrtx, 1, 5) <> "FT991" Then

                    SerialPort1.Write("MD15;")

                End If

                Button173.Text = "AM"

            Case Else

                SerialPort1.Write("MD0B;")
                If Mid(IDrtx, 1, 5) <> "FT991" Then

                    SerialPort1.Write("MD1B;")

                End If

                Button173.Text = "FM-N"

        End Select
        ' Both receivers are queried after every change, even on an FT991, where only the main
        ' mode was set.
        SerialPort1.Write("MD0;")
        SerialPort1.Write("MD1;")

    End Sub
    Private Sub VScrollBarRFA_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarRFA.Scroll
        On Error Resume Next


        ' Scroll events fire repeatedly, so with the port closed the message can appear once for
        ' each event.
        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RFA)")
            Exit Sub
        End If
        Dim valorevsc As String
        ' The value is padded to three digits: "7" gets "00" and becomes "007", "45" gets one "0"
        ' and becomes "045", and "200" is unchanged. The result is sent as RG0 followed by those
        ' digits, for example RG0045;.
        valorevsc = VScrollBarRFA.Value
        LblMainRF.Text = Int(valorevsc)
        Dim grid3 As String = valorevsc
        If Len(grid3) < 2 Then
            grid3 = "00" & grid3
        End If
        If Len(grid3) < 3 Then
            grid3 = "0" & grid3
        End If
        grid3 = "RG0" & grid3
        SerialPort1.Write(grid3 & ";")


    End Sub
    Private Sub VScrollBarRFB_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarRFB.Scroll
        On Error Resume Next

        If Not SerialPort1.IsOpen = True Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RFB)")
            Exit Sub
        End If

        ' The sub RF gain is sent only for identifiers that start with "FTDX101"; other radios
        ' ignore the scroll bar, and LblSubRF is not updated.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub

        Dim valorevsc As String
        valorevsc = VScrollBarRFB.Value
        LblSubRF.Text = Int(valorevsc)
        Dim grid3 As String = valorevsc
        If Len(grid3) < 2 Then
            grid3 = "00" & grid3
        End If
        If Len(grid3) < 3 Then
            grid3 = "0" & grid3
        End If
        ' RG1 targets the sub receiver, using the same three-digit padding as the main scroll bar.
        grid3 = "RG1" & grid3
        SerialPort1.Write(grid3 & ";")

    End Sub
End Class
