' Turns clicks and scroll-bar moves on the form into semicolon-terminated radio commands, each
' sent through SafeWrite. Each command path first checks that SerialPort1 is open and that
' Button13 does not read "OFF". Several paths also compare the start of IDrtx with "FT991" or
' "FTDX101" to pick a command set or to refuse. Split state lives only in button colours:
' Button170 red means split is on, and Button171 green means an offset was written. SplitRadio and
' CambiaSplit both read and reset these colours, so the two must stay consistent.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub LblModeMain_MouseDown(sender As Object, e As MouseEventArgs) Handles LblModeMain.MouseDown

        ' From here on, any runtime error is skipped and execution resumes at the next statement,
        ' so this handler never raises to its caller.
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        ' Left and right clicks walk the same seven-code cycle (01, 02, 03, 04, 05, 06, 0C) in
        ' opposite directions. Their codes for one label text sit two steps apart: for "FM", a
        ' left click sends MD05 and a right click sends MD03. The label text is not changed here.
        Select Case e.Button
            Case MouseButtons.Left
                Select Case LblModeMain.Text
                    Case "LSB"
                        SafeWrite("MD02;")
                    Case "USB"
                        SafeWrite("MD03;")
                    Case "CW-U"
                        SafeWrite("MD04;")
                    Case "FM"
                        SafeWrite("MD05;")
                    Case "AM"
                        SafeWrite("MD06;")
                    Case "RTTY-L"
                        SafeWrite("MD0C;")
                    Case "DATA-U"
                        SafeWrite("MD01;")
                    ' Any text outside the seven known modes falls back to MD01 on either button.
                    Case Else
                        SafeWrite("MD01;")
                End Select
            Case MouseButtons.Right
                Select Case LblModeMain.Text
                    Case "LSB"
                        SafeWrite("MD0C;")
                    Case "USB"
                        SafeWrite("MD01;")
                    Case "CW-U"
                        SafeWrite("MD02;")
                    Case "FM"
                        SafeWrite("MD03;")
                    Case "AM"
                        SafeWrite("MD04;")
                    Case "RTTY-L"
                        SafeWrite("MD05;")
                    Case "DATA-U"
                        SafeWrite("MD06;")
                    Case Else
                        SafeWrite("MD01;")
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sends the same code as a left click on LblModeMain, so other code can step the main mode
    ''' without a mouse event.
    ''' </summary>
    Public Sub CambiaModoMain()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        Select Case LblModeMain.Text
            Case "LSB"
                SafeWrite("MD02;")
            Case "USB"
                SafeWrite("MD03;")
            Case "CW-U"
                SafeWrite("MD04;")
            Case "FM"
                SafeWrite("MD05;")
            Case "AM"
                SafeWrite("MD06;")
            Case "RTTY-L"
                SafeWrite("MD0C;")
            Case "DATA-U"
                SafeWrite("MD01;")
            Case Else
                SafeWrite("MD01;")
        End Select
    End Sub

    Private Sub LblModeSub_Click(sender As Object, e As EventArgs) Handles LblModeSub.Click

    End Sub

    Private Sub LblModeSub_MouseDown(sender As Object, e As MouseEventArgs) Handles LblModeSub.MouseDown

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        ' With IDrtx starting "FT991", the sub mode is refused with a message box and nothing is
        ' written.
        If Mid$(IDrtx, 1, 5) = "FT991" Then

            MsgBox("NOT AVAILABLE FOR FT991/991A CAT FIRMWARE PLEASE REQUEST MODS OR SUPPORT!")

            Exit Sub

        End If

        ' Uses the same two cycles as the main label, but with the MD1 prefix, so it targets the
        ' sub side.
        Select Case e.Button
            Case MouseButtons.Left
                Select Case LblModeSub.Text
                    Case "LSB"
                        SafeWrite("MD12;")
                    Case "USB"
                        SafeWrite("MD13;")
                    Case "CW-U"
                        SafeWrite("MD14;")
                    Case "FM"
                        SafeWrite("MD15;")
                    Case "AM"
                        SafeWrite("MD16;")
                    Case "RTTY-L"
                        SafeWrite("MD1C;")
                    Case "DATA-U"
                        SafeWrite("MD11;")
                    Case Else
                        SafeWrite("MD11;")
                End Select
            Case MouseButtons.Right
                Select Case LblModeSub.Text
                    Case "LSB"
                        SafeWrite("MD1C;")
                    Case "USB"
                        SafeWrite("MD11;")
                    Case "CW-U"
                        SafeWrite("MD12;")
                    Case "FM"
                        SafeWrite("MD13;")
                    Case "AM"
                        SafeWrite("MD14;")
                    Case "RTTY-L"
                        SafeWrite("MD15;")
                    Case "DATA-U"
                        SafeWrite("MD16;")
                    Case Else
                        SafeWrite("MD11;")

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sends the same code as a left click on LblModeSub, including the FT991 refusal.
    ''' </summary>
    Public Sub CambiaModoSub()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        If Mid$(IDrtx, 1, 5) = "FT991" Then

            MsgBox("NOT AVAILABLE FOR FT991/991A CAT PLEASE REQUEST MODS AND SUPPORT!")

            Exit Sub

        End If

        Select Case LblModeSub.Text
            Case "LSB"
                SafeWrite("MD12;")
            Case "USB"
                SafeWrite("MD13;")
            Case "CW-U"
                SafeWrite("MD14;")
            Case "FM"
                SafeWrite("MD15;")
            Case "AM"
                SafeWrite("MD16;")
            Case "RTTY-L"
                SafeWrite("MD1C;")
            Case "DATA-U"
                SafeWrite("MD11;")
            Case Else
                SafeWrite("MD11;")
        End Select

    End Sub

    Private Sub Button170_Click(sender As Object, e As EventArgs) Handles Button170.Click

        SplitRadio()

    End Sub


    ''' <summary>
    ''' Toggles split, with Button170's red fore colour as the only record of whether split is on.
    ''' Turning split off also blacks out Button171, which clears CambiaSplit's offset state.
    ''' </summary>
    Private Sub SplitRadio()


        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SPlit)")

            Exit Sub

        End If

        ' FT991 radios use the FT commands; other models use ST.
        If Mid$(IDrtx, 1, 5) = "FT991" Then


            If Button170.ForeColor = Color.Red Then

                SafeWrite("FT2;")
                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black

            Else

                ' AB is sent before enabling split, then FA and FB.
                SafeWrite("AB;FT3;FA;FB;")
                Button170.ForeColor = Color.Red

            End If

            ' The trailing query is sent after either branch.
            SafeWrite("FT;")

        Else


            If Button170.ForeColor = Color.Red Then

                SafeWrite("ST0;")
                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black

            Else

                SafeWrite("AB;ST1;")
                Button170.ForeColor = Color.Red

            End If

            ' The ST query is sent after either branch, as FT is for the FT991.
            SafeWrite("ST;")

        End If


    End Sub


    Private Sub Button171_Click(sender As Object, e As EventArgs) Handles Button171.Click


        ' A Trial value of "0" blocks the offset split behind a message box.
        If Trial = "0" Then MsgBox("TRIAL") Else CambiaSplit()


    End Sub

    ''' <summary>
    ''' Applies or removes an offset split. A green Button171 means an offset is active, so the
    ''' click turns split off and returns early. Otherwise split is enabled if Button170 is not
    ''' already red. FB is then written as FrequenzaTXA plus the offset named by Button171's
    ''' caption.
    ''' </summary>
    Public Sub CambiaSplit()

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SPLIT2)")

            Exit Sub

        End If

        ' AB goes out on every call that passes the port check, including the one that turns split
        ' off.
        SafeWrite("AB;")

        If Mid$(IDrtx, 1, 5) = "FT991" Then

            ' Green clears both colours and exits. Red, with no green, leaves split as it is and
            ' only rewrites FB. Any other state enables split first.
            If Button171.ForeColor = Color.Green Then

                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black

                SafeWrite("FT2;")

                Exit Sub

            ElseIf Button170.ForeColor = Color.Red Then

            Else

                SafeWrite("AB;FT3;FA;FB;")

                ' On the FT991 path, the sub label is made to show the main label's mode.
                LblModeSub.Text = LblModeMain.Text

                Button170.ForeColor = Color.Red

            End If

            SafeWrite("FT;")

        Else

            If Button171.ForeColor = Color.Green Then

                Button170.ForeColor = Color.Black
                Button171.ForeColor = Color.Black

                SafeWrite("ST0;")

                Exit Sub

            ElseIf Button170.ForeColor = Color.Red Then

            Else

                ' Unlike the FT991 branch, no AB precedes ST1 here; the AB sent above is the only
                ' one.
                SafeWrite("ST1;")
                Button170.ForeColor = Color.Red

            End If

            SafeWrite("ST;")


        End If

        Dim vValore As Integer
        Dim vFrequenzaTXA As String


        ' The caption chooses the offset in hertz, e.g. "SPLIT+2" gives 2000. A caption outside
        ' these five leaves vValore at 0, so FB gets FrequenzaTXA unchanged.
        Select Case Button171.Text

            Case "SPLIT+5"
                vValore = "5000"
            Case "SPLIT+2"
                vValore = "2000"
            Case "SPLIT+1"
                vValore = "1000"
            Case "SPLIT+10"
                vValore = "10000"
            Case "SPLIT+4"
                vValore = "4000"
        End Select

        ' FrequenzaTXA is read numerically, the offset is added, and the sum is stored back as a
        ' string.
        vFrequenzaTXA = Val(Val(FrequenzaTXA) + vValore)

        ' Left-pads with zeros to nine digits. For example, 14074000 + 1000 = 14075000 has eight
        ' digits, so the loop runs once and gives "FB014075000;". A nine-digit value gets no
        ' padding, since the loop runs from 1 to 0.
        If Len(vFrequenzaTXA) < 10 Then

            For i = 1 To 9 - Len(vFrequenzaTXA)
                vFrequenzaTXA = "0" & vFrequenzaTXA
            Next

        End If

        SafeWrite("FB" & vFrequenzaTXA & ";")

        ' Green marks the offset as applied, so the next click takes the early-exit branch above.
        Button171.ForeColor = Color.Green

    End Sub

    ''' <summary>
    ''' Cycles Button173's caption AM → FM → FM-N → AM, and any other caption goes to FM-N. Each
    ''' step writes the MD0 code for the current caption, and also the MD1 code unless the radio is
    ''' an FT991.
    ''' </summary>
    Private Sub Button173_Click(sender As Object, e As EventArgs) Handles Button173.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        Select Case Button173.Text

            Case "AM"

                SafeWrite("MD04;")

                If Mid$(IDrtx, 1, 5) <> "FT991" Then SafeWrite("MD14;")

                Button173.Text = "FM"

            Case "FM"

                SafeWrite("MD0B;")

                If Mid$(IDrtx, 1, 5) <> "FT991" Then SafeWrite("MD1B;")

                Button173.Text = "FM-N"

            Case "FM-N"

                SafeWrite("MD05;")

                If Mid$(IDrtx, 1, 5) <> "FT991" Then SafeWrite("MD15;")

                Button173.Text = "AM"

            Case Else

                SafeWrite("MD0B;")

                If Mid$(IDrtx, 1, 5) <> "FT991" Then SafeWrite("MD1B;")

                Button173.Text = "FM-N"


        End Select

        ' Both mode queries are sent after every step, including on an FT991.
        SafeWrite("MD0;")
        SafeWrite("MD1;")

    End Sub


    Private Sub VScrollBarRFA_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarRFA.Scroll

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RFA)")

            Exit Sub

        End If


        Dim xValore As String

        ' The integer scroll value is held as a string, so Len counts its digits.
        xValore = VScrollBarRFA.Value

        LblMainRF.Text = Int(xValore)

        Dim vValore As String

        vValore = xValore

        ' Pads to three digits: 7 becomes "007" after the first step and skips the second, 45
        ' becomes "045", and 200 is left unchanged. The result is RG0 followed by three digits.
        If Len(vValore) < 2 Then vValore = "00" & vValore

        If Len(vValore) < 3 Then vValore = "0" & vValore

        vValore = "RG0" & vValore

        ' Every Scroll event writes a command, so a drag sends one per step.
        SafeWrite(vValore & ";")

    End Sub

    Private Sub VScrollBarRFB_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarRFB.Scroll

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RFB)")

            Exit Sub

        End If

        ' The sub RF bar only acts when IDrtx starts with "FTDX101"; other models exit silently
        ' after the port check.
        If Mid$(IDrtx, 1, 7) <> "FTDX101" Then

            Exit Sub

        End If

        Dim xValore As String

        xValore = VScrollBarRFB.Value

        LblSubRF.Text = Int(xValore)

        Dim vValore As String

        vValore = xValore

        If Len(vValore) < 2 Then vValore = "00" & vValore

        If Len(vValore) < 3 Then vValore = "0" & vValore

        ' Same three-digit padding as the main bar, but with the RG1 prefix.
        vValore = "RG1" & vValore

        SafeWrite(vValore & ";")

    End Sub

    Private Sub VScrollBarSQA_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarSQA.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SQA)")

            Exit Sub

        End If

        Dim xValore As String

        xValore = VScrollBarSQA.Value

        LblMainSQ.Text = Int(xValore)

        Dim vValore As String

        vValore = xValore

        ' The equality tests pad the same way as the "<" tests in the other bars for values 0 to
        ' 999, e.g. 5 becomes "SQ0005".
        If Len(vValore) = 1 Then vValore = "00" & vValore

        If Len(vValore) = 2 Then vValore = "0" & vValore

        vValore = "SQ0" & vValore

        SafeWrite(vValore & ";")

    End Sub

    Private Sub VScrollBarSQB_Scroll(sender As Object, e As ScrollEventArgs) Handles VScrollBarSQB.Scroll
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:SQB)")

            Exit Sub

        End If

        Dim xValore As String

        xValore = VScrollBarSQB.Value

        LblSubSQ.Text = Int(xValore)

        Dim vValore As String

        vValore = xValore

        If Len(vValore) < 2 Then vValore = "00" & vValore

        If Len(vValore) < 3 Then vValore = "0" & vValore

        ' Same padding as VScrollBarRFA, but for squelch with the SQ1 prefix.
        vValore = "SQ1" & vValore

        SafeWrite(vValore & ";")

    End Sub

    Private Sub Label225_Click(sender As Object, e As EventArgs) Handles Label225.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Lbl225)")

            Exit Sub

        End If

        ' Sends the fixed value 255 with the main RF prefix. Neither VScrollBarRFA nor LblMainRF
        ' is changed here.
        SafeWrite("RG0255;")

    End Sub


End Class
