' Copies the radio's current frequencies and modes into labels on one tab, and sends those label
' values back to the radio as CAT commands over SerialPort1. ScanVFOch reads LblMainCH6/LblSubCH6
' and the two mode labels, so it sends whatever the tab-show or LblCH6 click handlers last copied
' there from FrequenzaTXA/B and ModeX/ModeXB. Other tab handlers start or stop Timer5, close the
' EqTAB and pEqTAB forms, or issue CW requests, each gated on the port being open and Button13 not
' reading "OFF".
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Private Sub ScanVFOch()
        ' Any failing write is skipped and the remaining commands are still sent, so the radio may
        ' receive only part of the sequence.
        On Error Resume Next

        If Trial = "0" Then VersioneTrial() : Exit Sub


        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:VFOch)") : Exit Sub

        Dim Cch As String
        Dim CchB As String

        Dim Maskmod As String = ""

        Dim MXV As String

        MXV = "000"

        '--------------------------------read  ch in VFO main
        Cch = Trim(LblMainCH6.Text)
        CchB = Trim(LblSubCH6.Text)

        'MODO MAIN
        Select Case Trim(LblMainCHMode.Text)
            Case "LSB" : Maskmod = "01"
            Case "USB" : Maskmod = "02"
            Case "CW-U" : Maskmod = "03"
            Case "FM" : Maskmod = "04"
            Case "AM" : Maskmod = "05"
            Case "RTTY-L" : Maskmod = "06"
            Case "CW-L" : Maskmod = "07"
            Case "DATA-L" : Maskmod = "08"
            Case "RTTY-U" : Maskmod = "09"
            Case "DATA-FM" : Maskmod = "0A"
            Case "FM-N" : Maskmod = "0B"
            Case "DATA-U" : Maskmod = "0C"
            Case "AM-N" : Maskmod = "0D"
            Case "PSK" : Maskmod = "0E"
            Case "D-FM-N" : Maskmod = "0F"
            Case "C4FM" : Maskmod = "0E"
        End Select

        SerialPort1.Write("MD" & Maskmod & ";")

        'MODO SUB
        Select Case Trim(LblSubCHMode.Text)
            Case "LSB" : Maskmod = "11"
            Case "USB" : Maskmod = "12"
            Case "CW-U" : Maskmod = "13"
            Case "FM" : Maskmod = "14"
            Case "AM" : Maskmod = "15"
            Case "RTTY-L" : Maskmod = "16"
            Case "CW-L" : Maskmod = "17"
            Case "DATA-L" : Maskmod = "18"
            Case "RTTY-U" : Maskmod = "19"
            Case "DATA-FM" : Maskmod = "1A"
            Case "FM-N" : Maskmod = "1B"
            Case "DATA-U" : Maskmod = "1C"
            Case "AM-N" : Maskmod = "1D"
            Case "PSK" : Maskmod = "1E"
            Case "D-FM-N" : Maskmod = "1F"
            Case "C4FM" : Maskmod = "1E"
        End Select

        SerialPort1.Write("MD" & Maskmod & ";")


        SerialPort1.Write("CT" & "00" & ";")
        SerialPort1.Write("CT" & "10" & ";")


        ' Label text is sent unchanged after trimming, so it must already be in the digit format
        ' the radio expects.
        SerialPort1.Write("FA" & Cch & ";")
        SerialPort1.Write("FB" & CchB & ";")

        SerialPort1.Write("CN" & "00" & MXV & ";")
        ' Mid(IDrtx, 1, 5) compares the model prefix; FT991 models get only the 00 form of CN and
        ' skip ST.
        If Mid(IDrtx, 1, 5) = "FT991" Then
        Else
            SerialPort1.Write("CN" & "10" & MXV & ";")
        End If

        If Mid(IDrtx, 1, 5) = "FT991" Then
        Else
            SerialPort1.Write("ST" & "0" & ";")
        End If

        ' Models whose ID starts with FTDX101 skip the SY command.
        If Mid(IDrtx, 1, 7) = "FTDX101" Then
        Else
            SerialPort1.Write("SY" & "0" & ";")
        End If

    End Sub

    Private Sub TabPage7_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage7.VisibleChanged
        If TabPage7.Visible = True Then

            ' Runs each time the tab becomes visible, so labels show the latest values before
            ' ScanVFOch reads them.
            LblMainCH6.Text = FrequenzaTXA
            LblSubCH6.Text = FrequenzaTXB

            LblMainCHMode.Text = ModeX
            LblSubCHMode.Text = ModeXB

            Button173.Text = LblModeMain.Text
        End If
    End Sub
    Private Sub TabPage9_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage9.VisibleChanged
        ' Timer5 runs only while this tab is shown and a radio has been detected; hiding the tab
        ' stops it and closes the EqTAB and pEqTAB forms.
        If TabPage9.Visible = True And LblDMP.Text <> "DETECT RTX" Then
            Timer5.Start()
        Else
            Timer5.Stop()
            If My.Forms.EqTAB.Visible = True Then My.Forms.EqTAB.Close()
            If My.Forms.pEqTAB.Visible = True Then My.Forms.pEqTAB.Close()

        End If
    End Sub

    Private Sub TabPage8_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage8.VisibleChanged
        Dim uA As Boolean
        Dim uB As Boolean
    End Sub


    Private Sub TabPage11_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage11.VisibleChanged
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' CWrichiesta is called twice in a row whenever the tab appears with the port active.
        If TabPage11.Visible = True Then CWrichiesta() : CWrichiesta()
    End Sub

    Private Sub LblCH6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblCH6.Click

        If Trial = "0" Then VersioneTrial() : Exit Sub

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then MsgBox("PLEASE OPEN CAT RADIO COM (Ref:lblCH6)") : Exit Sub

        ' The refresh happens only while TabPage7 is visible, after the trial and port checks
        ' pass.
        If TabPage7.Visible = True Then

            LblMainCH6.Text = FrequenzaTXA
            LblSubCH6.Text = FrequenzaTXB

            LblMainCHMode.Text = ModeX
            LblSubCHMode.Text = ModeXB
        End If
    End Sub

End Class
