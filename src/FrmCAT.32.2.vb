' Adds an online update check and an HTTP command sender to the form. VerificaAggiornamenti
' downloads a short text, reads a leading "V" and four digits, and compares them with the
' installed Versione. If the online number is higher, it shows a notice and opens the download
' page. Otherwise it reports up-to-date or errors only while MenuVersione is 1. InviaRichiestaHttp
' sends a GET and, on success, advances a two-digit counter in Label282.
Imports System.Net
Imports System.Net.Http

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label292 As Label

    ''' <summary>
    ''' Holds a screen rectangle together with the message text tied to it.
    ''' </summary>
    Private Class ClickInfo
        Public Area As Rectangle
        Public Msg As String
        Sub New(rect As Rectangle, txt As String)
            Area = rect
            Msg = txt
        End Sub
    End Class

    Private Async Sub VerificaAggiornamenti()

        '                AGGIORNAMENTI FTDX101 CAT E SPLITTER

        Dim content As String

        Dim fileUrl As String = "http://updates.example/ftdx101cat/ver.htm"
        Dim inputString As String

        Label288.Visible = True   ' MOSTRO CHE STO CERCANDO AGGIORNAMENTI
        Try

            ' DownloadString blocks, so it runs on a worker task; after Await the code is back on
            ' the form's thread and can touch labels.
            content = Await Task.Run(Function()
                                         Dim client As New WebClient()
                                         Return client.DownloadString(fileUrl)
                                     End Function)
            inputString = content

            If UCase(Mid(inputString, 1, 1)) = "V" Then    ' VERSIONE STABILE
                ' With content "V1234", this takes "1234". It is compared numerically with
                ' characters 2 to 5 of Versione, so "v1230" gives 1230 and the notice appears.
                inputString = Mid(inputString, 2, 4)    ' PRENDO I 4 NUMERI DOPO LA V
                If Val(inputString) > Val(Mid(Versione, 2, 4)) Then    ' VERSIONE STABILE
                    MsgBox("CAT & SPLITTER update..." + vbCrLf + vbCrLf + "The new version [v" + Trim(inputString) + "] is now available!" _
                      + vbCrLf + vbCrLf + "Your installed version [" + Mid$(Versione, 1, 5) + "]...", vbExclamation, "FTDX101 CAT & SPLITTER WEBSERVER ONLINE")
                    Process.Start("http://updates.example/ftdx101cat")
                Else
                    If MenuVersione = 1 Then
                        ' Setting this to 2 keeps the up-to-date notice from repeating while the
                        ' value stays 2.
                        MenuVersione = 2
                        MsgBox(IDrtx + " CAT & SPLITTER:" & vbCrLf & vbCrLf & "Your current version is up-to-date." & vbCrLf & vbCrLf & "Online version [v" + inputString + "]", MsgBoxStyle.Information, "FTDX101 CAT & SPLITTER [" + Mid$(Versione, 1, 5) + "]")
                    End If
                End If
            Else
                ' Text not starting with "V" is treated as a server failure.
                If MenuVersione = 1 Then
                    MsgBox("Error Connecting to Internet Server!", vbInformation, "FTDX101 CAT & SPLITTER WEBSERVER OFFLINE")
                End If
            End If

        Catch ex As Exception
            If MenuVersione = 1 Then
                MsgBox("Error Connecting to Internet WebServer:" & vbCrLf & vbCrLf & ex.Message, vbInformation, "FTDX101 CAT & SPLITTER WEBSERVER OFFLINE")
            End If
        End Try

        Label288.Visible = False   ' NASCONDO IL MESSAGGIO CERCA AGGIORNAMENTI

    End Sub

    Private Async Sub InviaRichiestaHttp(url As String)
        Using client As New HttpClient()
            Try
                Dim response As HttpResponseMessage = Await client.GetAsync(url)
                If response.IsSuccessStatusCode Then
                    ' The counter wraps at 100: "07" becomes "08", and "99" becomes "00".
                    ' Non-numeric label text throws and is shown by the Catch.
                    Label282.Text = If(((Integer.Parse(Label282.Text) + 1) = 100), "00", String.Format("{0:00}", (Integer.Parse(Label282.Text) + 1) Mod 100))
                Else
                    MessageBox.Show(String.Format("Error: WiFi antenna failed to send command. Status code: {0}", response.StatusCode) _
                                    + vbCrLf + vbCrLf + url)
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("Http WiFi request Error: {0}", ex.Message) + vbCrLf + vbCrLf + url)
            End Try
        End Using
    End Sub

End Class
