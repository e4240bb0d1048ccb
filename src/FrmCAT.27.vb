' Turns clicks, scrolls and list picks on the main form into text commands, which SafeWrite writes
' to the radio's serial link. It also keeps twelve user macros and their titles in Macro.ini under
' AppPath2. Most sending handlers first require SerialPort1 to be open and a gate button's Text
' not to be "OFF". They then choose the command form by comparing the shared IDrtx string. Control
' colours double as state: Button32's colour picks a command prefix, Button189's tracks whether
' FrmMacro is shown, and Button196's marks macros as edited (red), saving (green) or saved
' (black). Most handlers use On Error Resume Next, so a failing statement is skipped and the next
' one runs.
Option Explicit On
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports FTdx101CATsplitter.MIDI_Input
Imports FTdx101CATsplitter.SpeechLib
Imports FTdx101CATsplitter.EasyHid
Imports FTdx101CATsplitter.ShowScope
Imports FTdx101CATsplitter.SerialCom
Imports FTdx101CATsplitter.Hamlib
Imports FTdx101CATsplitter.LogFile

Imports Microsoft.Win32
Imports System.Security.Cryptography


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the bar position, halved, as a signed value with one decimal after a two-character SS
    ''' code, on every Scroll event; e.g. Value -7 gives "-3.5", padded to "-03.5", and is sent as
    ''' "SS04-03.5;" or "SS14-03.5;".
    ''' </summary>
    Private Sub HScrollBar48_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar48.Scroll

        ' This prefix test runs before On Error and before the port check, so any IDrtx starting
        ' with those five characters returns silently, with no warning and nothing written.
        If Mid(IDrtx, 1, 5) = "FT991" Then Exit Sub

        On Error Resume Next

        ' Or evaluates both sides; either a closed port or Button13 reading "OFF" shows the
        ' warning instead of sending.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS48)")
        Else
            Dim PercentualeRit As String = ""
            Dim ComandoRit As String = ""
            ' Value/2 gives half-unit steps, and the Double result is turned into text with a "."
            ' whatever the system's culture: a bar value of 25 gives "12.5" and -7 gives "-3.5".
            PercentualeRit = (HScrollBar48.Value / 2).ToString(System.Globalization.CultureInfo.InvariantCulture)

            ' This checks the second-to-last character for the decimal point, so whole values get
            ' ".0" added, e.g. "-3" becomes "-3.0".
            If Len(PercentualeRit) < 2 OrElse Mid(PercentualeRit, Len(PercentualeRit) - 1, 1) <> "." Then PercentualeRit = PercentualeRit & ".0"

            ' Non-negative values get an explicit "+" so every value starts with a sign; a bar at
            ' zero becomes "+0.0".
            If Mid(PercentualeRit, 1, 1) <> "-" Then PercentualeRit = "+" & PercentualeRit

            ' Length 4 means sign, one digit, point and one digit, so a zero goes after the sign:
            ' "+3.5" becomes "+03.5" and "+0.0" becomes "+00.0". "+12.5" already has length 5, and
            ' values of 100 or more (bar 200 and up) keep their three digits unpadded.
            If Len(PercentualeRit) = 4 Then PercentualeRit = Mid(PercentualeRit, 1, 1) & "0" & Mid(PercentualeRit, 2)

            ' An IDrtx that matches none of these cases leaves ComandoRit empty, so only ";" is
            ' written below.
            Select Case IDrtx

                Case "FTDX101D", "FTDX101MP"
                    ' Button32's ForeColor is read as a flag: red picks SS04 and any other colour
                    ' SS14; e.g. bar 25 with a non-red button sends "SS14+12.5;".
                    If Button32.ForeColor = Color.Red Then
                        ComandoRit = "SS04" & PercentualeRit
                    Else
                        ComandoRit = "SS14" & PercentualeRit
                    End If

                ' These identifiers always use SS04, whatever Button32's colour.
                Case "FTDX10", "FT710", "FTX1"
                    ComandoRit = "SS04" & PercentualeRit

                Case "FT991", "FT991A"
                    Exit Sub
            End Select

            Call SafeWrite(ComandoRit & ";")
            ' DoEvents lets the form process pending messages between the many Scroll events the
            ' bar raises while it is dragged.
            Application.DoEvents()

        End If


    End Sub

    Private Sub FrmCAT_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' A pick in channel 1's list retunes using that channel's receive and transmit boxes and the
    ''' first three characters of the chosen entry; the CH2 to CH5 handlers below do the same with
    ''' their own controls.
    ''' </summary>
    Private Sub CmbCodeCH1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH1.SelectedIndexChanged
        On Error Resume Next
        ' Unlike the scroll bar, a pick made while the port is closed or Button13 reads "OFF" is
        ' dropped with no message.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' "0" is prepended and "000" appended before Trim, so only the outer ends of the joined
        ' string are trimmed: "145500" gives "0145500000", but " 145500" keeps its space inside as
        ' "0 145500000".
        Dim RxFreqMem As String = Trim("0" & TxtRxCH1.Text & "000")
        Dim TxFreqMem As String = Trim("0" & TxtTxCH1.Text & "000")
        ' Mid takes at most three characters before Trim removes spaces, so "12 ABC" yields "12",
        ' and a shorter entry passes whole.
        Dim ModeMem As String = Trim(Mid(CmbCodeCH1.Text, 1, 3))

        Call CanaliRipetitori(RxFreqMem, TxFreqMem, ModeMem)
    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        On Error Resume Next
        ' Stores the step as the text "500" in the shared MouseScroll field, not as a number.
        MouseScroll = "500"
    End Sub

    Private Sub AppForumToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppForumToolStripMenuItem.Click

        On Error Resume Next
        ' Hands the address to Process.Start; any exception is swallowed by On Error Resume Next,
        ' and the click then does nothing visible.
        Process.Start("https://groups.example/g/appforum")
    End Sub

    Private Sub CmbCodeCH2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH2.SelectedIndexChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        Dim RxFreqMem As String = Trim("0" & TxtRxCH2.Text & "000")
        Dim TxFreqMem As String = Trim("0" & TxtTxCH2.Text & "000")
        Dim ModeMem As String = Trim(Mid(CmbCodeCH2.Text, 1, 3))

        Call CanaliRipetitori(RxFreqMem, TxFreqMem, ModeMem)

    End Sub

    Private Sub CmbCodeCH3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH3.SelectedIndexChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        Dim RxFreqMem As String = Trim("0" & TxtRxCH3.Text & "000")
        Dim TxFreqMem As String = Trim("0" & TxtTxCH3.Text & "000")
        Dim ModeMem As String = Trim(Mid(CmbCodeCH3.Text, 1, 3))

        Call CanaliRipetitori(RxFreqMem, TxFreqMem, ModeMem)
    End Sub

    Private Sub CmbCodeCH4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH4.SelectedIndexChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        Dim RxFreqMem As String = Trim("0" & TxtRxCH4.Text & "000")
        Dim TxFreqMem As String = Trim("0" & TxtTxCH4.Text & "000")
        Dim ModeMem As String = Trim(Mid(CmbCodeCH4.Text, 1, 3))

        Call CanaliRipetitori(RxFreqMem, TxFreqMem, ModeMem)
    End Sub

    Private Sub CmbCodeCH5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH5.SelectedIndexChanged
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        Dim RxFreqMem As String = Trim("0" & TxtRxCH5.Text & "000")
        Dim TxFreqMem As String = Trim("0" & TxtTxCH5.Text & "000")
        Dim ModeMem As String = Trim(Mid(CmbCodeCH5.Text, 1, 3))

        Call CanaliRipetitori(RxFreqMem, TxFreqMem, ModeMem)
    End Sub

    ''' <summary>
    ''' Sets a fixed output power and then sends the bare "PC;"; buttons 190 to 195 differ only in
    ''' the digits they send and the reference in the warning.
    ''' </summary>
    Private Sub Button190_Click(sender As Object, e As EventArgs) Handles Button190.Click
        On Error Resume Next
        ' These power buttons and Macro test Button177's Text, not Button13's as the scroll bar
        ' and channel handlers do.
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT190)")
            Exit Sub
        End If
        ' There are three forms: the first identifier gets three digits, the second gets a "2"
        ' inserted after "PC", and anything else gets three digits; here the first and last
        ' branches send the same text.
        If IDrtx = "FTDX101MP" Then
            SafeWrite("PC005;")

        Else
            If IDrtx = "FTX1" Then
                SafeWrite("PC2005;")
            Else
                SafeWrite("PC005;")
            End If
        End If
        ' In every branch the bare command follows the set, so each click writes both strings in
        ' this order.
        SafeWrite("PC;")


    End Sub

    Private Sub Button191_Click(sender As Object, e As EventArgs) Handles Button191.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT191)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SafeWrite("PC010;")

        Else
            If IDrtx = "FTX1" Then
                SafeWrite("PC2010;")
            Else
                SafeWrite("PC010;")
            End If
        End If
        SafeWrite("PC;")

    End Sub

    Private Sub Button192_Click(sender As Object, e As EventArgs) Handles Button192.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT192)")
            Exit Sub
        End If
        ' From this button on, the first branch differs from the last. Across buttons 190 to 195
        ' it sends 005, 010, 050, 100, 150, 200, while the other branches send 005, 010, 020, 050,
        ' 075, 100. So this button asks for 50 on one model and 20 on the rest.
        If IDrtx = "FTDX101MP" Then
            SafeWrite("PC050;")

        Else
            If IDrtx = "FTX1" Then
                SafeWrite("PC2020;")
            Else
                SafeWrite("PC020;")
            End If
        End If
        SafeWrite("PC;")

    End Sub

    Private Sub Button193_Click(sender As Object, e As EventArgs) Handles Button193.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT193)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SafeWrite("PC100;")

        Else
            If IDrtx = "FTX1" Then
                SafeWrite("PC2050;")
            Else
                SafeWrite("PC050;")
            End If
        End If
        SafeWrite("PC;")

    End Sub

    Private Sub Button194_Click(sender As Object, e As EventArgs) Handles Button194.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT194)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SafeWrite("PC150;")

        Else
            If IDrtx = "FTX1" Then
                SafeWrite("PC2075;")
            Else
                SafeWrite("PC075;")
            End If
        End If
        SafeWrite("PC;")

    End Sub

    Private Sub Button195_Click(sender As Object, e As EventArgs) Handles Button195.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT195)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SafeWrite("PC200;")

        Else
            If IDrtx = "FTX1" Then
                SafeWrite("PC2100;")
            Else
                SafeWrite("PC100;")
            End If
        End If
        SafeWrite("PC;")

    End Sub

    Private Sub Button189_Click(sender As Object, e As EventArgs) Handles Button189.Click
        On Error Resume Next
        ' Button189's ForeColor holds FrmMacro's shown state: black shows the form and turns the
        ' button green, and any other colour closes it and turns the button black.
        If Button189.ForeColor = Color.Black Then
            FrmMacro.Show()
            Button189.ForeColor = Color.Green
        Else
            FrmMacro.Close()
            Button189.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Button177 to Button188 each call their matching MacroTasto routine; these are Public, so
    ''' code outside the click handlers can run a macro the same way.
    ''' </summary>
    Private Sub Button177_Click(sender As Object, e As EventArgs) Handles Button177.Click
        Call MacroTasto1()
    End Sub
    Public Sub MacroTasto1()
        ' Macro 1 comes from TextBox2, upper-cased and trimmed; the numbering is offset by one
        ' throughout, so MacroTasto12 reads TextBox13.
        Dim MacroTxt As String = Trim(UCase(TextBox2.Text))
        Call Macro(MacroTxt)
    End Sub



    ''' <summary>
    ''' MacroTxt has no declared type, so it is Object and is passed to SafeWrite as given.
    ''' </summary>
    Public Sub Macro(ByVal MacroTxt)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Macro)")
            Exit Sub
        End If

        ' The text goes out exactly as held, with no ";" added, so a macro must carry its own
        ' terminators and can chain several commands in one string, e.g. "PC050;PC;".
        SafeWrite(MacroTxt)
        ' RichiestaComandi is reached only when the gate above passed, and always after the macro
        ' text is written.
        Call RichiestaComandi()
    End Sub

    Private Sub Button178_Click(sender As Object, e As EventArgs) Handles Button178.Click
        Call MacroTasto2()
    End Sub

    Public Sub MacroTasto2()
        Dim MacroTxT As String = Trim(UCase(TextBox3.Text))
        Call Macro(MacroTxT)
    End Sub



    Private Sub Button179_Click(sender As Object, e As EventArgs) Handles Button179.Click
        Call MacroTasto3()
    End Sub

    Public Sub MacroTasto3()
        Dim MacroTxT As String = Trim(UCase(TextBox4.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button180_Click(sender As Object, e As EventArgs) Handles Button180.Click
        Call MacroTasto4()
    End Sub

    Public Sub MacroTasto4()
        Dim MacroTxT As String = Trim(UCase(TextBox5.Text))
        Call Macro(MacroTxT)
    End Sub



    Private Sub Button181_Click(sender As Object, e As EventArgs) Handles Button181.Click
        Call MacroTasto5()
    End Sub

    Public Sub MacroTasto5()
        Dim MacroTxT As String = Trim(UCase(TextBox6.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button182_Click(sender As Object, e As EventArgs) Handles Button182.Click
        Call MacroTasto6()
    End Sub

    Public Sub MacroTasto6()
        Dim MacroTxT As String = Trim(UCase(TextBox7.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button183_Click(sender As Object, e As EventArgs) Handles Button183.Click
        Call MacroTasto7()
    End Sub

    Public Sub MacroTasto7()
        Dim MacroTxT As String = Trim(UCase(TextBox8.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button184_Click(sender As Object, e As EventArgs) Handles Button184.Click
        Call MacroTasto8()
    End Sub

    Public Sub MacroTasto8()
        Dim MacroTxT As String = Trim(UCase(TextBox9.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button185_Click(sender As Object, e As EventArgs) Handles Button185.Click
        Call MacroTasto9()
    End Sub
    Public Sub MacroTasto9()
        Dim MacroTxT As String = Trim(UCase(TextBox10.Text))
        Call Macro(MacroTxT)
    End Sub


    Private Sub Button186_Click(sender As Object, e As EventArgs) Handles Button186.Click
        Call MacroTasto10()
    End Sub

    Public Sub MacroTasto10()
        Dim MacroTxT As String = Trim(UCase(TextBox11.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button187_Click(sender As Object, e As EventArgs) Handles Button187.Click
        Call MacroTasto11()
    End Sub

    Public Sub MacroTasto11()
        Dim MacroTxT As String = Trim(UCase(TextBox12.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button188_Click(sender As Object, e As EventArgs) Handles Button188.Click
        Call MacroTasto12()
    End Sub

    Public Sub MacroTasto12()
        Dim MacroTxT As String = Trim(UCase(TextBox13.Text))
        Call Macro(MacroTxT)
    End Sub

    Private Sub Button196_Click(sender As Object, e As EventArgs) Handles Button196.Click
        On Error Resume Next

        ' Green while the twelve entries are written and black when done; because CambioMacro
        ' turns it red on any edit, the colour shows whether the boxes have changed since the last
        ' save.
        Button196.ForeColor = Color.Green

        ' Keys MACRO1 to MACRO12 pair with TextBox2 to TextBox13, the same offset the MacroTasto
        ' routines use. Text is stored trimmed but in its typed case; upper-casing happens only
        ' when a macro is sent.
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO1", Trim(TextBox2.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO2", Trim(TextBox3.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO3", Trim(TextBox4.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO4", Trim(TextBox5.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO5", Trim(TextBox6.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO6", Trim(TextBox7.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO7", Trim(TextBox8.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO8", Trim(TextBox9.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO9", Trim(TextBox10.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO10", Trim(TextBox11.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO11", Trim(TextBox12.Text), False)
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "MACRO12", Trim(TextBox13.Text), False)
        Button196.ForeColor = Color.Black

    End Sub
    ''' <summary>
    ''' Marks Button196 red as a sign of unsaved edits; each macro box's TextChanged handler calls
    ''' it.
    ''' </summary>
    Public Sub CambioMacro()
        On Error Resume Next
        Button196.ForeColor = Color.Red
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' TextChanged fires on every keystroke and also when code sets the text, so either kind of
        ' change closes FrmMacro and flags the macros as unsaved.
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles TextBox11.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles TextBox12.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        On Error Resume Next
        FrmMacro.Close()
        Call CambioMacro()
    End Sub

    'TITOLI MACRO

    Private Sub Label252_Click(sender As Object, e As EventArgs) Handles Label252.Click
        On Error Resume Next
        FrmMacro.Close()
        ' An empty stored title falls back to the placeholder, so the prompt always shows text to
        ' edit.
        Dim TitoloMacro1 As String = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE1", "", False)
        If Trim(TitoloMacro1) = "" Then TitoloMacro1 = "CLICK FOR MACRO TITLE"
        Dim ChioseTitle As String = InputBox("Please enter MACRO1 title:", "TITLE MACRO1", TitoloMacro1)
        ' InputBox returns an empty string both for a blank entry and for Cancel, so cancelling
        ' overwrites the stored title with the placeholder rather than keeping the old one.
        If Trim(ChioseTitle) = "" Then ChioseTitle = "CLICK FOR MACRO TITLE"
        ' The title is trimmed for both the INI write and the label, so stored and shown text
        ' match; Label253 to Label257 do the same for TITLE2 to TITLE6.
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE1", Trim(ChioseTitle), False)
        Label252.Text = Trim(ChioseTitle)
    End Sub

    Private Sub Label253_Click(sender As Object, e As EventArgs) Handles Label253.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim TitoloMacro2 As String = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE2", "", False)
        If Trim(TitoloMacro2) = "" Then TitoloMacro2 = "CLICK FOR MACRO TITLE"
        Dim ChioseTitle As String = InputBox("Please enter MACRO2 title:", "TITLE MACRO2", TitoloMacro2)
        If Trim(ChioseTitle) = "" Then ChioseTitle = "CLICK FOR MACRO TITLE"
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE2", Trim(ChioseTitle), False)
        Label253.Text = Trim(ChioseTitle)
    End Sub

    Private Sub Label254_Click(sender As Object, e As EventArgs) Handles Label254.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim TitoloMacro3 As String = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE3", "", False)
        If Trim(TitoloMacro3) = "" Then TitoloMacro3 = "CLICK FOR MACRO TITLE"
        Dim ChioseTitle As String = InputBox("Please enter MACRO3 title:", "TITLE MACRO3", TitoloMacro3)
        If Trim(ChioseTitle) = "" Then ChioseTitle = "CLICK FOR MACRO TITLE"
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE3", Trim(ChioseTitle), False)
        Label254.Text = Trim(ChioseTitle)
    End Sub

    Private Sub Label255_Click(sender As Object, e As EventArgs) Handles Label255.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim TitoloMacro4 As String = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE4", "", False)
        If Trim(TitoloMacro4) = "" Then TitoloMacro4 = "CLICK FOR MACRO TITLE"
        Dim ChioseTitle As String = InputBox("Please enter MACRO4 title:", "TITLE MACRO4", TitoloMacro4)
        If Trim(ChioseTitle) = "" Then ChioseTitle = "CLICK FOR MACRO TITLE"
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE4", Trim(ChioseTitle), False)
        Label255.Text = Trim(ChioseTitle)
    End Sub

    Private Sub Label256_Click(sender As Object, e As EventArgs) Handles Label256.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim TitoloMacro5 As String = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE5", "", False)
        If Trim(TitoloMacro5) = "" Then TitoloMacro5 = "CLICK FOR MACRO TITLE"
        Dim ChioseTitle As String = InputBox("Please enter MACRO5 title:", "TITLE MACRO5", TitoloMacro5)
        If Trim(ChioseTitle) = "" Then ChioseTitle = "CLICK FOR MACRO TITLE"
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE5", Trim(ChioseTitle), False)
        Label256.Text = Trim(ChioseTitle)
    End Sub

    Private Sub Label257_Click(sender As Object, e As EventArgs) Handles Label257.Click
        On Error Resume Next
        FrmMacro.Close()
        Dim TitoloMacro6 As String = IniRead(AppPath2 & "\Macro.ini", "MACRO", "TITLE6", "", False)
        If Trim(TitoloMacro6) = "" Then TitoloMacro6 = "CLICK FOR MACRO TITLE"
        Dim ChioseTitle As String = InputBox("Please enter MACRO6 title:", "TITLE MACRO6", TitoloMacro6)
        If Trim(ChioseTitle) = "" Then ChioseTitle = "CLICK FOR MACRO TITLE"
        IniWrite(AppPath2 & "\Macro.ini", "MACRO", "TITLE6", Trim(ChioseTitle), False)
        Label257.Text = Trim(ChioseTitle)
    End Sub




End Class
