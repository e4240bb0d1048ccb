Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

' The update check (start-up and menu "Check for UPDATE") and the WiFi antenna switch, against the stand-in
' web server of stubs/web (web.exe), started here and stopped in a Finally.
<Collection("Program")>
Public Class WebTests
    Private Shared web As Process

    ' Starts web.exe with args and waits until url answers with reply. Port 80 may be held for a while by a
    ' test run beside this one: web.exe then ends ("Address already in use") and is started again.
    Private Shared Sub StartWeb(args As String, url As String, reply As String)
        Dim psi As New ProcessStartInfo("mono", Path.Combine(RepoDir, "stubs", "web", "bin", "web.exe") & " " & args) With {.UseShellExecute = False}
        psi.EnvironmentVariables.Remove("LD_PRELOAD")
        web = Process.Start(psi)
        WaitFor(Function()
                    If web.HasExited Then web = Process.Start(psi)
                    Using c As New WebClient()
                        Return c.DownloadString(url).Contains(reply) AndAlso Not web.HasExited
                    End Using
                End Function, 60)
    End Sub

    Private Shared Sub StopWeb()
        If web IsNot Nothing AndAlso Not web.HasExited Then
            web.Kill()
            web.WaitForExit()
        End If
    End Sub

    <Fact>
    Public Sub UpdateCheckReportsANewerVersionAndAnUpToDateOne()
        Const Url = "http://downloads.example/ftdx101cat/ver.htm"
        Try
            ' At start (Form1_Shown) a newer version on the server is announced.
            StartWeb("update 9.99 http://downloads.example:80/", Url, "V9.99")
            Program.Start()
            WaitFor(Function() Seen("The new version [v9.99] is now available!"), 20)
            StopWeb()

            ' From the menu, the version the program has (Versione v2.17) is up-to-date.
            StartWeb("update 2.17 http://downloads.example:80/", Url, "V2.17")
            ClearMessages()
            UI(Sub() Form.UpdateToolStripMenuItem.PerformClick())
            WaitFor(Function() Seen("Your current version is up-to-date."), 20)
            Assert.True(Seen("Online version [v2.17]"))
            Assert.False(Seen("is now available"))
        Finally
            StopWeb()
        End Try
    End Sub

    <Fact>
    Public Sub SwitchReadBackShowsTheAntennaSwitchedOnAndNoReplyWithoutSwitch()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Try
            StartWeb("switch http://127.0.0.1:" & port & "/", "http://127.0.0.1:" & port & "/xml", "<response>Off</response>")
            StartConnected("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "BAUD1=38400" & vbCrLf)
            WaitFor(Function() UI(Function() Form.LblQrgA.Text).Contains("14.074"), 10)
            ' ANT tab settings: the switch's address, MAIN's frequency, antenna 3 on 20 m. In trial LOAD
            ' (BtAntLoad) answers "TRIAL" and never sets WifiON, so the test sets it.
            UI(Sub()
                   Form.TextBox14.Text = "127.0.0.1"
                   Form.TextBox15.Text = port.ToString()
                   Form.BtMain.Checked = True
                   Form.CmbWiFiANT20.Text = "WiFi 3"
                   Form.WifiON = 1
                   Form.ChkAntWiFi.Checked = True
               End Sub)
            WaitFor(Function() UI(Function() Form.Label283.Text) = "WIFI ANTENNA: 3", 10)
            Assert.Equal("WIFI ANT: 3", UI(Function() Form.LblDetectAntWifi.Text))
            ' To 40 m, whose antenna is OFF, and back: the tune itself switches 20 m's antenna 3 on again,
            ' with the switch's read-back (and its retry) paused.
            CallPrivate("SafeWrite", "FA007074000;")
            WaitFor(Function() UI(Function() Form.Label283.Text) = "WIFI ANTENNA: OFF", 10)
            Dim check = CType(Field("_TimerWifiCheck"), Windows.Forms.Timer)
            UI(Sub() check.Stop())
            CallPrivate("SafeWrite", "FA014074000;")
            WaitFor(Function() UI(Function() Form.Label283.Text) = "WIFI ANTENNA: 3 ?", 10)
            WaitFor(Function() New WebClient().DownloadString("http://127.0.0.1:" & port & "/xml").Contains(">3<"), 5)
            UI(Sub() check.Start())

            StopWeb()
            WaitFor(Function() UI(Function() Form.Label283.Text) = "WIFI ANTENNA: ?? (no reply)", 10)
        Finally
            StopWeb()
        End Try
    End Sub
End Class
