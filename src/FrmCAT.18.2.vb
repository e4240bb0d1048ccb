' Saves and restores the radio's per-band antenna setup. SalvaAntenna writes each band's three
' antenna buttons, the global switches, the main/sub/TX group, the per-band WiFi antenna choices
' and the WiFi connection fields into antenna.ini under AppPath2. BtAntLoad_Click runs only when
' the CAT serial port is open and Button13 is not "OFF". It then calls LoadAntenna and, depending
' on the two enable checkboxes, resets a counter and starts AutoAntenna, AutoAntennaWiFi, both or
' neither. Both methods run under On Error Resume Next, so a failing step is skipped and the rest
' still run.
Option Explicit On

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ' *************** ANT SECTION ****************************

    Private Sub SalvaAntenna()
        ' With Resume Next, a failed IniWrite does not stop the later keys from being written, so
        ' the file can end up partly updated.
        On Error Resume Next

        ' Saving only happens when the first seven characters of IDrtx are "FTDX101". Any other ID
        ' leaves the file untouched. Mid returns the whole string when it is shorter than seven
        ' characters, so "FTDX10" gives "FTDX10" and does not match.
        If Not (Mid(IDrtx, 1, 7) = "FTDX101") Then Exit Sub
        ' Each band has its own section with three keys, one per antenna button, holding that
        ' button's Checked state. A loader must read back these exact section and key names.
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-160", "160mANT1", Bt160Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-160", "160mANT2", Bt160Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-160", "160mANT3", Bt160Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-80", "80mANT1", Bt80Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-80", "80mANT2", Bt80Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-80", "80mANT3", Bt80Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-60", "60mANT1", Bt60Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-60", "60mANT2", Bt60Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-60", "60mANT3", Bt60Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-40", "40mANT1", Bt40Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-40", "40mANT2", Bt40Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-40", "40mANT3", Bt40Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-30", "30mANT1", Bt30Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-30", "30mANT2", Bt30Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-30", "30mANT3", Bt30Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-20", "20mANT1", Bt20Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-20", "20mANT2", Bt20Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-20", "20mANT3", Bt20Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-17", "17mANT1", Bt17Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-17", "17mANT2", Bt17Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-17", "17mANT3", Bt17Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-15", "15mANT1", Bt15Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-15", "15mANT2", Bt15Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-15", "15mANT3", Bt15Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-12", "12mANT1", Bt12Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-12", "12mANT2", Bt12Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-12", "12mANT3", Bt12Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-10", "10mANT1", Bt10Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-10", "10mANT2", Bt10Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-10", "10mANT3", Bt10Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-6", "6mANT1", Bt6Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-6", "6mANT2", Bt6Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-6", "6mANT3", Bt6Ant3.Checked, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-4", "4mANT1", Bt4Ant1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-4", "4mANT2", Bt4Ant2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-4", "4mANT3", Bt4Ant3.Checked, False)

        ' The broadcast section breaks the band-prefix pattern: its keys are "BCL-ANT1" to
        ' "BCL-ANT3" in section ANTENNA-bcl, not "bclANT1".
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-bcl", "BCL-ANT1", BtBclAnt1.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-bcl", "BCL-ANT2", BtBclAnt2.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-bcl", "BCL-ANT3", BtBclAnt3.Checked, False)

        ' These are the two enable switches that BtAntLoad_Click tests. The WiFi switch shares the
        ' ANTENNA-WiFi section with the per-band WiFi choices below, while the main switch has its
        ' own section.
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFiOnOff", ChkAntWiFi.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-OnOff", "OnOff", ChkAntMain.Checked, False)
        'Group main-sub TX
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX1", BtMain.Checked, False)
        ' Together with MainSubTX1 above, the keys map in order to BtMain, BtMainSub, BtSub and
        ' BtTX. The trailing number is the only link between key and button, so reordering breaks
        ' restore.
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX2", BtMainSub.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX3", BtSub.Checked, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-main-sub-tx", "MainSubTX4", BtTX.Checked, False)

        ' Each band's combo Text is stored, not its index, so whatever the combo shows is written
        ' as it stands. CmbWiFiANT0 is the broadcast band entry and is saved as WiFiBCL.
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi160", CmbWiFiANT160.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi80", CmbWiFiANT80.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi60", CmbWiFiANT60.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi40", CmbWiFiANT40.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi30", CmbWiFiANT30.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi20", CmbWiFiANT20.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi17", CmbWiFiANT17.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi15", CmbWiFiANT15.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi12", CmbWiFiANT12.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi10", CmbWiFiANT10.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi6", CmbWiFiANT6.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFi4", CmbWiFiANT4.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFi", "WiFiBCL", CmbWiFiANT0.Text, False)

        ' The IP comes from TextBox14 and the port from TextBox15. Both are written as raw text.
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "IP", TextBox14.Text, False)

        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "Port", TextBox15.Text, False)
        ' The eight WiFi antenna text fields are saved in order under WiFiAnt1 to WiFiAnt8.
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt1", TXTantWifi1.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt2", TXTantWifi2.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt3", TXTantWifi3.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt4", TXTantWifi4.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt5", TXTantWifi5.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt6", TXTantWifi6.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt7", TXTantWifi7.Text, False)
        IniWrite(AppPath2 & "\antenna.ini", "ANTENNA-WiFiconfig", "WiFiAnt8", TXTantWifi8.Text, False)

    End Sub

    ''' <summary>
    ''' Handles the load button: it checks preconditions, restores settings through LoadAntenna,
    ''' then starts the automatic antenna routines that are enabled.
    ''' </summary>
    Private Sub BtAntLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAntLoad.Click
        On Error Resume Next
        ' Loading needs both an open serial port and Button13 not reading "OFF". If either fails,
        ' the user is told and nothing is loaded.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:AntLoad)")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        ' When Trial equals "0", a message box is shown and loading stops before any settings are
        ' read.
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub

        End If

        '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<< LOAD ANT >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>
        LoadAntenna()

        ' The equality counter is reset to 0 before AutoAntenna runs, so its count starts fresh.
        ' When the main switch is off, both detect labels show "OFF" instead.
        If ChkAntMain.Checked Then
            NumeroAntennaUguale = 0  'RIAZZERO CONTATORE UGUAGLIANZA
            AutoAntenna()
        Else
            LblDetectAnt.Text = "OFF"
            LblDetectAntSub.Text = "OFF"
        End If

        ' The WiFi path is decided separately from the main one, so either, both or neither of the
        ' automatic routines may start. It resets its own counter the same way.
        If ChkAntWiFi.Checked Then
            NumeroAntennaWifiUguale = 0  'RIAZZERO CONTATORE UGUAGLIANZA
            AutoAntennaWiFi()
        Else
            LblDetectAntWifi.Text = "OFF"
        End If

    End Sub

#Region "  ANTfrequenySend"

#End Region

End Class
