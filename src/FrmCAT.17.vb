' Loads per-band antenna choices, main/sub/TX antenna selection and WiFi antenna-switch settings
' from antenna.ini into the form's controls, then starts automatic antenna selection when it is
' enabled. The ChkAntMain handler decides, from the serial link state and the radio model held in
' IDrtx, whether AutoAntenna, AutoAntennaWiFi or both run, and then calls RichiestaComandi. The
' APF radio buttons and the two toggle buttons turn a click into CAT strings passed to SafeWrite,
' chosen by radio model. Each command path first checks that SerialPort1 is open and Button13 does
' not read "OFF", and returns early otherwise.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.AccessControl
Imports System.Net.Sockets

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the antenna controls from antenna.ini under AppPath2. With On Error Resume Next, a
    ''' failing CBool (for example on an empty or non-boolean value) skips only that assignment, so
    ''' the control keeps its current state and loading continues with the next key.
    ''' </summary>
    Private Sub LoadAntenna()
        Dim AntValore As String

        On Error Resume Next

        ' When Trial holds "0" nothing is loaded and every control keeps its designer or previous
        ' value.
        If Trial = "0" Then
            Exit Sub
        End If

        ' Only models whose IDrtx starts with "FTDX101" load the per-band ANT1 to ANT3 buttons.
        ' Other models jump to the label before the main/sub/TX section, so the main/sub/TX and
        ' WiFi settings load for every model.
        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            GoTo 81
        End If

        ' Each band section has keys ANT1, ANT2 and ANT3 mapped to three buttons. Key names
        ' combine the band and the antenna, e.g. section "ANTENNA-160", key "160mANT1". Any
        ' CBool-compatible text works, such as "True", "False" or numeric text, where "0" gives
        ' False.
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-160", "160mANT1", "", False)
        Bt160Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-160", "160mANT2", "", False)
        Bt160Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-160", "160mANT3", "", False)
        Bt160Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-80", "80mANT1", "", False)
        Bt80Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-80", "80mANT2", "", False)
        Bt80Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-80", "80mANT3", "", False)
        Bt80Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-60", "60mANT1", "", False)
        Bt60Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-60", "60mANT2", "", False)
        Bt60Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-60", "60mANT3", "", False)
        Bt60Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-40", "40mANT1", "", False)
        Bt40Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-40", "40mANT2", "", False)
        Bt40Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-40", "40mANT3", "", False)
        Bt40Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-30", "30mANT1", "", False)
        Bt30Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-30", "30mANT2", "", False)
        Bt30Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-30", "30mANT3", "", False)
        Bt30Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-20", "20mANT1", "", False)
        Bt20Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-20", "20mANT2", "", False)
        Bt20Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-20", "20mANT3", "", False)
        Bt20Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-17", "17mANT1", "", False)
        Bt17Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-17", "17mANT2", "", False)
        Bt17Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-17", "17mANT3", "", False)
        Bt17Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-15", "15mANT1", "", False)
        Bt15Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-15", "15mANT2", "", False)
        Bt15Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-15", "15mANT3", "", False)
        Bt15Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-12", "12mANT1", "", False)
        Bt12Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-12", "12mANT2", "", False)
        Bt12Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-12", "12mANT3", "", False)
        Bt12Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-10", "10mANT1", "", False)
        Bt10Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-10", "10mANT2", "", False)
        Bt10Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-10", "10mANT3", "", False)
        Bt10Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-6", "6mANT1", "", False)
        Bt6Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-6", "6mANT2", "", False)
        Bt6Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-6", "6mANT3", "", False)
        Bt6Ant3.Checked = CBool(AntValore)

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-4", "4mANT1", "", False)
        Bt4Ant1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-4", "4mANT2", "", False)
        Bt4Ant2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-4", "4mANT3", "", False)
        Bt4Ant3.Checked = CBool(AntValore)

        ' The broadcast (BCL) entries use the "BCL-ANTn" key pattern instead of the band-prefixed
        ' one.
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-bcl", "BCL-ANT1", "", False)
        BtBclAnt1.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-bcl", "BCL-ANT2", "", False)
        BtBclAnt2.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-bcl", "BCL-ANT3", "", False)
        BtBclAnt3.Checked = CBool(AntValore)
81:
        'main subTX RX-ANT
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX1", "", False)
        ' Four keys, MainSubTX1 to MainSubTX4, drive BtMain, BtMainSub, BtSub and BtTX in that
        ' order.
        BtMain.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX2", "", False)
        BtMainSub.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX3", "", False)
        BtSub.Checked = CBool(AntValore)
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX4", "", False)
        BtTX.Checked = CBool(AntValore)

        'AUTO ANTENNA WIFI
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFiOnOff", "", False)
        ' Only the flag is restored here. Acting on it waits until all WiFi combos and addresses
        ' below are loaded, near the end of this method.
        ChkAntWiFi.Checked = CBool(AntValore)

        ' A missing or empty WiFi band entry becomes "OFF", so each combo always shows a value and
        ' never a blank. For example, no WiFi20 key gives CmbWiFiANT20.Text = "OFF".
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi160", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT160.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi80", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT80.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi60", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT60.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi40", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT40.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi30", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT30.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi20", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT20.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi17", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT17.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi15", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT15.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi12", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT12.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi10", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT10.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi6", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT6.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi4", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        CmbWiFiANT4.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFiBCL", "", False)
        If AntValore = "" Then
            AntValore = "OFF"
        End If
        ' The BCL WiFi setting goes to CmbWiFiANT0, not to a combo named after a band.
        CmbWiFiANT0.Text = AntValore

        ' For IP, port and the eight WiFi antenna names, a blank or whitespace-only entry keeps
        ' whatever the textbox already holds rather than clearing it.
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "IP", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TextBox14.Text
        End If
        TextBox14.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "Port", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TextBox15.Text
        End If
        TextBox15.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt1", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi1.Text
        End If
        TXTantWifi1.Text = AntValore
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt2", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi2.Text
        End If
        TXTantWifi2.Text = AntValore
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt3", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi3.Text
        End If
        TXTantWifi3.Text = AntValore
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt4", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi4.Text
        End If
        TXTantWifi4.Text = AntValore
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt5", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi5.Text
        End If
        TXTantWifi5.Text = AntValore
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt6", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi6.Text
        End If
        TXTantWifi6.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt7", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi7.Text
        End If
        TXTantWifi7.Text = AntValore

        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt8", "", False)
        If Trim(AntValore) = "" Then
            AntValore = TXTantWifi8.Text
        End If
        TXTantWifi8.Text = AntValore

        ' WifiON mirrors the checkbox. NumeroAntennaWifiUguale is reset to 0 before each
        ' AutoAntennaWiFi call, as the ChkAntMain handler also does.
        If ChkAntWiFi.Checked = True Then
            WifiON = 1
            NumeroAntennaWifiUguale = 0

            AutoAntennaWiFi()
        Else
            LblDetectAntWifi.Text = "OFF"
            WifiON = 0
        End If

        ' The main automatic antenna flag is restored only with a live CAT link to an FTDX101
        ' model. Otherwise ChkAntMain stays as it was, and its handler would clear it anyway.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        If Mid(IDrtx, 1, 7) <> "FTDX101" Then
            Exit Sub
        End If

        ' Assigning Checked raises ChkAntMain_CheckedChanged when the value changes, which runs
        ' AutoAntenna and RichiestaComandi. This is done last so the WiFi checkbox and settings
        ' are already in place when that handler reads them.
        AntValore = IniRead(AppPath2 & "\antenna.ini", "ANTENNA-OnOff", "OnOff", "", False)
        ChkAntMain.Checked = CBool(AntValore)
    End Sub


    ''' <summary>
    ''' Reacts to the main automatic antenna checkbox and keeps the WiFi side in step, since both
    ''' share the detection labels.
    ''' </summary>
    Private Sub ChkAntMain_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkAntMain.CheckedChanged
        ' Without an open port, or with Button13 reading "OFF", the box is forced off. Setting it
        ' False inside the handler raises the event again only if it was True, and that nested
        ' call ends here as well.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            ChkAntMain.Checked = False
            Exit Sub
        End If
        ' ANT1 to ANT3 switching is refused for models whose IDrtx does not start with "FTDX101".
        ' Unchecking re-enters this handler with Checked False, which goes through the lower
        ' branch. WiFi automatic selection is then restarted here before leaving.
        If Mid(IDrtx, 1, 7) <> "FTDX101" AndAlso ChkAntMain.Checked = True Then
            MsgBox("ANT1 ANT2 ANT3 available only for FTDX101D/MP", MsgBoxStyle.OkOnly)
            ChkAntMain.Checked = False
            If ChkAntWiFi.Checked = True Then
                NumeroAntennaWifiUguale = 0
                AutoAntennaWiFi()
            End If
            Exit Sub
        End If

        ' With both automatic modes off, every detection label goes back to its idle text.
        If ChkAntMain.Checked = False AndAlso ChkAntWiFi.Checked = False Then
            LblDetectFreq.Text = "FREQUENCY"
            LblDetectBand.Text = "OFF"
            LblDetectAnt.Text = "OFF"
            LblDetectAntSub.Text = "OFF"
            LblDetectAntWifi.Text = "OFF"
            Label283.Text = "WIFI ANTENNA: OFF"
            Label285.Text = "Freq. ANT1-3"
        Else
            ' Each mode runs or resets on its own. For example, main off with WiFi on clears only
            ' the ANT and sub labels and runs AutoAntennaWiFi.
            If ChkAntMain.Checked = True Then
                NumeroAntennaUguale = 0
                AutoAntenna()
            Else
                LblDetectAnt.Text = "OFF"
                LblDetectAntSub.Text = "OFF"
            End If

            If ChkAntWiFi.Checked = True Then
                NumeroAntennaWifiUguale = 0
                AutoAntennaWiFi()
            Else
                LblDetectAntWifi.Text = "OFF"
            End If
        End If

        ' Reached on every path that does not exit early, including the all-off case.
        RichiestaComandi()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set. Each
    ''' handler therefore calls CambiaAPF only while its own button is checked.
    ''' </summary>
    Private Sub RbApf0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbApf0.CheckedChanged
        If RbApf0.Checked Then CambiaAPF("0")
    End Sub

    Private Sub RbApf1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbApf1.CheckedChanged
        If RbApf1.Checked Then CambiaAPF("1")
    End Sub

    Private Sub RbApf2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbApf2.CheckedChanged
        If RbApf2.Checked Then CambiaAPF("2")
    End Sub

    ''' <summary>
    ''' Sends the APF setting as a menu (EX) command. APFwdNr is appended unchanged, so it must
    ''' already be the digit the radio expects. On Error Resume Next hides any failure from
    ''' SafeWrite.
    ''' </summary>
    Private Sub CambiaAPF(APFwdNr As String)

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:APFchange)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The first five characters of IDrtx are compared, so "FT991" and "FT991A" both use the
        ' short menu number. For example, APFwdNr "2" sends "EX1112;" to an FT991A and
        ' "EX0302012;" to any other model.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SafeWrite("EX111" + APFwdNr + ";")
        Else
            SafeWrite("EX030201" + APFwdNr + ";")
        End If
    End Sub

    ''' <summary>
    ''' MenuVersione is set to 1 before the update check so VerificaAggiornamenti can read it. The
    ''' flag is not reset here.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateToolStripMenuItem.Click
        On Error Resume Next
        MenuVersione = 1
        VerificaAggiornamenti()
    End Sub

    ''' <summary>
    ''' Clicking the label restores its default caption and colours and hides Button76.
    ''' Button76_Click does exactly the same.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label13.Click
        Label13.Text = "RF Power:"
        Label13.ForeColor = Color.PowderBlue
        Label13.BackColor = Color.Black
        Button76.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles a menu setting whose number depends on the model. A red ForeColor sends value 0 and
    ''' any other colour sends 1. Each write is followed by the same EX number without a value,
    ''' which asks the radio to report the setting back. The button colour is not changed here.
    ''' </summary>
    Private Sub Button157_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button157.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT157)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' IDrtx must match one of the listed names exactly. Any other model sends nothing, and no
        ' message is shown.
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP"
                If Button157.ForeColor = Color.Red Then
                    SafeWrite("EX0201110;")
                Else
                    SafeWrite("EX0201111;")
                End If
                SafeWrite("EX020111;")
            Case "FTDX10"
                ' For example, on an FTDX10 with the button red this sends "EX0201130;" and then
                ' "EX020113;".
                If Button157.ForeColor = Color.Red Then
                    SafeWrite("EX0201130;")
                Else
                    SafeWrite("EX0201131;")
                End If
                SafeWrite("EX020113;")
            Case "FTX1"
                If Button157.ForeColor = Color.Red Then
                    SafeWrite("EX0201150;")
                Else
                    SafeWrite("EX0201151;")
                End If
                SafeWrite("EX020115;")
            Case "FT710"
                If Button157.ForeColor = Color.Red Then
                    SafeWrite("EX0201160;")
                Else
                    SafeWrite("EX0201161;")
                End If
                SafeWrite("EX020116;")
            Case "FT991", "FT991A"
                If Button157.ForeColor = Color.Red Then
                    SafeWrite("EX0560;")
                Else
                    SafeWrite("EX0561;")
                End If
                SafeWrite("EX056;")
        End Select
    End Sub

    ''' <summary>
    ''' Sends the same model-independent two-step toggle using the BI command. Red sends "BI0;", any
    ''' other colour sends "BI1;", and "BI;" then asks for the resulting state.
    ''' </summary>
    Private Sub Button158_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button158.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT158)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Button158.ForeColor = Color.Red Then
            SafeWrite("BI0;")
        Else
            SafeWrite("BI1;")
        End If
        SafeWrite("BI;")
    End Sub

    ''' <summary>
    ''' Same reset as clicking Label13: default caption and colours, and the button hides itself.
    ''' </summary>
    Private Sub Button76_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button76.Click
        Label13.Text = "RF Power:"
        Label13.ForeColor = Color.PowderBlue
        Label13.BackColor = Color.Black
        Button76.Visible = False
    End Sub


End Class
