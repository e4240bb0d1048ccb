Imports Microsoft.Office.Interop

' J: export of a list read from the radio (CMD tab, BtExport) to Excel (the stand-in of stubs/Excel) or the clipboard.
' The MENU EX dump (Button3) is trial-blocked. In trial the dump the stand-in radio answers is CW MEM (Button2,
' KM1-KM5), which the CAT monitor lists in the same "name => value" lines as the menu dump.
<Collection("Program")>
Public Class ExportTests

    Private Shared Sub StartOn()
        StartConnected("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "BAUD1=38400" & vbCrLf)
        UI(Sub() Form.TabControl1.SelectedTab = Form.TabPage3)
    End Sub

    <Fact>
    Public Sub ExportOfARadioDumpSplitsNameAndValueIntoColumnsAAndC()
        StartOn()
        ' Keyer memory 1 saved to the radio (SAVE 1), then read back with the other four by CW MEM.
        UI(Sub() Form.TxtKM1.Text = "CQ TEST DE IU0")
        CallPrivate("Label233_Click", Form.Label233, EventArgs.Empty)
        WaitFor(Function() Devices.RadioState("KM1") = "CQ TEST DE IU0", 5)
        UI(Sub() Form.Button2.PerformClick())
        WaitFor(Function() UI(Function() Form.RichTextBox1.Text).Contains("KM5 =>"), 10)

        Answers.Enqueue("Yes")
        UI(Sub() Form.BtExport.PerformClick())
        Dim rows = File.ReadAllLines(Excel.Application.LastCsvPath).Select(Function(l) l.Split(","c)).ToList()
        Assert.Equal("CW MEMORY:", rows(0)(0).Trim(""""c).Trim())
        Dim km1 = rows.Single(Function(r) r(0) = "KM1")
        Assert.Equal("CQ TEST DE IU0", km1(2))
        Assert.Equal({"KM2", """ VALUE: """, ""}, rows.Single(Function(r) r(0) = "KM2"))

        ' No: the same lines as text on the clipboard.
        Answers.Enqueue("No")
        UI(Sub() Form.BtExport.PerformClick())
        Assert.True(Seen("The data has been copied to the clipboard."))
        Assert.Contains("KM1   VALUE:   CQ TEST DE IU0", UI(Function() Clipboard.GetText()))
    End Sub

    <Fact>
    Public Sub MenuDumpIsTrialBlockedAndExportWaitsForAFullList()
        StartOn()
        ClearMessages()
        UI(Sub() Form.Button3.PerformClick())
        Assert.True(Seen("DEMO/TRIAL"))
        Assert.True(UI(Function() Form.Button3.Enabled))
        Assert.DoesNotContain("MENU REPORT", UI(Function() Form.RichTextBox1.Text))

        ' Button3_Click disables Button3 for as long as the dump runs (past the trial check, which a trial
        ' run never passes): the export is refused meanwhile.
        Dim before = Excel.Application.LastCsvPath
        UI(Sub() Form.Button3.Enabled = False)
        UI(Sub() Form.BtExport.PerformClick())
        Assert.True(Seen("WAIT FULL MENU LIST"))
        Assert.False(Seen("Would you like to EXPORT"))
        Assert.Equal(before, Excel.Application.LastCsvPath)
    End Sub
End Class
