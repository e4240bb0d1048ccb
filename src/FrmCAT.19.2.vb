' Restores per-band antenna choices and WiFi antenna settings from antenna.ini in AppPath2 and
' sends Yaesu CAT commands through SerialPort1 for APF, manual filter and BI toggles. LoadAntenna
' fills checkboxes, combos and textboxes from the file, then starts AutoAntennaWiFi when the WiFi
' antenna is enabled. Changing ChkAntMain resets the NumeroAntennaUguale and
' NumeroAntennaWifiUguale counters, runs AutoAntenna and AutoAntennaWiFi, then calls
' RichiestaComandi. Every handler that talks to the radio first requires SerialPort1 to be open
' and Button13.Text not to be "OFF". Model-specific behaviour is chosen from IDrtx, either by its
' leading characters or by an exact match.
Imports System

Imports AForge.Video
Imports AForge.Video.DirectShow
Imports NAudio
Imports NAudio.Wasapi
Imports NAudio.Wave

Imports System.IO

Partial Public Class FrmCAT

#Region "FrmCAT"

#Region "LoadAntenna"
    ''' <summary>
    ''' On Error Resume Next skips any failing statement and continues with the next. A missing file
    ''' or a value that cannot convert to Boolean leaves that control unchanged, and the rest of the
    ''' settings still load. Nothing is restored when Trial is "0".
    ''' </summary>
    Private Sub LoadAntenna()
        On Error Resume Next
        If Trial = "0" Then Exit Sub

        Dim retval As String
        Dim antAPPFilePath As String
        ' Chr(92) is the backslash, so the file sits directly inside AppPath2.
        antAPPFilePath = AppPath2 & Chr(92) & "antenna.ini"


        ' Mid takes the first seven characters, so both FTDX101D and FTDX101MP match. A shorter
        ' IDrtx just returns what it has and fails the test, skipping the per-band ANT1-3 buttons.
        If Mid(IDrtx, 1, 7) = "FTDX101" Then
            'Read The Button Status "antenna.ini (File)
            retval = IniRead(antAPPFilePath, "ANTENNA-160", "160mANT1", "", False)
            ' An empty string means the key or file is absent, and the button keeps its current
            ' state. Otherwise the string, such as "True", is converted implicitly to Boolean.
            If retval <> "" Then Bt160Ant1.Checked = retval ' 160 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-160", "160mANT2", "", False)
            If retval <> "" Then Bt160Ant2.Checked = retval ' 160 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-160", "160mANT3", "", False)
            If retval <> "" Then Bt160Ant3.Checked = retval ' 160 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-80", "80mANT1", "", False)
            If retval <> "" Then Bt80Ant1.Checked = retval ' 80 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-80", "80mANT2", "", False)
            If retval <> "" Then Bt80Ant2.Checked = retval ' 80 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-80", "80mANT3", "", False)
            If retval <> "" Then Bt80Ant3.Checked = retval ' 80 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-60", "60mANT1", "", False)
            If retval <> "" Then Bt60Ant1.Checked = retval ' 60 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-60", "60mANT2", "", False)
            If retval <> "" Then Bt60Ant2.Checked = retval ' 60 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-60", "60mANT3", "", False)
            If retval <> "" Then Bt60Ant3.Checked = retval ' 60 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-40", "40mANT1", "", False)
            If retval <> "" Then Bt40Ant1.Checked = retval ' 40 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-40", "40mANT2", "", False)
            If retval <> "" Then Bt40Ant2.Checked = retval ' 40 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-40", "40mANT3", "", False)
            If retval <> "" Then Bt40Ant3.Checked = retval ' 40 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-30", "30mANT1", "", False)
            If retval <> "" Then Bt30Ant1.Checked = retval ' 30 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-30", "30mANT2", "", False)
            If retval <> "" Then Bt30Ant2.Checked = retval ' 30 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-30", "30mANT3", "", False)
            If retval <> "" Then Bt30Ant3.Checked = retval ' 30 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-20", "20mANT1", "", False)
            If retval <> "" Then Bt20Ant1.Checked = retval ' 20 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-20", "20mANT2", "", False)
            If retval <> "" Then Bt20Ant2.Checked = retval ' 20 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-20", "20mANT3", "", False)
            If retval <> "" Then Bt20Ant3.Checked = retval ' 20 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-17", "17mANT1", "", False)
            If retval <> "" Then Bt17Ant1.Checked = retval ' 17 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-17", "17mANT2", "", False)
            If retval <> "" Then Bt17Ant2.Checked = retval ' 17 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-17", "17mANT3", "", False)
            If retval <> "" Then Bt17Ant3.Checked = retval ' 17 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-15", "15mANT1", "", False)
            If retval <> "" Then Bt15Ant1.Checked = retval ' 15 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-15", "15mANT2", "", False)
            If retval <> "" Then Bt15Ant2.Checked = retval ' 15 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-15", "15mANT3", "", False)
            If retval <> "" Then Bt15Ant3.Checked = retval ' 15 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-12", "12mANT1", "", False)
            If retval <> "" Then Bt12Ant1.Checked = retval ' 12 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-12", "12mANT2", "", False)
            If retval <> "" Then Bt12Ant2.Checked = retval ' 12 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-12", "12mANT3", "", False)
            If retval <> "" Then Bt12Ant3.Checked = retval ' 12 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-10", "10mANT1", "", False)
            If retval <> "" Then Bt10Ant1.Checked = retval ' 10 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-10", "10mANT2", "", False)
            If retval <> "" Then Bt10Ant2.Checked = retval ' 10 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-10", "10mANT3", "", False)
            If retval <> "" Then Bt10Ant3.Checked = retval ' 10 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-6", "6mANT1", "", False)
            If retval <> "" Then Bt6Ant1.Checked = retval ' 6 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-6", "6mANT2", "", False)
            If retval <> "" Then Bt6Ant2.Checked = retval ' 6 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-6", "6mANT3", "", False)
            If retval <> "" Then Bt6Ant3.Checked = retval ' 6 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-4", "4mANT1", "", False)
            If retval <> "" Then Bt4Ant1.Checked = retval ' 4 mt Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-4", "4mANT2", "", False)
            If retval <> "" Then Bt4Ant2.Checked = retval ' 4 mt Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-4", "4mANT3", "", False)
            If retval <> "" Then Bt4Ant3.Checked = retval ' 4 mt Ant3

            retval = IniRead(antAPPFilePath, "ANTENNA-bcl", "BCL-ANT1", "", False)
            If retval <> "" Then BtBclAnt1.Checked = retval ' BCL Ant1
            retval = IniRead(antAPPFilePath, "ANTENNA-bcl", "BCL-ANT2", "", False)
            If retval <> "" Then BtBclAnt2.Checked = retval ' BCL Ant2
            retval = IniRead(antAPPFilePath, "ANTENNA-bcl", "BCL-ANT3", "", False)
            If retval <> "" Then BtBclAnt3.Checked = retval ' BCL Ant3
        End If

        ' Unlike the per-band buttons, the MAIN, MAIN-SUB, SUB and TX selections are restored for
        ' every radio model.
        retval = IniRead(antAPPFilePath, "ANTENNA-main-sub-tx", "MainSubTX1", "", False)
        If retval <> "" Then BtMain.Checked = retval ' MAIN ANT

        retval = IniRead(antAPPFilePath, "ANTENNA-main-sub-tx", "MainSubTX2", "", False)
        If retval <> "" Then BtMainSub.Checked = retval ' MAIN-SUB ANT

        retval = IniRead(antAPPFilePath, "ANTENNA-main-sub-tx", "MainSubTX3", "", False)
        If retval <> "" Then BtSub.Checked = retval ' SUB ANT

        retval = IniRead(antAPPFilePath, "ANTENNA-main-sub-tx", "MainSubTX4", "", False)
        If retval <> "" Then BtTX.Checked = retval ' TX ANT

        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFiOnOff", "", False)
        If retval <> "" Then ChkAntWiFi.Checked = retval ' WiFi ANT ON /off

        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi160", "", False)
        ' The WiFi band combos fall back to "OFF" when the key is missing, so a fresh install
        ' shows every band as unassigned. The checkboxes above instead keep their existing state.
        If retval = "" Then retval = "OFF"
        CmbWiFiANT160.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi80", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT80.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi60", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT60.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi40", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT40.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi30", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT30.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi20", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT20.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi17", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT17.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi15", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT15.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi12", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT12.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi10", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT10.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi6", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT6.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFi4", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT4.Text = retval ' selected ant
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFi", "WiFiBCL", "", False)
        If retval = "" Then retval = "OFF"
        CmbWiFiANT0.Text = retval ' selected ant

        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "IP", "", False)
        ' Trim makes a whitespace-only value count as missing. The field then keeps its current
        ' text, so the IP, port and address boxes never end up blank because of the ini file.
        If Trim(retval) = "" Then retval = TextBox14.Text ' WiFi ANT IP

        TextBox14.Text = retval ' WiFi ANT IP

        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "Port", "", False)
        If Trim(retval) = "" Then retval = TextBox15.Text 'WiFi ANT PORT

        TextBox15.Text = retval 'WiFi ANT PORT

        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt1", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi1.Text 'WiFi ANT1 ADR

        TXTantWifi1.Text = retval 'WiFi ANT1 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt2", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi2.Text 'WiFi ANT2 ADR

        TXTantWifi2.Text = retval 'WiFi ANT2 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt3", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi3.Text 'WiFi ANT3 ADR

        TXTantWifi3.Text = retval 'WiFi ANT3 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt4", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi4.Text 'WiFi ANT4 ADR

        TXTantWifi4.Text = retval 'WiFi ANT4 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt5", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi5.Text 'WiFi ANT5 ADR

        TXTantWifi5.Text = retval 'WiFi ANT5 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt6", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi6.Text 'WiFi ANT6 ADR

        TXTantWifi6.Text = retval 'WiFi ANT6 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt7", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi7.Text 'WiFi ANT7 ADR

        TXTantWifi7.Text = retval 'WiFi ANT7 ADR
        retval = IniRead(antAPPFilePath, "ANTENNA-WiFiconfig", "WiFiAnt8", "", False)
        If Trim(retval) = "" Then retval = TXTantWifi8.Text 'WiFi ANT8 ADR

        TXTantWifi8.Text = retval 'WiFi ANT8 ADR

        ' In this one-line If, every statement after Then runs when WiFi is checked. The counter
        ' is zeroed before AutoAntennaWiFi starts, and WifiON is set to 1 or 0 to match the
        ' checkbox.
        If ChkAntWiFi.Checked = True Then WifiON = 1 : NumeroAntennaWifiUguale = 0 : AutoAntennaWiFi() Else : LblDetectAntWifi.Text = "OFF" : WifiON = 0


        ' ChkAntMain is restored last and only with the CAT link up. Setting it raises
        ' ChkAntMain_CheckedChanged, whose guard would uncheck it again if the port were closed.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        If Mid(IDrtx, 1, 7) = "FTDX101" Then
            retval = IniRead(antAPPFilePath, "ANTENNA-OnOff", "OnOff", "", False)
            If retval <> "" Then ChkAntMain.Checked = retval ' ON - OFF ANT MAIN

        End If

    End Sub

#End Region

    ''' <summary>
    ''' When ChkAntMain is toggled, this either rejects the change or re-runs antenna detection and
    ''' then refreshes via RichiestaComandi.
    ''' </summary>
    Private Sub ChkAntMain_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAntMain.CheckedChanged
        ' Forcing Checked to False raises this handler again. On that pass the guard hits once
        ' more and exits, because the value no longer changes.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then ChkAntMain.Checked = False : Exit Sub
        ' Unchecking here raises this handler again before the message flow ends. That nested pass
        ' takes the Else branch and may already run AutoAntennaWiFi and RichiestaComandi once.
        If Mid(IDrtx, 1, 7) <> "FTDX101" AndAlso ChkAntMain.Checked = True Then
            MsgBox("ANT1 ANT2 ANT3 available only for FTDX101D/MP")
            ChkAntMain.Checked = False

            ' This runs after the nested pass, so with WiFi enabled AutoAntennaWiFi starts again
            ' with its counter reset.
            If ChkAntWiFi.Checked = True Then NumeroAntennaWifiUguale = 0 : AutoAntennaWiFi()

        Else
            ' With both detectors off, every detection label returns to its idle text, such as
            ' "FREQUENCY" and "OFF".
            If ChkAntMain.Checked = False And ChkAntWiFi.Checked = False Then
                LblDetectFreq.Text = "FREQUENCY" : LblDetectBand.Text = "OFF" : LblDetectAnt.Text = "OFF" : LblDetectAntSub.Text = "OFF"
                LblDetectAntWifi.Text = "OFF" : Label283.Text = "WIFI ANTENNA: OFF" : Label285.Text = "Freq. ANT1-3" 'Detect Antenna
            Else

                ' Each enabled detector has its matching counter reset before its auto routine
                ' starts. A disabled one only has its labels set to "OFF".
                If ChkAntMain.Checked = True Then NumeroAntennaUguale = 0 : AutoAntenna() Else : LblDetectAnt.Text = "OFF" : LblDetectAntSub.Text = "OFF"
                If ChkAntWiFi.Checked = True Then NumeroAntennaWifiUguale = 0 : AutoAntennaWiFi() Else : LblDetectAntWifi.Text = "OFF"

            End If
            ' This runs after any accepted change, whichever detectors ended up enabled.
            RichiestaComandi()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being unchecked as well as the one being checked. Only
    ''' the button that becomes checked sends its APF command.
    ''' </summary>
    Private Sub RbApf0_CheckedChanged(sender As Object, e As EventArgs) Handles RbApf0.CheckedChanged
        If RbApf0.Checked = False Then Exit Sub
        CambiaAPF("0")
    End Sub

    Private Sub RbApf1_CheckedChanged(sender As Object, e As EventArgs) Handles RbApf1.CheckedChanged
        If RbApf1.Checked = False Then Exit Sub
        CambiaAPF("1")
    End Sub

    Private Sub RbApf2_CheckedChanged(sender As Object, e As EventArgs) Handles RbApf2.CheckedChanged
        If RbApf2.Checked = False Then Exit Sub
        CambiaAPF("2")
    End Sub

    ''' <summary>
    ''' Appends the one-digit APF value to a model-specific menu command. For example, "2" sends
    ''' "EX1112;" when IDrtx starts with "FT991", and "EX0302012;" for any other model. If the link
    ''' is closed, only a message appears and the radio button stays selected.
    ''' </summary>
    Private Sub CambiaAPF(APFwdNr As String)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:APFchange)") : Exit Sub

        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write("EX111" & APFwdNr & ";")
        Else
            SerialPort1.Write("EX030201" & APFwdNr & ";")
        End If

    End Sub

    ''' <summary>
    ''' MenuVersione is set to 1 before the call, so the flag already holds 1 while
    ''' VerificaAggiornamenti runs.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        On Error Resume Next
        MenuVersione = 1
        VerificaAggiornamenti()
    End Sub

    ''' <summary>
    ''' Returns Label13 to its normal text and colours and hides Button76. Button76_Click does
    ''' exactly the same, so change both together.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        Label13.Text = "RF Power:"
        Label13.ForeColor = Color.PowderBlue
        Label13.BackColor = Color.Black
        Button76.Visible = False
    End Sub

#Region "Button157_Click-Manual Filter FT991 - FTdx101d-mp - FTDx10 - FTX1 - FT710"
    ''' <summary>
    ''' Each model writes a different menu number. A red Button157 sends the value 0, and any other
    ''' colour sends 1. The same command is then sent without a value, which asks the radio to
    ''' report the setting back.
    ''' </summary>
    Private Sub Button157_Click(sender As Object, e As EventArgs) Handles Button157.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT157)") : Exit Sub

        ' This is an exact match on the full IDrtx, not a prefix test as elsewhere. Any model not
        ' listed sends nothing. For example, FTDX10 with a red button writes "EX0201130;" and then
        ' "EX020113;".
        Select Case IDrtx
            Case "FTDX101D", "FTDX101MP" ' Ft101D-mp
                If Button157.ForeColor = Color.Red Then
                    SerialPort1.Write("EX0201110;")
                Else
                    SerialPort1.Write("EX0201111;")
                End If
                SerialPort1.Write("EX020111;")
            Case "FTDX10" ' FTDX10
                If Button157.ForeColor = Color.Red Then
                    SerialPort1.Write("EX0201130;")
                Else
                    SerialPort1.Write("EX0201131;")
                End If
                SerialPort1.Write("EX020113;")
            Case "FTX1" ' FTX1
                If Button157.ForeColor = Color.Red Then
                    SerialPort1.Write("EX0201150;")
                Else
                    SerialPort1.Write("EX0201151;")
                End If
                SerialPort1.Write("EX020115;")
            Case "FT710" ' FT710
                If Button157.ForeColor = Color.Red Then
                    SerialPort1.Write("EX0201160;")
                Else
                    SerialPort1.Write("EX0201161;")
                End If
                SerialPort1.Write("EX020116;")
            Case "FT991", "FT991A"  ' FT991
                If Button157.ForeColor = Color.Red Then
                    SerialPort1.Write("EX0560;")
                Else
                    SerialPort1.Write("EX0561;")
                End If
                SerialPort1.Write("EX056;")
        End Select

    End Sub
#End Region

    ''' <summary>
    ''' This uses the same colour rule with the BI command: red sends "BI0;", any other colour sends
    ''' "BI1;", and then "BI;" asks for the state. No model check is made.
    ''' </summary>
    Private Sub Button158_Click(sender As Object, e As EventArgs) Handles Button158.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT158)") : Exit Sub
        If Button158.ForeColor = Color.Red Then
            SerialPort1.Write("BI0;")
        Else
            SerialPort1.Write("BI1;")
        End If

        SerialPort1.Write("BI;")
    End Sub

    ''' <summary>
    ''' Matches Label13_Click, restoring the label's default look and hiding this button.
    ''' </summary>
    Private Sub Button76_Click(sender As Object, e As EventArgs) Handles Button76.Click
        Label13.Text = "RF Power:"
        Label13.ForeColor = Color.PowderBlue
        Label13.BackColor = Color.Black
        Button76.Visible = False
    End Sub

#End Region

End Class
