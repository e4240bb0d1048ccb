' Handles FrmCAT's CAT panel events: repeater channel selections, fixed power-setting buttons,
' twelve user macro slots and their titles, plus a scroll option and a forum menu item. Commands
' go out as plain text through SerialPort1. Every handler that writes first checks that the port
' is open and that a button's Text is not "OFF" (Button13 for repeater channels, Button177 for
' power and macros). Macro text lives in TextBox2 to TextBox13 and is saved with IniWrite to
' Macro.ini under AppPath2; editing any of those boxes closes FrmMacro and turns Button196 red
' until the next save. Titles for the first ten macros are kept in the same file and shown on
' Label252 to Label261. Almost every handler runs under On Error Resume Next, so a failing
' statement is skipped and the handler carries on with the next one.
Imports Microsoft.Win32
Imports System.Xml.Serialization
Imports System.Management
Imports System.Math
Imports System.IO.Ports
Imports Microsoft.VisualBasic.Logging
Imports System.Data.SqlTypes
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Net.Mail
Imports System.Web
Imports NAudio.CoreAudioApi
Imports NAudio.CoreAudioApi.Interfaces
Imports System.Drawing.Imaging
Imports System.Media

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        ' CheckedChanged fires when the button is cleared as well as when it is selected, so
        ' MouseScroll is set to "500" on both changes; the value is stored as a string, not a
        ' number.
        On Error Resume Next
        MouseScroll = "500"
    End Sub

    Private Sub AppForumToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppForumToolStripMenuItem.Click
        On Error Resume Next
        ' Opens the forum address with the shell's default handler; On Error Resume Next means a
        ' failed launch is ignored without any message.
        Process.Start("https://forum.example/g/AppForum")
    End Sub

    ''' <summary>
    ''' Passes the channel 2 receive, transmit and tone values to CanaliRipetitori when a new code
    ''' is picked, but only while SerialPort1 is open and Button13 is not showing "OFF"; otherwise
    ''' the selection changes on screen only.
    ''' </summary>
    Private Sub CmbCodeCH2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH2.SelectedIndexChanged

        On Error Resume Next
        If SerialPort1.IsOpen = False Then Exit Sub
        If Button13.Text = "OFF" Then Exit Sub
        ' The box text is wrapped with a leading "0" and three trailing zeros, so "145.500"
        ' becomes "0145.500000"; because the string already starts and ends with digits, Trim
        ' cannot remove spaces typed in the box, and " 145.500" gives "0 145.500000".
        Dim RX1 As String = Trim("0" + TxtRxCH2.Text + "000")
        Dim TX1 As String = Trim("0" + TxtTxCH2.Text + "000")
        ' Only the first three characters of the combo text are kept, so "088 X" gives "088",
        ' while a shorter entry such as "67" passes through as "67".
        Dim Code1 As String = Trim(Mid(CmbCodeCH2.Text, 1, 3))
        Call CanaliRipetitori(RX1, TX1, Code1)

    End Sub

    ''' <summary>
    ''' Same steps as channel 2, using TxtRxCH3, TxtTxCH3 and CmbCodeCH3; channels 4 and 5 below
    ''' follow the same pattern with their own boxes.
    ''' </summary>
    Private Sub CmbCodeCH3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH3.SelectedIndexChanged

        On Error Resume Next
        If SerialPort1.IsOpen = False Then Exit Sub
        If Button13.Text = "OFF" Then Exit Sub
        Dim RX1 As String = Trim("0" + TxtRxCH3.Text + "000")
        Dim TX1 As String = Trim("0" + TxtTxCH3.Text + "000")
        Dim Code1 As String = Trim(Mid(CmbCodeCH3.Text, 1, 3))
        Call CanaliRipetitori(RX1, TX1, Code1)

    End Sub

    Private Sub CmbCodeCH4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH4.SelectedIndexChanged

        On Error Resume Next
        If SerialPort1.IsOpen = False Then Exit Sub
        If Button13.Text = "OFF" Then Exit Sub
        Dim RX1 As String = Trim("0" + TxtRxCH4.Text + "000")
        Dim TX1 As String = Trim("0" + TxtTxCH4.Text + "000")
        Dim Code1 As String = Trim(Mid(CmbCodeCH4.Text, 1, 3))
        Call CanaliRipetitori(RX1, TX1, Code1)

    End Sub

    Private Sub CmbCodeCH5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCodeCH5.SelectedIndexChanged

        On Error Resume Next
        If SerialPort1.IsOpen = False Then Exit Sub
        If Button13.Text = "OFF" Then Exit Sub
        Dim RX1 As String = Trim("0" + TxtRxCH5.Text + "000")
        Dim TX1 As String = Trim("0" + TxtTxCH5.Text + "000")
        Dim Code1 As String = Trim(Mid(CmbCodeCH5.Text, 1, 3))
        Call CanaliRipetitori(RX1, TX1, Code1)

    End Sub

    ''' <summary>
    ''' First of six preset buttons (Button190 to Button195). Each writes one fixed setting command
    ''' chosen by IDrtx and then a bare "PC;". One ID gets a four-digit parameter starting with 2,
    ''' another gets its own three-digit table, and any other ID, including an empty one, falls to
    ''' the final Else.
    ''' </summary>
    Private Sub Button190_Click(sender As Object, e As EventArgs) Handles Button190.Click

        On Error Resume Next
        ' Or evaluates both sides, so either a closed port or Button177 showing "OFF" ends the
        ' handler with a message before anything is written.
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT190)")
            Exit Sub
        End If
        ' For this button the first and last branches send the same string, so only the four-digit
        ' ID changes what is written.
        If IDrtx = "FTDX101MP" Then
            SerialPort1.Write("PC005;")
        Else
            If IDrtx = "FTX1" Then
                SerialPort1.Write("PC2005;")
            Else
                SerialPort1.Write("PC005;")
            End If
        End If
        ' Written after the setting command in every branch; if the first Write raises an error,
        ' On Error Resume Next still lets this one run.
        SerialPort1.Write("PC;")

    End Sub

    ''' <summary>
    ''' Same shape as Button190_Click; the branches differ only in the number sent.
    ''' </summary>
    Private Sub Button191_Click(sender As Object, e As EventArgs) Handles Button191.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT191)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SerialPort1.Write("PC010;")
        Else
            If IDrtx = "FTX1" Then
                SerialPort1.Write("PC2010;")
            Else
                SerialPort1.Write("PC010;")
            End If
        End If
        SerialPort1.Write("PC;")

    End Sub

    Private Sub Button192_Click(sender As Object, e As EventArgs) Handles Button192.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT192)")
            Exit Sub
        End If
        ' From this button on the first two branches diverge: the first ID gets "PC050;", the
        ' default branch "PC020;" and the four-digit branch "PC2020;".
        If IDrtx = "FTDX101MP" Then
            SerialPort1.Write("PC050;")
        Else
            If IDrtx = "FTX1" Then
                SerialPort1.Write("PC2020;")
            Else
                SerialPort1.Write("PC020;")
            End If
        End If
        SerialPort1.Write("PC;")

    End Sub

    ''' <summary>
    ''' The divergence continues through Button195: the first ID sends 100, 150 and 200, while the
    ''' default branch sends 050, 075 and 100 for the same buttons.
    ''' </summary>
    Private Sub Button193_Click(sender As Object, e As EventArgs) Handles Button193.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT193)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SerialPort1.Write("PC100;")
        Else
            If IDrtx = "FTX1" Then
                SerialPort1.Write("PC2050;")
            Else
                SerialPort1.Write("PC050;")
            End If
        End If
        SerialPort1.Write("PC;")

    End Sub

    Private Sub Button194_Click(sender As Object, e As EventArgs) Handles Button194.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT194)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SerialPort1.Write("PC150;")
        Else
            If IDrtx = "FTX1" Then
                SerialPort1.Write("PC2075;")
            Else
                SerialPort1.Write("PC075;")
            End If
        End If
        SerialPort1.Write("PC;")

    End Sub

    Private Sub Button195_Click(sender As Object, e As EventArgs) Handles Button195.Click

        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT195)")
            Exit Sub
        End If
        If IDrtx = "FTDX101MP" Then
            SerialPort1.Write("PC200;")
        Else
            If IDrtx = "FTX1" Then
                SerialPort1.Write("PC2100;")
            Else
                SerialPort1.Write("PC100;")
            End If
        End If
        SerialPort1.Write("PC;")

    End Sub

    ''' <summary>
    ''' Uses Button189's ForeColor as the open or closed flag for FrmMacro: black shows the form and
    ''' turns green, any other color closes it and turns black. Closing FrmMacro from the
    ''' TextChanged or title handlers leaves the color alone, so the click after such a close takes
    ''' the Else branch and the form opens only on the following click.
    ''' </summary>
    Private Sub Button189_Click(sender As Object, e As EventArgs) Handles Button189.Click

        On Error Resume Next
        If Button189.ForeColor = Color.Black Then
            FrmMacro.Show()
            Button189.ForeColor = Color.Green
        Else
            FrmMacro.Close()
            Button189.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Button177 is both the first macro button and, through its Text, the "OFF" flag that Macro
    ''' and the power buttons check.
    ''' </summary>
    Private Sub Button177_Click(sender As Object, e As EventArgs) Handles Button177.Click
        Call MacroTasto1()
    End Sub
    ''' <summary>
    ''' Trims and uppercases the TextBox2 contents before sending, so " pc050;" goes out as
    ''' "PC050;"; the text in the box itself is not changed.
    ''' </summary>
    Sub MacroTasto1()
        Dim MacroTxt As String = Trim(UCase(TextBox2.Text))
        Call Macro(MacroTxt)
    End Sub
    ''' <summary>
    ''' Shared by all twelve MacroTasto routines. The Object parameter is converted with CStr and
    ''' the whole string goes out in a single Write with no separator added, so several commands
    ''' typed in one box are sent together exactly as written.
    ''' </summary>
    Sub Macro(MacroTxt As Object)

        On Error Resume Next
        ' Button177.Text is tested here for every macro, not just the first, so all twelve are
        ' blocked while it shows "OFF".
        If SerialPort1.IsOpen = False Or Button177.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:Macro)")
            Exit Sub
        End If
        ' Nothing here rejects a blank macro box, so an empty string is passed on to Write as
        ' well.
        Dim TX1 As String = CStr(MacroTxt)
        ' If this write fails, the error is reported and RichiestaComandi is not run.
        Err.Clear()
        SerialPort1.Write(TX1)
        If Err.Number <> 0 Then
            MsgBox("MACRO NOT SENT (Ref:Macro)")
            Exit Sub
        End If
        Call RichiestaComandi()

    End Sub

    Private Sub Button178_Click(sender As Object, e As EventArgs) Handles Button178.Click
        Call MacroTasto2()
    End Sub
    ''' <summary>
    ''' Button178 to Button188 map in order to TextBox3 to TextBox13 through MacroTasto2 to
    ''' MacroTasto12, each with the same trim and uppercase step.
    ''' </summary>
    Sub MacroTasto2()
        Dim MacroTxt As String = Trim(UCase(TextBox3.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button179_Click(sender As Object, e As EventArgs) Handles Button179.Click
        Call MacroTasto3()
    End Sub
    Sub MacroTasto3()
        Dim MacroTxt As String = Trim(UCase(TextBox4.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button180_Click(sender As Object, e As EventArgs) Handles Button180.Click
        Call MacroTasto4()
    End Sub
    Sub MacroTasto4()
        Dim MacroTxt As String = Trim(UCase(TextBox5.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button181_Click(sender As Object, e As EventArgs) Handles Button181.Click
        Call MacroTasto5()
    End Sub
    Sub MacroTasto5()
        Dim MacroTxt As String = Trim(UCase(TextBox6.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button182_Click(sender As Object, e As EventArgs) Handles Button182.Click
        Call MacroTasto6()
    End Sub
    Sub MacroTasto6()
        Dim MacroTxt As String = Trim(UCase(TextBox7.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button183_Click(sender As Object, e As EventArgs) Handles Button183.Click
        Call MacroTasto7()
    End Sub
    Sub MacroTasto7()
        Dim MacroTxt As String = Trim(UCase(TextBox8.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button184_Click(sender As Object, e As EventArgs) Handles Button184.Click
        Call MacroTasto8()
    End Sub
    Sub MacroTasto8()
        Dim MacroTxt As String = Trim(UCase(TextBox9.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button185_Click(sender As Object, e As EventArgs) Handles Button185.Click
        Call MacroTasto9()
    End Sub
    Sub MacroTasto9()
        Dim MacroTxt As String = Trim(UCase(TextBox10.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button186_Click(sender As Object, e As EventArgs) Handles Button186.Click
        Call MacroTasto10()
    End Sub
    Sub MacroTasto10()
        Dim MacroTxt As String = Trim(UCase(TextBox11.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button187_Click(sender As Object, e As EventArgs) Handles Button187.Click
        Call MacroTasto11()
    End Sub
    Sub MacroTasto11()
        Dim MacroTxt As String = Trim(UCase(TextBox12.Text))
        Call Macro(MacroTxt)
    End Sub

    Private Sub Button188_Click(sender As Object, e As EventArgs) Handles Button188.Click
        Call MacroTasto12()
    End Sub
    Sub MacroTasto12()
        Dim MacroTxt As String = Trim(UCase(TextBox13.Text))
        Call Macro(MacroTxt)
    End Sub

    ''' <summary>
    ''' Saves all twelve macro boxes to Macro.ini as MACRO1 to MACRO12. Values are trimmed but not
    ''' uppercased; uppercasing happens only when a macro is sent. The button turns green during the
    ''' writes and black at the end, clearing the red set by CambioMacro; an IniWrite error is
    ''' skipped, so the color still ends black.
    ''' </summary>
    Private Sub Button196_Click(sender As Object, e As EventArgs) Handles Button196.Click

        On Error Resume Next
        Button196.ForeColor = Color.Green
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO1", Trim(TextBox2.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO2", Trim(TextBox3.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO3", Trim(TextBox4.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO4", Trim(TextBox5.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO5", Trim(TextBox6.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO6", Trim(TextBox7.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO7", Trim(TextBox8.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO8", Trim(TextBox9.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO9", Trim(TextBox10.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO10", Trim(TextBox11.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO11", Trim(TextBox12.Text), False)
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "MACRO12", Trim(TextBox13.Text), False)
        Button196.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Marks unsaved macro edits by turning the save button red; among these handlers only
    ''' Button196_Click sets it back to black.
    ''' </summary>
    Sub CambioMacro()

        On Error Resume Next
        Button196.ForeColor = Color.Red

    End Sub
    ''' <summary>
    ''' TextChanged fires for any change to Text, including assignments made in code, so every such
    ''' change closes FrmMacro and marks the macros unsaved. TextBox3 to TextBox13 below do the
    ''' same.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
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

    ''' <summary>
    ''' Reads TITLE1 from Macro.ini, falls back to the placeholder when it is blank, and offers it
    ''' in an InputBox for editing. InputBox returns an empty string on Cancel, so cancelling or
    ''' clearing the box stores the placeholder instead of keeping the old title.
    ''' </summary>
    Private Sub Label252_Click(sender As Object, e As EventArgs) Handles Label252.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE1", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO1 title:", "TITLE MACRO1", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        ' The same trimmed value is written to the file and shown on Label252, so the label and
        ' the stored title match.
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE1", Trim(Trim(Prompt1)), False)
        Label252.Text = Trim(Prompt1)

    End Sub

    ''' <summary>
    ''' Same steps as Label252_Click, for TITLE2 and Label253.
    ''' </summary>
    Private Sub Label253_Click(sender As Object, e As EventArgs) Handles Label253.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE2", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO2 title:", "TITLE MACRO2", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE2", Trim(Trim(Prompt1)), False)
        Label253.Text = Trim(Prompt1)

    End Sub

    ''' <summary>
    ''' Same steps for TITLE3 and Label254, except that this handler does not close FrmMacro before
    ''' prompting.
    ''' </summary>
    Private Sub Label254_Click(sender As Object, e As EventArgs) Handles Label254.Click

        On Error Resume Next
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE3", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO3 title:", "TITLE MACRO3", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE3", Trim(Trim(Prompt1)), False)
        Label254.Text = Trim(Prompt1)

    End Sub

    Private Sub Label255_Click(sender As Object, e As EventArgs) Handles Label255.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE4", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO4 title:", "TITLE MACRO4", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE4", Trim(Trim(Prompt1)), False)
        Label255.Text = Trim(Prompt1)

    End Sub

    Private Sub Label256_Click(sender As Object, e As EventArgs) Handles Label256.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE5", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO5 title:", "TITLE MACRO5", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE5", Trim(Trim(Prompt1)), False)
        Label256.Text = Trim(Prompt1)

    End Sub

    Private Sub Label257_Click(sender As Object, e As EventArgs) Handles Label257.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE6", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO6 title:", "TITLE MACRO6", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE6", Trim(Trim(Prompt1)), False)
        Label257.Text = Trim(Prompt1)

    End Sub

    Private Sub Label258_Click(sender As Object, e As EventArgs) Handles Label258.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE7", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO7 title:", "TITLE MACRO7", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE7", Trim(Trim(Prompt1)), False)
        Label258.Text = Trim(Prompt1)

    End Sub

    Private Sub Label259_Click(sender As Object, e As EventArgs) Handles Label259.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE8", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO8 title:", "TITLE MACRO8", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE8", Trim(Trim(Prompt1)), False)
        Label259.Text = Trim(Prompt1)

    End Sub

    Private Sub Label260_Click(sender As Object, e As EventArgs) Handles Label260.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE9", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO9 title:", "TITLE MACRO9", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE9", Trim(Trim(Prompt1)), False)
        Label260.Text = Trim(Prompt1)

    End Sub

    ''' <summary>
    ''' TITLE10 is the last title key handled here, while saved macro texts go up to MACRO12.
    ''' </summary>
    Private Sub Label261_Click(sender As Object, e As EventArgs) Handles Label261.Click

        On Error Resume Next
        FrmMacro.Close()
        Dim MacroTitle As String = IniRead(AppPath2 + "\Macro.ini", "MACRO", "TITLE10", "", False)
        If Trim(MacroTitle) = "" Then
            MacroTitle = "CLICK FOR MACRO TITLE"
        End If
        Dim Prompt1 As String = InputBox("Please enter MACRO10 title:", "TITLE MACRO10", MacroTitle)
        If Trim(Prompt1) = "" Then
            Prompt1 = "CLICK FOR MACRO TITLE"
        End If
        IniWrite(AppPath2 + "\Macro.ini", "MACRO", "TITLE10", Trim(Trim(Prompt1)), False)
        Label261.Text = Trim(Prompt1)

    End Sub

End Class
