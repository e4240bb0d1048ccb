Imports System.Drawing

''' <summary>The windows the main form opens: the external macro window and the EQ chart.</summary>
<Collection("Program")>
Public Class WindowTests

    ' Starts the program on the stand-in radio and presses ON until the model is detected.
    Private Shared Sub StartOn()
        Devices.StartRadio()
        Program.Start("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "BAUD1=9600" & vbCrLf,
                      New Dictionary(Of String, String) From {{"Macro.ini", "[Macro]" & vbCrLf & "Macro1=fa007100000" & vbCrLf & "TITLE1=40M" & vbCrLf}})
        UI(Sub() Form.Button13.PerformClick())
        WaitFor(Function() UI(Function() Form.LblDMP.Text) <> "DETECT RTX", 20)
    End Sub

    Private Shared Function OpenForm(name As String) As Form
        Return UI(Function() Application.OpenForms(name))
    End Function

    <Fact>
    Public Sub MacroWindowButtonSendsThatMacro()
        StartOn()
        UI(Sub() Form.Button189.PerformClick())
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
        Dim chart = Function() As Bitmap
                        UI(Sub() Form.BtEQtab.PerformClick())
                        Dim w = OpenForm("EqTAB")
                        Dim bmp As New Bitmap(w.Width, w.Height)
                        UI(Sub() w.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size)))
                        UI(Sub() Form.BtEQtab.PerformClick())
                        Return bmp
                    End Function
        Dim before = chart()
        UI(Sub()
               For Each s In {Form.HScrollBar24, Form.HScrollBar25, Form.HScrollBar26}
                   s.Value = If(s.Value = s.Maximum, s.Minimum, s.Value + 1)
               Next
               Form.HScrollBar24_Scroll(Form.HScrollBar24, New ScrollEventArgs(ScrollEventType.EndScroll, Form.HScrollBar24.Value))
           End Sub)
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
