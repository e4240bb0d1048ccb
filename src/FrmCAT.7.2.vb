' Turns clicks and scroll-bar moves on this form into text commands written to the radio over
' SerialPort1. Every handler first checks that SerialPort1 is open and that Button13 does not read
' "OFF"; if either fails it shows a message carrying a reference tag for the control and sends
' nothing. The band buttons come in two mirrored groups: the BtBand buttons write FA frequency
' commands and gate any VS selection wrapper on Button33's color, while the numbered Button group
' writes FB commands and gates the reversed VS wrapper on Button32's color. ChkFT8Band is read on
' every band click to choose between a fixed frequency and a band-select code, and bandaXx holds
' the last frequency command sent on that path. The remaining handlers toggle settings based on
' each button's current ForeColor or caption, and send zero-padded scroll-bar values.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every band handler in this group follows the same pattern: gate on port and power state,
    ''' then send either a fixed frequency when ChkFT8Band is ticked or a BS band code otherwise.
    ''' This one pairs with band code 04.
    ''' </summary>
    Private Sub BtBand4_Click(sender As Object, e As EventArgs) Handles BtBand4.Click
        ' With On Error Resume Next, an exception from Write (for example if the port closes
        ' mid-call) is skipped and execution moves on, so the user sees no error and a
        ' multi-command string may be only partly sent.
        On Error Resume Next
        ' Or here is not short-circuit, so Button13.Text is read even when the port is closed;
        ' either condition alone blocks the send.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband4)",, )
            Exit Sub
        Else

            ' The frequency is nine digits in Hz after the FA prefix, following the 70.154MHz
            ' example in BtBand12; FA014074000 in BtBand5 therefore reads as 14,074,000 Hz.
            If ChkFT8Band.Checked = True Then
                ' bandaXx keeps the command without its terminating semicolon, and the semicolon
                ' is added only at the Write, so any other reader of bandaXx sees the bare
                ' command.
                bandaXx = "FA010136000"
                SerialPort1.Write(bandaXx & ";")
            Else

                ' When Button33 is red, the band code is sent between VS0 and VS1, so the band
                ' change is made with VS0 selected and VS1 is restored afterwards; with any other
                ' color the bare BS code goes to whichever selection is current.
                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS04;VS1;")

                Else
                    SerialPort1.Write("BS04;")
                End If
            End If

        End If
    End Sub

    Private Sub BtBand5_Click(sender As Object, e As EventArgs) Handles BtBand5.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband5)",, )
            Exit Sub
        Else

            ' Same pattern as BtBand4, using band code 05 and a 14.074 MHz FT8 frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FA014074000"
                SerialPort1.Write(bandaXx & ";")

            Else

                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS05;VS1;")

                Else
                    SerialPort1.Write("BS05;")
                End If
            End If


        End If
    End Sub

    Private Sub BtBand6_Click(sender As Object, e As EventArgs) Handles BtBand6.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband6)",, )
            Exit Sub
        Else

            ' Band code 06 is the non-FT8 alternative to this fixed frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FA018100000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS06;VS1;")

                Else
                    SerialPort1.Write("BS06;")
                End If
            End If

        End If
    End Sub

    Private Sub BtBand7_Click(sender As Object, e As EventArgs) Handles BtBand7.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband7)",, )
            Exit Sub
        Else

            ' Band code 07 pairs with this frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FA021074000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS07;VS1;")

                Else
                    SerialPort1.Write("BS07;")
                End If
            End If

        End If
    End Sub

    Private Sub BtBand8_Click(sender As Object, e As EventArgs) Handles BtBand8.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband8)",, )
            Exit Sub
        Else

            ' Band code 08 pairs with this frequency.
            If ChkFT8Band.Checked = True Then
                bandaXx = "FA024915000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS08;VS1;")

                Else
                    SerialPort1.Write("BS08;")
                End If
            End If

        End If
    End Sub

    Private Sub BtBand9_Click(sender As Object, e As EventArgs) Handles BtBand9.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband9)",, )
            Exit Sub
        Else

            ' Band code 09 pairs with this frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FA028074000" 'FT8 Frequency
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS09;VS1;")

                Else
                    SerialPort1.Write("BS09;")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this handler ignores ChkFT8Band and Button33 and always sends the
    ''' same fixed FA frequency, so it never sends a BS code; BtBand11 therefore carries band code
    ''' 10.
    ''' </summary>
    Private Sub BtBand10_Click(sender As Object, e As EventArgs) Handles BtBand10.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband10)",, )
            Exit Sub
        Else

            bandaXx = "FA029450000"
            SerialPort1.Write(bandaXx & ";")
        End If
    End Sub

    Private Sub BtBand11_Click(sender As Object, e As EventArgs) Handles BtBand11.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband11)",, )
            Exit Sub
        Else

            ' Band code 10 is sent here, not 11, because BtBand10 has no band code of its own.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FA050313000" 'FT8 Frequency
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button33.ForeColor = Color.Red Then
                    SerialPort1.Write("VS0;BS10;VS1;")

                Else
                    SerialPort1.Write("BS10;")
                End If
            End If

        End If
    End Sub

    Private Sub BtBand12_Click(sender As Object, e As EventArgs) Handles BtBand12.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTband12)",, )
            Exit Sub
        Else

            ' Both branches send the same FA070154000 command, but only the FT8 branch also
            ' updates bandaXx, so after a non-FT8 click bandaXx still holds whatever an earlier
            ' click left there.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FA070154000" 'FT8 Frequency 70.154MHz
                SerialPort1.Write(bandaXx & ";")
            Else

                SerialPort1.Write("FA070154000;")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Start of the mirrored group. Each handler sends FB commands and checks Button32 rather than
    ''' Button33, and this one carries band code 00.
    ''' </summary>
    Private Sub Button30_Click_1(sender As Object, e As EventArgs) Handles Button30.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT30)",, )
            Exit Sub
        Else

            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB001840000"
                SerialPort1.Write(bandaXx & ";")
            Else

                ' The VS wrapper is reversed from the BtBand group: VS1 is selected for the band
                ' change and VS0 is restored afterwards.
                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS00;VS0;")
                Else
                    SerialPort1.Write("BS00;")
                End If
            End If

        End If
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT29)",, )
            Exit Sub
        Else

            ' Band code 01 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB003573000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS01;VS0;")
                Else
                    SerialPort1.Write("BS01;")
                End If
            End If


        End If
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT28)",, )
            Exit Sub
        Else

            ' Band code 02 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB005357000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS02;VS0;")
                Else
                    SerialPort1.Write("BS02;")
                End If
            End If

        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT10)",, )
            Exit Sub
        Else

            ' Band code 03 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB007074000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS03;VS0;")
                Else
                    SerialPort1.Write("BS03;")
                End If
            End If

        End If
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT26)",, )
            Exit Sub
        Else

            ' Band code 04 pairs with this FB frequency, matching BtBand4 on the FA side.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB010136000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS04;VS0;")
                Else
                    SerialPort1.Write("BS04;")
                End If
            End If

        End If
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT24)",, )
            Exit Sub
        Else

            ' Band code 05 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB014074000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS05;VS0;")
                Else
                    SerialPort1.Write("BS05;")
                End If
            End If

        End If
    End Sub

    Private Sub Button21_Click_1(sender As Object, e As EventArgs) Handles Button21.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT21)",, )
            Exit Sub
        Else

            ' Band code 06 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB018100000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS06;VS0;")
                Else
                    SerialPort1.Write("BS06;")
                End If
            End If

        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT9)",, )
            Exit Sub
        Else

            ' Band code 07 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB021074000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS07;VS0;")
                Else
                    SerialPort1.Write("BS07;")
                End If
            End If

        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT14)",, )
            Exit Sub
        Else

            ' Band code 08 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB024915000"
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS08;VS0;")
                Else
                    SerialPort1.Write("BS08;")
                End If
            End If

        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT12)",, )
            Exit Sub
        Else

            ' Band code 09 pairs with this FB frequency.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB028074000" ''FT8 Frequency
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS09;VS0;")
                Else
                    SerialPort1.Write("BS09;")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Mirrors BtBand10: always sends one fixed FB frequency, whatever the state of ChkFT8Band or
    ''' Button32.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT11)",, )
            Exit Sub
        Else

            bandaXx = "FB029450000"
            SerialPort1.Write(bandaXx & ";")
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT8)",, )
            Exit Sub
        Else

            ' Band code 10 belongs to this button, mirroring BtBand11.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB050313000" 'FT8 Frequency
                SerialPort1.Write(bandaXx & ";")
            Else

                If Button32.ForeColor = Color.Red Then
                    SerialPort1.Write("VS1;BS10;VS0;")
                Else
                    SerialPort1.Write("BS10;")
                End If
            End If

        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT7)",, )
            Exit Sub
        Else

            ' Mirrors BtBand12: both branches send FB070154000, and only the FT8 branch records it
            ' in bandaXx.
            If ChkFT8Band.Checked = True Then 'FT8
                bandaXx = "FB070154000" 'FT8 Frequency 70.154MHz
                SerialPort1.Write(bandaXx & ";")
            Else

                SerialPort1.Write("FB070154000;")
            End If

        End If
    End Sub

    ''' <summary>
    ''' The caption is treated as the current state, so the command sent is the opposite of it; this
    ''' handler does not change the caption itself.
    ''' </summary>
    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT67)",, )
            Exit Sub
        Else


            ' A caption matching neither case sends no NB command, but the NL0 write below still
            ' runs.
            Select Case Button67.Text

                Case "NB OFF"
                    SerialPort1.Write("NB01;")

                Case "NB ON"
                    SerialPort1.Write("NB00;")
            End Select


            ' Sent after every matched or unmatched caption, with no level digits, unlike the NL0
            ' command that HScrollBar3 sends with a three-digit value.
            SerialPort1.Write("NL0;")

        End If
    End Sub

    ''' <summary>
    ''' Sends the scroll-bar position as a three-digit NL0 value on each Scroll event, so dragging
    ''' the bar sends many commands in a row.
    ''' </summary>
    Private Sub HScrollBar3_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar3.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS3)",, )
            Exit Sub
        Else

            Dim IDX1 As String
            ' The Integer value is converted to its decimal string, so its length equals its digit
            ' count.
            Dim IDX As String = HScrollBar3.Value()
            IDX1 = IDX

            ' The two checks run in order: a one-digit value becomes three digits and so skips the
            ' second check. For example, 7 becomes "007" and 45 becomes "045", while a value of
            ' 100 or more is sent unchanged.
            If Len(IDX1) = 1 Then
                IDX1 = "00" & IDX1
            End If
            If Len(IDX1) = 2 Then
                IDX1 = "0" & IDX1
            End If

            ' For a position of 7 the full command is "NL0007;".
            IDX1 = "NL0" & IDX1
            SerialPort1.Write(IDX1 & ";")

        End If
    End Sub

    ''' <summary>
    ''' Toggle keyed on the button's own color: red sends the 0 form, any other color the 1 form.
    ''' The color is not changed in this handler.
    ''' </summary>
    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT65)",, )
            Exit Sub
        Else

            If Button65.ForeColor = Color.Red Then
                SerialPort1.Write("BP00000;")
            Else
                SerialPort1.Write("BP00001;")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Turns a setting on or off, with the command strings chosen by the model identifier in IDrtx.
    ''' Each case writes a set command with a trailing 0 or 1, then the same command without the
    ''' value.
    ''' </summary>
    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT64)",, )
            Exit Sub
        Else

            ' Red means switch to the 0 value; any other color means switch to 1, the same
            ' convention Button65 and Button66 use.
            If Button64.ForeColor = Color.Red Then
                ' IDrtx must match one of these exact strings; any other value, including an empty
                ' one, sends nothing and gives no message. Models that share a case body use
                ' identical strings.
                Select Case IDrtx
                    Case "FTDX101D"
                        SerialPort1.Write("EX0302050;")
                        SerialPort1.Write("EX030205;")

                    Case "FTDX101MP"
                        SerialPort1.Write("EX0302050;")
                        SerialPort1.Write("EX030205;")


                    Case "FTDX10"
                        SerialPort1.Write("EX0302040;")
                        SerialPort1.Write("EX030204;")

                    Case "FT710"
                        SerialPort1.Write("EX0302010;")
                        SerialPort1.Write("EX030201;")

                    Case "FT991"
                        SerialPort1.Write("EX1140;")
                        SerialPort1.Write("EX114;")

                    Case "FT991A"
                        SerialPort1.Write("EX1140;")
                        SerialPort1.Write("EX114;")

                    Case "FTX1"
                        SerialPort1.Write("EX0303010;")
                        SerialPort1.Write("EX030301;")
                End Select


            Else

                ' Same model table as the red branch, with each value digit changed from 0 to 1;
                ' adding a model means adding it to both tables.
                Select Case IDrtx
                    Case "FTDX101D"
                        SerialPort1.Write("EX0302051;")
                        SerialPort1.Write("EX030205;")

                    Case "FTDX101MP"
                        SerialPort1.Write("EX0302051;")
                        SerialPort1.Write("EX030205;")


                    Case "FTDX10"
                        SerialPort1.Write("EX0302041;")
                        SerialPort1.Write("EX030204;")

                    Case "FT710"
                        SerialPort1.Write("EX0302011;")
                        SerialPort1.Write("EX030201;")

                    Case "FT991"
                        SerialPort1.Write("EX1141;")
                        SerialPort1.Write("EX114;")

                    Case "FT991A"
                        SerialPort1.Write("EX1141;")
                        SerialPort1.Write("EX114;")


                    Case "FTX1"
                        SerialPort1.Write("EX0303011;")
                        SerialPort1.Write("EX030301;")
                End Select

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same three-digit padding as HScrollBar3, sent under the BP01 prefix.
    ''' </summary>
    Private Sub HScrollBar4_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar4.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS4)",, )
            Exit Sub
        Else

            Dim IDX1 As String
            Dim IDX As String = HScrollBar4.Value()
            IDX1 = IDX

            If Len(IDX1) = 1 Then
                IDX1 = "00" & IDX1
            End If
            If Len(IDX1) = 2 Then
                IDX1 = "0" & IDX1
            End If

            ' A position of 45 gives "BP01045;".
            IDX1 = "BP01" & IDX1
            SerialPort1.Write(IDX1 & ";")

        End If
    End Sub

    ''' <summary>
    ''' Same color toggle as Button65, using the CO000000 and CO000001 forms.
    ''' </summary>
    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT66)",, )
            Exit Sub
        Else

            If Button66.ForeColor = Color.Red Then
                SerialPort1.Write("CO000000;")
            Else
                SerialPort1.Write("CO000001;")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Scales the scroll-bar position by ten, shows it in hertz, and sends it as a four-digit CO01
    ''' value.
    ''' </summary>
    Private Sub HScrollBar10_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar10.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS10)",, )
            Exit Sub
        Else

            Dim IDX1 As String
            Dim IDX As String = HScrollBar10.Value()

            ' IDX is a String, so the multiplication converts it to a number, and the assignment
            ' converts the product back to text; a position of 25 gives "250".
            IDX1 = IDX * 10
            ' The label is set before padding, so it shows "250Hz" rather than "0250Hz".
            LblCONT.Text = IDX1 & "Hz"

            ' The three checks run in sequence and each grows the string to four digits, so later
            ' checks do not fire again. For example, 0 becomes "0000" and 250 becomes "0250"; a
            ' result of 1000 or more is sent unchanged.
            If Len(IDX1) = 1 Then
                IDX1 = "000" & IDX1
            End If
            If Len(IDX1) = 2 Then
                IDX1 = "00" & IDX1
            End If
            If Len(IDX1) = 3 Then
                IDX1 = "0" & IDX1
            End If

            ' A position of 25 gives "CO010250;".
            IDX1 = "CO01" & IDX1
            SerialPort1.Write(IDX1 & ";")

        End If
    End Sub
End Class
