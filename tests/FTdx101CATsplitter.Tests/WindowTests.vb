Imports System.Drawing

''' <summary>The windows the main form opens: the external macro window and the EQ chart.</summary>
<Collection("Program"), Trait("Start", "Shared")>
Public Class WindowTests
    ' The program on the stand-in radio, ON pressed and the model detected; kept for the next test.
    Private Shared Sub StartOn()
        StartConnected(files:=New Dictionary(Of String, String) From {{"Macro.ini", "[Macro]" & vbCrLf & "Macro1=fa007100000" & vbCrLf & "TITLE1=40M" & vbCrLf}})
    End Sub

    ' The named window of the running program (under Mono, OpenForms also lists those of a program closed before).
    Private Shared Function OpenForm(name As String) As Form
        Return UI(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name AndAlso Not f.InvokeRequired))
    End Function

    <Fact>
    Public Sub MacroWindowButtonSendsThatMacro()
        StartOn()
        Press(Form.Button189)
        Dim w = OpenForm("FrmMacro")
        Dim first = UI(Function() w.Controls.OfType(Of Button)().First(Function(b) CInt(b.Tag) = 0))
        Assert.Equal("40M", UI(Function() first.Text))
        UI(Sub() first.PerformClick())
        WaitFor(Function() Devices.RadioState("FA") = "007100000")
        ' A second press of EXT closes the window.
        UI(Sub() Form.Button189.PerformClick())
        Assert.Null(OpenForm("FrmMacro"))
    End Sub

    <Fact>
    Public Sub EqChartFollowsTheBandSliders()
        StartOn()
        ShowTabOf(Form.BtEQtab)                                 ' PerformClick needs a visible button
        Pause(1500)
        ' Opens the chart with EQ CHART, draws it, and closes it with a second press.
        Dim chart = Function() As Bitmap
                        UI(Sub() Form.BtEQtab.PerformClick())
                        Dim w = OpenForm("EqTAB")
                        Dim bmp As New Bitmap(w.Width, w.Height)
                        UI(Sub() w.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size)))
                        UI(Sub() Form.BtEQtab.PerformClick())
                        Return bmp
                    End Function
        Dim before = chart()
        ' EQ1 frequency, level and width each one step on, as a user drags them.
        For Each s In {Form.HScrollBar24, Form.HScrollBar25, Form.HScrollBar26}
            Drag(s, UI(Function() If(s.Value = s.Maximum, s.Minimum, s.Value + 1)))
        Next
        ' The radio's read-back sets the value labels beside the sliders (the handlers write none).
        Dim f = UI(Function() Form.HScrollBar24.Value), l = UI(Function() Form.HScrollBar25.Value)
        WaitFor(Function() UI(Function() Form.Label184.Text) = If(f = 0, "OFF", Str(f * 100) & "Hz") AndAlso
                           UI(Function() Form.Label185.Text) = If(l < 0, "-", "+") & Math.Abs(l).ToString("00"), 5)
        Pause(1000)
        Dim after = chart()
        Assert.Null(OpenForm("EqTAB"))
        Dim differ = False
        For x = 0 To before.Width - 1 Step 2
            For y = 0 To before.Height - 1 Step 2
                differ = differ OrElse before.GetPixel(x, y) <> after.GetPixel(x, y)
            Next
        Next
        Assert.True(differ, "the chart did not change")
    End Sub
End Class
