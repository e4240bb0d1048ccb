Imports System.Drawing.Drawing2D

''' <summary>
''' The EQ CHART window of the EQ tab: draws the three microphone EQ bands that
''' FrmCAT.MandaEQchart copies from the sliders into EQtab1FREQ..EQtab3BWTH. It also holds the
''' drawing routine that pEqTAB uses for the processor EQ.
''' </summary>
Public Class EqTAB

    Private Sub EqTAB_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim m As FrmCAT = FrmCAT
        DrawEQ(e.Graphics, ClientRectangle, "EQ", {m.EQtab1FREQ, m.EQtab2FREQ, m.EQtab3FREQ},
               {m.EQtab1LVL, m.EQtab2LVL, m.EQtab3LVL}, {m.EQtab1BWTH, m.EQtab2BWTH, m.EQtab3BWTH})
    End Sub

    ''' <summary>
    ''' While the window is shown, FrmCAT's Timer5 keeps refreshing the fields from the sliders,
    ''' so the chart is redrawn every half second.
    ''' </summary>
    Private Sub EqTAB_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        TmrRedraw.Enabled = Visible
    End Sub

    Private Sub TmrRedraw_Tick(sender As Object, e As EventArgs) Handles TmrRedraw.Tick
        Invalidate()
    End Sub

    ' Chart range: 100 Hz to 4 kHz on a log scale across, -20 to +10 dB (the LEVEL sliders) up.
    Private Const FMIN As Double = 100, FMAX As Double = 4000, DBMIN As Double = -20, DBMAX As Double = 10
    ' A FREQ step v of band 1, 2, 3 is 100*v, 600+100*v, 1400+100*v Hz; 0 is OFF (the FREQ slider
    ' handlers in FrmCAT.18.vb and FrmCAT.19.vb show it so).
    Private Shared ReadOnly BaseHz() As Integer = {0, 600, 1400}
    Private Shared ReadOnly BandColor() As Color = {Color.Yellow, Color.Cyan, Color.Magenta}

    ''' <summary>
    ''' Draws three EQ bands into area. freq, lvl and bw hold each band's FREQ step, LEVEL in dB and
    ''' BWTH step (0..10). A band is a bell around its centre frequency, its height the level; the
    ''' BWTH step sets the width: the bell falls to half its level 0.1*(1+BWTH) octaves either side,
    ''' where a bar marks that width. The white line is the sum of the bands; the bottom row
    ''' lists the values.
    ''' </summary>
    Friend Shared Sub DrawEQ(g As Graphics, area As Rectangle, name As String, freq() As Integer, lvl() As Integer, bw() As Integer)
        Dim plot As New Rectangle(area.Left + 34, area.Top + 8, area.Width - 44, area.Height - 54)
        Dim xOf = Function(f As Double) CSng(plot.Left + plot.Width * Math.Log(f / FMIN) / Math.Log(FMAX / FMIN))
        Dim yOf = Function(db As Double) CSng(plot.Top + plot.Height * (DBMAX - Math.Max(DBMIN, Math.Min(DBMAX, db))) / (DBMAX - DBMIN))
        Dim fc(2) As Double, half(2) As Double
        For n = 0 To 2
            fc(n) = If(freq(n) = 0, 0, BaseHz(n) + 100 * freq(n))
            half(n) = 0.1 * (1 + Math.Max(0, bw(n)))
        Next
        Dim gain = Function(n As Integer, f As Double) If(fc(n) = 0, 0.0, lvl(n) * Math.Exp(-Math.Log(2) * (Math.Log(f / fc(n), 2) / half(n)) ^ 2))
        Const STEPS As Integer = 160
        Dim fAt = Function(i As Integer) FMIN * (FMAX / FMIN) ^ (i / STEPS)

        g.SmoothingMode = SmoothingMode.AntiAlias
        Using shade As New SolidBrush(Color.FromArgb(170, 0, 0, 0)), grid As New Pen(Color.FromArgb(70, 70, 70)),
              zero As New Pen(Color.Gray), txt As New SolidBrush(Color.Silver), fnt As New Font("Microsoft Sans Serif", 7.5!)
            g.FillRectangle(shade, plot)
            For db = DBMIN To DBMAX Step 5
                g.DrawLine(If(db = 0, zero, grid), plot.Left, yOf(db), plot.Right, yOf(db))
                g.DrawString(If(db > 0, "+", "") & db, fnt, txt, area.Left + 2, yOf(db) - 6)
            Next
            For Each f In {100, 200, 300, 500, 700, 1000, 1500, 2000, 3000, 4000}
                g.DrawLine(grid, xOf(f), plot.Top, xOf(f), plot.Bottom)
                Dim s As String = If(f < 1000, CStr(f), (f / 1000) & "k")
                g.DrawString(s, fnt, txt, xOf(f) - 3 * s.Length, plot.Bottom + 2)
            Next

            For n = 0 To 2
                Dim c As Color = BandColor(n)
                Dim legend As String = name & (n + 1) & " " & If(fc(n) = 0, "OFF", fc(n) & "Hz") & " " &
                                       If(lvl(n) > 0, "+", "") & lvl(n) & "dB BW" & bw(n)
                Using pen As New Pen(c), fill As New SolidBrush(Color.FromArgb(70, c)), brush As New SolidBrush(c)
                    g.DrawString(legend, fnt, brush, area.Left + 4 + n * (area.Width - 8) \ 3, area.Bottom - 18)
                    If fc(n) = 0 Then Continue For
                    Dim pts(STEPS) As PointF
                    For i = 0 To STEPS
                        pts(i) = New PointF(xOf(fAt(i)), yOf(gain(n, fAt(i))))
                    Next
                    Using bell As New GraphicsPath()
                        bell.AddLines(pts)
                        bell.AddLine(plot.Right, yOf(0), plot.Left, yOf(0))
                        g.FillPath(fill, bell)
                    End Using
                    g.DrawLines(pen, pts)
                    ' Width bar at half the level, and a dot at the centre frequency and level.
                    Dim x1 = xOf(Math.Max(FMIN, fc(n) / 2 ^ half(n))), x2 = xOf(Math.Min(FMAX, fc(n) * 2 ^ half(n))), y = yOf(lvl(n) / 2)
                    pen.Width = 2
                    g.DrawLine(pen, x1, y, x2, y)
                    g.DrawLine(pen, x1, y - 4, x1, y + 4)
                    g.DrawLine(pen, x2, y - 4, x2, y + 4)
                    g.FillEllipse(brush, xOf(fc(n)) - 3, yOf(lvl(n)) - 3, 6, 6)
                End Using
            Next

            Dim sum(STEPS) As PointF
            For i = 0 To STEPS
                sum(i) = New PointF(xOf(fAt(i)), yOf(gain(0, fAt(i)) + gain(1, fAt(i)) + gain(2, fAt(i))))
            Next
            Using white As New Pen(Color.White, 2)
                g.DrawLines(white, sum)
            End Using
        End Using
    End Sub
End Class
