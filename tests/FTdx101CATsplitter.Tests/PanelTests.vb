Imports System.Drawing

' The TUNE window, the high-temperature power-off and the window zoom. Each test has a start of its own:
' the power-off ends with the radio off, and the zoom needs its saved settings before the start.
<Collection("Program")>
Public Class PanelTests

    Private Shared Sub StartOn(Optional fileini As String = "")
        StartConnected("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & fileini)
    End Sub

    ' As a user types into a box and presses Enter.
    Private Shared Sub TypeEnter(box As TextBox, text As String)
        UI(Sub()
               box.Text = text
               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
           End Sub)
    End Sub

    ' My.Settings under Mono: <LocalApplicationData>/<company>/<app domain>_<StrongName|Url>_<SHA-1 of the public
    ' key token, else of the code base>/user.config, all of the entry assembly: here the test runner's; for the
    ' program ~/.local/share/FTdx101CATsplitter/FTdx101CATsplitter.exe_Url_<hash>/user.config.
    Private Shared Function UserConfig() As String
        Dim entry = Reflection.Assembly.GetEntryAssembly()
        Dim token = entry.GetName().GetPublicKeyToken()
        Dim strong = token IsNot Nothing AndAlso token.Length > 0
        Dim hash = Security.Cryptography.SHA1.Create().ComputeHash(If(strong, token, System.Text.Encoding.UTF8.GetBytes(entry.EscapedCodeBase)))
        Dim company = entry.GetCustomAttributes(GetType(Reflection.AssemblyCompanyAttribute), True).Cast(Of Reflection.AssemblyCompanyAttribute)().First().Company
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), company,
                            AppDomain.CurrentDomain.FriendlyName & If(strong, "_StrongName_", "_Url_") & String.Concat(hash.Select(Function(b) b.ToString("x2"))), "user.config")
    End Function

    Private Shared Function Saved(name As String) As String
        Return Xml.Linq.XDocument.Load(UserConfig())...<setting>.Single(Function(s) s.@name = name).<value>.Value
    End Function

    ' TUNE keys a carrier at the tune power; a second press, and closing the window, unkey it and put the
    ' mode and power read from the radio back.
    <Fact>
    Public Sub TuneKeysACarrierAtTunePowerThenPutsModeAndPowerBack()
        StartOn()
        WaitFor(Function() UI(Function() Form.LblPwr.Text) = "100" AndAlso UI(Function() Form.LblModeMain.Text) = "USB", 10)
        TypeEnter(Form.TxtTunePower, "250")
        Assert.Equal("100", UI(Function() Form.TxtTunePower.Text))         ' FTDX101D: 5 to 100 W
        TypeEnter(Form.TxtTunePower, "30")
        Assert.Equal("030", UI(Function() Form.TxtTunePower.Text))
        Press(Form.BtTUNE)
        Dim tune = UI(Function() Application.OpenForms.OfType(Of FrmTune)().Single(Function(f) Not f.InvokeRequired))
        For Each unkey In {Sub() UI(Sub() tune.BtnTune.PerformClick()), Sub() Press(Form.BtTUNE)}
            UI(Sub() tune.BtnTune.PerformClick())
            ' Mode 4 (FM in the program's mode table; FrmTune's comment calls it CW).
            WaitFor(Function() Devices.RadioState("TX") = "1" AndAlso Devices.RadioState("MD0") = "4" AndAlso Devices.RadioState("PC") = "030" AndAlso
                               UI(Function() tune.BtnTune.Text) = "TUNE OFF", 5)
            unkey()
            WaitFor(Function() Devices.RadioState("TX") = "0" AndAlso Devices.RadioState("MD0") = "2" AndAlso Devices.RadioState("PC") = "100" AndAlso
                               UI(Function() tune.BtnTune.Text) = "TUNE ON", 5)
        Next
        Assert.Empty(UI(Function() Application.OpenForms.OfType(Of FrmTune)().Where(Function(f) Not f.InvokeRequired).ToList()))
        WaitFor(Function() UI(Function() Form.LblModeMain.Text) = "USB" AndAlso UI(Function() Form.LblPwr.Text) = "100", 5)
    End Sub

    ' Switching off a hot FTDX101 asks; Yes waits until TEMP has stayed under the threshold for 4 s, then PS0.
    <Fact>
    Public Sub HotRadioPowersOffAfterFourSecondsUnderTheThreshold()
        StartOn("[AutoStart]" & vbCrLf & "AutoStart=False" & vbCrLf & "[HTemperature]" & vbCrLf & "HTemperature=30" & vbCrLf)
        Press(Form.ChkAutostart)                                            ' Check Power OFF TEMP on
        ' The stand-in radio holds its TEMP meter (RM9) at a set value.
        Dim temp = Sub(raw As String) CallPrivate("SafeWrite", "RM9" & raw & ";")
        temp("200")                                                         ' 78 °C
        WaitFor(Function() UI(Function() Form.LblTEMP.Text) = "78 °C", 10)
        Answers.Enqueue("Yes")
        Press(Form.Button13)
        Assert.True(Seen("CHECK HIGH TRANSCEIVER TEMPERATURE... [78 °C]"))
        Pause(2500)
        Assert.Equal("1", Devices.RadioState("PS"))
        Assert.Contains("CHECK (0/4s) <30°C", UI(Function() Form.Label286.Text))
        temp("051")                                                         ' 20 °C
        WaitFor(Function() UI(Function() Form.Label286.Text).Contains("CHECK (2/4s) <30°C"), 5)
        Assert.Equal("1", Devices.RadioState("PS"))
        ' PS0, and the panel back at "DETECT RTX" once the power-off has run to its end.
        WaitFor(Function() Devices.RadioState("PS") = "0" AndAlso UI(Function() Form.Button13.Text = "OFF" AndAlso Form.LblDMP.Text = "DETECT RTX"), 10)
    End Sub

    ' The start takes the zoom and its mode from user.config; View x1 and the ZOOM menu save theirs there.
    <Fact>
    Public Sub ZoomIsRestoredAtStartAndViewX1AndZoomModeSaveIt()
        Dim settings = From s In {"FormScaleX|0.8", "FormScaleY|0.7", "ZoomMode|False"} Let v = s.Split("|"c)
                       Select <setting name=<%= v(0) %> serializeAs="String"><value><%= v(1) %></value></setting>
        Directory.CreateDirectory(Path.GetDirectoryName(UserConfig()))
        Dim sys = "System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"
        Call <configuration>
                 <configSections>
                     <sectionGroup name="userSettings" type=<%= "System.Configuration.UserSettingsGroup, " & sys %>>
                         <section name="FTdx101CATsplitter.My.MySettings" type=<%= "System.Configuration.ClientSettingsSection, " & sys %>/>
                     </sectionGroup>
                 </configSections>
                 <userSettings><FTdx101CATsplitter.My.MySettings><%= settings %></FTdx101CATsplitter.My.MySettings></userSettings>
             </configuration>.Save(UserConfig())
        Program.Start()
        Dim base = CType(Field("baseFormSize"), Size)
        Assert.Equal(New Size(CInt(base.Width * 0.8F), CInt(base.Height * 0.7F)), UI(Function() Form.Size))
        Assert.Equal({"False", "Zoom Free X/Y (🔓)"}, UI(Function() {CStr(Form.ToolStripMenuItemZoomMode.Checked), Form.ToolStripMenuItemZoomMode.Text}))
        Press(Form.Button208)                                               ' View x1
        Assert.Equal(base, UI(Function() Form.Size))
        Assert.Equal({"1", "1", "False"}, {Saved("FormScaleX"), Saved("FormScaleY"), Saved("ZoomMode")})
        UI(Sub() Form.ToolStripMenuItemZoomMode.PerformClick())            ' MENU > ZOOM Proportional
        Assert.Equal({"True", "Zoom Proportional (🔒)"}, UI(Function() {CStr(Form.ToolStripMenuItemZoomMode.Checked), Form.ToolStripMenuItemZoomMode.Text}))
        Assert.Equal("True", Saved("ZoomMode"))
    End Sub
End Class
