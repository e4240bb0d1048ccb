''' <summary>
''' The pEQ CHART window of the EQ tab: the three processor EQ bands that FrmCAT.MandaEQchart
''' copies into pEQtab1FREQ..pEQtab3BWTH, drawn by the same routine as EqTAB.
''' </summary>
Public Class pEqTAB

    Private Sub pEqTAB_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim m As FrmCAT = FrmCAT
        EqTAB.DrawEQ(e.Graphics, ClientRectangle, "pEQ", {m.pEQtab1FREQ, m.pEQtab2FREQ, m.pEQtab3FREQ},
                     {m.pEQtab1LVL, m.pEQtab2LVL, m.pEQtab3LVL}, {m.pEQtab1BWTH, m.pEQtab2BWTH, m.pEQtab3BWTH})
    End Sub

    Private Sub pEqTAB_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        TmrRedraw.Enabled = Visible
    End Sub

    Private Sub TmrRedraw_Tick(sender As Object, e As EventArgs) Handles TmrRedraw.Tick
        Invalidate()
    End Sub
End Class
