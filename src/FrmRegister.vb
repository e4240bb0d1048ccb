' A registration form that stores a serial and call sign in an INI file under the user's Documents
' folder and then restarts the application. It also puts the personal code shown in TxtCode on the
' clipboard and opens a purchase web page or the default mail handler. IniRead and IniWrite wrap
' the kernel32 profile functions. Only IniWrite is used here: BtRegister_Click writes keys 2 and 3
' of section "Ser" in ccct.ap. Three controls share CodiceInMemoria, which copies the code wrapped
' in square brackets.
Imports System.IO

Public Class FrmRegister

    Public AppPath As String = Application.StartupPath
    ''' <summary>
    ''' The folder that holds ccct.ap. Windows path APIs accept the forward slash used as the
    ''' separator here.
    ''' </summary>
    Public AppPath2 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "/ftdx101cfg"

    '****** New INI managent
    Private Declare Auto Function GetPrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String,
                                                    ByVal lpKeyName As String,
                                                    ByVal lpDefault As String,
                                                    ByVal lpReturnedString As String,
                                                    ByVal nSize As Integer,
                                                    ByVal lpFileName As String) _
                                                    As Integer

    Public Declare Auto Function WritePrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String,
                                                     ByVal lpKeyName As String,
                                                     ByVal lpString As String,
                                                     ByVal lpFileName As String) _
                                                     As Integer

    ''' <summary>
    ''' Reads into a 255-space buffer, and the API returns how many characters it copied, so
    ''' Substring(0, iLen) drops the padding; for a stored "ABC", iLen is 3 and "ABC" is returned. A
    ''' missing key yields lpDefault and its length. Longer values are cut to fit the buffer.
    ''' </summary>
    Friend Function IniRead(ByVal Filename As String,
                            ByVal Section As String,
                            ByVal Key As String,
                            Optional ByVal lpDefault As String = "",
                            Optional ByVal bRaiseError As Boolean = False) As String
        Dim sTemp As String
        Dim iLen As Integer

        sTemp = New String(" ", 255)
        iLen = GetPrivateProfileString(Section, Key, lpDefault, sTemp, sTemp.Length, Filename)

        ' A zero length only throws when bRaiseError is set, and the message depends on whether
        ' the file exists; otherwise an empty string is returned.
        If iLen = 0 AndAlso bRaiseError Then
            Dim sMsg As String
            If Not File.Exists(Filename) Then
                sMsg = "Impossibile aprire il file INI" & Filename
            Else
                sMsg = "La sezione o la chiave sono errate oppure l’accesso al file non è consentito"
            End If

            Throw New Exception(sMsg)
        End If

        Return sTemp.Substring(0, iLen)
    End Function

    ''' <summary>
    ''' Returns True when WritePrivateProfileString reports success (nonzero), and throws on failure
    ''' only when bRaiseError is set.
    ''' </summary>
    Friend Function IniWrite(ByVal Filename As String,
                             ByVal Section As String,
                             ByVal Key As String, ByVal Value As String, Optional ByVal bRaiseError As Boolean = False) As Boolean
        Dim iRes As Integer

        iRes = WritePrivateProfileString(Section, Key, Value, Filename)

        If iRes = 0 And bRaiseError Then
            Dim sMsg As String
            If Not File.Exists(Filename) Then sMsg = "Impossibile aprire il file INI" & Filename Else sMsg = "Accesso al file non consentito"
            Throw New Exception(sMsg)
        End If

        Return IIf(iRes = 0, False, True)

    End Function


    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the registration form above the main window while it is open.
        TopMost = True
        Dim ToolTip1 As New ToolTip()
        ToolTip1.SetToolTip(BtEmailCode, "Use E-mail only if CODE is requested from support! Register available ONLY via PAYPAL or CCB! Thanks")
        ToolTip1.SetToolTip(TxtCode, "Click over the number above to store the code in memory. Then with CTRL-V you can paste it anywhere!")
        ToolTip1.SetToolTip(Button3, "Click here to store the code in memory. Then with CTRL-V you can paste it anywhere!")
    End Sub

    ''' <summary>
    ''' Copies the bracketed code, shows pasting instructions, then opens the purchase page in the
    ''' default browser.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Computer.Clipboard.SetText("[" & TxtCode.Text & "]")
        MsgBox("OK, your PERSONAL CODE code is now in memory!" + vbCrLf +
               vbCrLf +
               "Now PASTE (CTRL+V) this code in next PayPal purchase form to receive your SERIAL KEY!" + vbCrLf +
               vbCrLf +
               "Info support: support@catsoftware.example",
               vbInformation)
        System.Diagnostics.Process.Start("http://www.catsoftware.example/serial.htm")
    End Sub

    Private Sub BtRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRegister.Click
        ' Any runtime error in this handler is skipped and execution continues with the next
        ' statement.
        On Error Resume Next
        ' If either field is blank, the form closes without writing anything and the program stays
        ' in trial mode.
        If Trim(TxtSerial.Text) = "" Or Trim(TxtCall.Text) = "" Then
            MsgBox("PLEASE COMPLETE REGISTER FORM!" + vbCrLf + vbCrLf + "TRIAL DEMO", vbInformation)
            Close()
            Exit Sub
        End If
        ' The integer keys 2 and 3 are implicitly converted to the strings "2" and "3" for the API
        ' call.
        IniWrite(AppPath2 & "/ccct.ap", "Ser", 2, Trim(TxtSerial.Text), False)
        IniWrite(AppPath2 & "/ccct.ap", "Ser", 3, Trim(TxtCall.Text), False)
        MsgBox("Thanks for support!" + vbCrLf + vbCrLf + "==> NOW I RESTART SOFTWARE!")
        TopMost = False
        FrmCAT.TopMost = True
        FrmCAT.ChkOnTop.Checked = True
        ' FrmCAT's on-top settings are changed before it closes, and Application.Restart then
        ' shuts this instance down and starts a new one.
        FrmCAT.Close()
        Application.Restart()
    End Sub

    Private Sub BtEmailCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEmailCode.Click
        ' If Process.Start fails, for example when no mail handler is registered, control jumps to
        ' L0.
        On Error GoTo L0

        My.Computer.Clipboard.SetText(TxtCode.Text)
        Dim body As String

        ' Builds a mailto URI in which %0A encodes line breaks in the body. The code length is
        ' included so support can check that nothing was lost.
        body = "mailto:support@catsoftware.example"
        body += "?subject=" + "Info: FTDX101CAT Check Personal Code"
        body += "&body=" + "Use E-Mail only for problem with your personal code%0A%0A"
        body += "Your Personal Code is [" & Len(TxtCode.Text) & "chr]: [" & TxtCode.Text & "]%0A%0A"
        body += "Release: " & FrmCAT.Versione & "%0A%0A"
        body += "Please enter your Call and any other info: "

        System.Diagnostics.Process.Start(body)
        Exit Sub
L0:
        MsgBox("ATTENTION: You have not configured a compatible EMAILER on your computer!" & vbCrLf & vbCrLf & "PLEASE USE THE PAYPAL MODE")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub TxtCode_Click(sender As Object, e As EventArgs) Handles TxtCode.Click
        CodiceInMemoria()
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        CodiceInMemoria()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CodiceInMemoria()
    End Sub

    ''' <summary>
    ''' Wraps the code in brackets before copying it, and shows its length: a 12-character code
    ''' shows "[12] Chr".
    ''' </summary>
    Private Sub CodiceInMemoria()
        My.Computer.Clipboard.SetText("[" & TxtCode.Text & "]")
        MsgBox("YOUR PC PERSONAL CODE NUMBER is in memory, please PASTE with CTRL-V" + vbCrLf +
               vbCrLf +
               "CODE MEMORY: [" & Len(TxtCode.Text) & "] Chr" + vbCrLf +
               "[" & TxtCode.Text & "]",
               vbInformation)
    End Sub
End Class
