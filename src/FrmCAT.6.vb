' Handles the radio control form's band buttons, option buttons and scroll bars by sending fixed
' CAT command strings through SafeWrite on SerialPort1. Every handler first checks that
' SerialPort1 is open and that Button13 does not read "OFF"; if either check fails it only shows a
' message box and writes nothing. The band buttons come in two parallel sets. The BtBand handlers
' send FA-prefixed presets or BS band codes, using Button33's colour. The numbered Button handlers
' send FB-prefixed presets or BS codes, using Button32's colour. ChkFT8Band chooses between the
' fixed preset and the band code. The other handlers choose a command from a button's caption or
' fore colour, from a scroll bar value, or from IDrtx for model-specific EX strings.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With ChkFT8Band checked, this sends a fixed FA preset and keeps it in bandaXx without the
    ''' ";" terminator. Otherwise it sends band code BS03. When Button33 is red, that code is
    ''' wrapped as VS0;BS03;VS1; in a single write, so VS1 is the last selection the radio receives.
    ''' </summary>
    Private Sub BtBand3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand3.Click
        ' On Error Resume Next turns any runtime error, including one raised inside SafeWrite,
        ' into a jump to the next statement, so no exception ever leaves this handler and the
        ' remaining writes still run.
        On Error Resume Next
        ' VB's Or evaluates both sides. Either a closed port or a Button13 caption of "OFF" is
        ' enough to block every write below.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband3)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA007074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS03;VS1;")
                Else
                    SafeWrite("BS03;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as BtBand3 with the next preset string and BS04. BtBand5 to BtBand9 continue
    ''' the sequence with BS05 to BS09.
    ''' </summary>
    Private Sub BtBand4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand4.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband4)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA010136000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS04;VS1;")
                Else
                    SafeWrite("BS04;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Band code BS05 pairs with the FA014074000 preset; the Button33 test is the same as in the
    ''' other BtBand handlers.
    ''' </summary>
    Private Sub BtBand5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand5.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband5)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA014074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS05;VS1;")
                Else
                    SafeWrite("BS05;")
                End If
            End If
        End If
    End Sub

    Private Sub BtBand6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand6.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband6)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA018100000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS06;VS1;")
                Else
                    SafeWrite("BS06;")
                End If
            End If
        End If
    End Sub

    Private Sub BtBand7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand7.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband7)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA021074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS07;VS1;")
                Else
                    SafeWrite("BS07;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Band code BS08 pairs with the FA024915000 preset; the wrapping order VS0 then VS1 matches
    ''' every handler in this set.
    ''' </summary>
    Private Sub BtBand8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand8.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband8)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA024915000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS08;VS1;")
                Else
                    SafeWrite("BS08;")
                End If
            End If
        End If
    End Sub

    Private Sub BtBand9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand9.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband9)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA028074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS09;VS1;")
                Else
                    SafeWrite("BS09;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' BtBand10 ignores both ChkFT8Band and Button33. It always sends the same FA preset and
    ''' updates bandaXx, and it has no BS band code of its own.
    ''' </summary>
    Private Sub BtBand10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand10.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband10)")
        Else
            bandaXx = "FA029450000"
            SafeWrite(bandaXx & ";")

        End If
    End Sub

    ''' <summary>
    ''' BtBand11 sends BS10, not BS11. From here on, the BS number is one lower than the button
    ''' number because BtBand10 takes no code.
    ''' </summary>
    Private Sub BtBand11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand11.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband11)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA050313000"
                SafeWrite(bandaXx & ";")
            Else
                If Button33.ForeColor = Color.Red Then
                    SafeWrite("VS0;BS10;VS1;")
                Else
                    SafeWrite("BS10;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' BtBand12 sends the same FA070154000; string in both branches. Only the checked branch
    ''' records it in bandaXx, so with the box cleared bandaXx keeps whatever it held before.
    ''' </summary>
    Private Sub BtBand12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBand12.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband12)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FA070154000"
                SafeWrite(bandaXx & ";")
            Else
                SafeWrite("FA070154000;")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Button30 starts the second set, which uses FB presets instead of FA and tests Button32
    ''' instead of Button33. When Button32 is red, the wrapping is reversed to VS1;BS00;VS0;, so VS0
    ''' is the final selection sent.
    ''' </summary>
    Private Sub Button30_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT30)")
        Else

            If ChkFT8Band.Checked Then
                bandaXx = "FB001840000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS00;VS0;")
                Else
                    SafeWrite("BS00;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Band code BS01 with the FB003573000 preset, following the Button30 pattern.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT29)")
        Else

            If ChkFT8Band.Checked Then
                bandaXx = "FB003573000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS01;VS0;")
                Else
                    SafeWrite("BS01;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Band code BS02 with the FB005357000 preset, following the Button30 pattern.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT28)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB005357000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS02;VS0;")
                Else
                    SafeWrite("BS02;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Button10 is the FB counterpart of BtBand3: same band code BS03 and same digits after the
    ''' prefix. Button26, Button24, Button21, Button9, Button14 and Button12 continue with BS04 to
    ''' BS09.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT10)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB007074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS03;VS0;")
                Else
                    SafeWrite("BS03;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' FB counterpart of BtBand4, sending BS04 or the FB010136000 preset.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT26)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB010136000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS04;VS0;")
                Else
                    SafeWrite("BS04;")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' FB counterpart of BtBand5, sending BS05 or the FB014074000 preset.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT24)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB014074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS05;VS0;")
                Else
                    SafeWrite("BS05;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' FB counterpart of BtBand6, sending BS06 or the FB018100000 preset.
    ''' </summary>
    Private Sub Button21_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT21)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB018100000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS06;VS0;")
                Else
                    SafeWrite("BS06;")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' FB counterpart of BtBand7, sending BS07 or the FB021074000 preset.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT9)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB021074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS07;VS0;")
                Else
                    SafeWrite("BS07;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' FB counterpart of BtBand8, sending BS08 or the FB024915000 preset.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT14)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB024915000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS08;VS0;")
                Else
                    SafeWrite("BS08;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' FB counterpart of BtBand9, sending BS09 or the FB028074000 preset.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT12)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB028074000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS09;VS0;")
                Else
                    SafeWrite("BS09;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Button11 mirrors BtBand10. It always writes its FB preset and updates bandaXx, whatever the
    ''' state of ChkFT8Band or Button32.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT11)")
        Else
            bandaXx = "FB029450000"
            SafeWrite(bandaXx & ";")

        End If
    End Sub

    ''' <summary>
    ''' Button8 sends BS10, matching BtBand11 in the first set.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT8)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB050313000"
                SafeWrite(bandaXx & ";")
            Else
                If Button32.ForeColor = Color.Red Then
                    SafeWrite("VS1;BS10;VS0;")
                Else
                    SafeWrite("BS10;")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Button7 mirrors BtBand12. Both branches send the same FB string, and only the checked branch
    ''' updates bandaXx.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT7)")
        Else
            If ChkFT8Band.Checked Then
                bandaXx = "FB070154000"
                SafeWrite(bandaXx & ";")
            Else
                SafeWrite("FB070154000;")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The command is chosen from Button67's current caption. This handler never changes that
    ''' caption itself.
    ''' </summary>
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT67)")
        Else
            ' For the one IDrtx value tested here, only the message is shown. Exit Sub then skips
            ' every write, including the trailing NL0;.
            If IDrtx = "FTX1" Then
                MsgBox("NB ON/OFF Yaesu CAT problem not explained for FTX1 (Select NB=000 for OFF) please check our support for more info (Ref:ButtonNB-67)")
                Exit Sub
            End If
            ' A caption of "NB OFF" sends NB01;, and "NB ON" sends NB00;; each is followed by
            ' NB0;. Any other caption sends neither pair.
            Select Case Button67.Text
                Case "NB OFF"
                    SafeWrite("NB01;")
                    SafeWrite("NB0;")
                Case "NB ON"
                    SafeWrite("NB00;")
                    SafeWrite("NB0;")
            End Select
            ' NL0; is sent after either case, and also when the caption matches neither.
            SafeWrite("NL0;")
        End If
    End Sub

    ''' <summary>
    ''' Sends the scroll bar value as a level on every Scroll event, so dragging the thumb writes
    ''' many commands in a row.
    ''' </summary>
    Private Sub HScrollBar3_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar3.Scroll
        On Error Resume Next

        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS3)")
        Else
            Dim zz As String
            zz = CStr(HScrollBar3.Value)
            ' The value is padded to three digits. For example, 7 becomes "007" and the Len = 2
            ' test no longer fires, while 42 becomes "042". Values of 100 or more are left as they
            ' are, so 1000 would give four digits.
            If Len(zz) = 1 Then zz = "00" + zz
            If Len(zz) = 2 Then zz = "0" + zz
            zz = "NL0" + zz

            ' With the caption "NB OFF", only the level is sent, e.g. NL0042;. Otherwise the level
            ' is bracketed in one write as NB00;NL0042;NB01;, which always ends on NB01 whatever
            ' state came before.
            If Button67.Text = "NB OFF" Then
                SafeWrite(zz + ";")
            Else
                SafeWrite("NB00;" + zz + ";" + "NB01;")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Button65's fore colour picks the command: red sends BP00000;, any other colour sends
    ''' BP00001;. The colour is not changed here.
    ''' </summary>
    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT65)")
        Else
            If Button65.ForeColor = Color.Red Then
                SafeWrite("BP00000;")
            Else
                SafeWrite("BP00001;")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The branch is chosen first by Button64's colour and then by IDrtx. An IDrtx value not listed
    ''' in the Select Case sends nothing.
    ''' </summary>
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT64)")
        Else
            ' When Button64 is red, each model's EX string ends in 0. The second write repeats the
            ' same command without that final digit.
            If Button64.ForeColor = Color.Red Then
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP"
                        SafeWrite("EX0302050;")
                        SafeWrite("EX030205;")
                    Case "FTDX10"
                        SafeWrite("EX0302040;")
                        SafeWrite("EX030204;")
                    Case "FT710"
                        SafeWrite("EX0302010;")
                        SafeWrite("EX030201;")
                    Case "FT991", "FT991A"
                        SafeWrite("EX1140;")
                        SafeWrite("EX114;")
                    Case "FTX1"
                        SafeWrite("EX0303010;")
                        SafeWrite("EX030301;")
                End Select
            Else
                ' When Button64 is not red, the same EX commands end in 1 instead, again followed
                ' by the command without its final digit.
                Select Case IDrtx
                    Case "FTDX101D", "FTDX101MP"
                        SafeWrite("EX0302051;")
                        SafeWrite("EX030205;")
                    Case "FTDX10"
                        SafeWrite("EX0302041;")
                        SafeWrite("EX030204;")
                    Case "FT710"
                        SafeWrite("EX0302011;")
                        SafeWrite("EX030201;")
                    Case "FT991", "FT991A"
                        SafeWrite("EX1141;")
                        SafeWrite("EX114;")
                    Case "FTX1"
                        SafeWrite("EX0303011;")
                        SafeWrite("EX030301;")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same three-digit padding as HScrollBar3 with a BP01 prefix, so a value of 25 is
    ''' sent as BP01025;. There is no noise-blanker bracketing here.
    ''' </summary>
    Private Sub HScrollBar4_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar4.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS4)")
        Else
            Dim zz As String
            zz = CStr(HScrollBar4.Value)
            If Len(zz) = 1 Then zz = "00" + zz
            If Len(zz) = 2 Then zz = "0" + zz
            zz = "BP01" + zz
            SafeWrite(zz + ";")
        End If

    End Sub

    ''' <summary>
    ''' Button66's fore colour picks the command: red sends CO000000;, any other colour sends
    ''' CO000001;.
    ''' </summary>
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT66)")
        Else
            If Button66.ForeColor = Color.Red Then
                SafeWrite("CO000000;")
            Else
                SafeWrite("CO000001;")
            End If
        End If
    End Sub


End Class
