''' <summary>
''' The external macro window (Button189 on the MCR tab). One button per macro, captioned with the
''' title shown in Label252..Label263; a click runs FrmCAT's public MacroTasto1..MacroTasto12.
''' FrmCAT closes this window whenever a macro text or title changes, so the captions are read
''' again each time it opens.
''' </summary>
Public Class FrmMacro
    Private Main As FrmCAT
    Private Macros() As Action

    Private Sub FrmMacro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Main = FrmCAT
        Dim titles() As Label = {Main.Label252, Main.Label253, Main.Label254, Main.Label255, Main.Label256, Main.Label257,
                                 Main.Label258, Main.Label259, Main.Label260, Main.Label261, Main.Label262, Main.Label263}
        Macros = {AddressOf Main.MacroTasto1, AddressOf Main.MacroTasto2, AddressOf Main.MacroTasto3, AddressOf Main.MacroTasto4,
                  AddressOf Main.MacroTasto5, AddressOf Main.MacroTasto6, AddressOf Main.MacroTasto7, AddressOf Main.MacroTasto8,
                  AddressOf Main.MacroTasto9, AddressOf Main.MacroTasto10, AddressOf Main.MacroTasto11, AddressOf Main.MacroTasto12}
        ' Two columns of six: macros 1-6 on the left, 7-12 on the right.
        For i = 0 To 11
            Dim b As New Button With {.Text = titles(i).Text, .Tag = i, .AutoEllipsis = True,
                                      .Size = New Size(140, 24), .Location = New Point(3 + (i \ 6) * 143, 3 + (i Mod 6) * 26)}
            AddHandler b.Click, AddressOf MacroButton_Click
            Me.Controls.Add(b)
        Next
    End Sub

    Private Sub MacroButton_Click(sender As Object, e As EventArgs)
        Macros(CInt(CType(sender, Button).Tag))()
    End Sub

    ''' <summary>
    ''' Button189's colour is FrmCAT's only record of whether this window is open (black means
    ''' closed), so any close sets it back to black and the next click opens the window again.
    ''' </summary>
    Private Sub FrmMacro_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If Main IsNot Nothing AndAlso Not Main.IsDisposed Then Main.Button189.ForeColor = Color.Black
    End Sub
End Class
