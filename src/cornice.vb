''' <summary>
''' Draws a rectangle outline over the box given by Location and Size, with pen color Color, width
''' sp and a dash style chosen from Tipolinea, where an unmatched string leaves the pen solid. When
''' Highlight or selezionata is set, it adds the same red dash-dot frame and three grip squares as
''' the ellipse shapes. The grips sit at Pi, the midpoint of Pi and Pj, and Pj, and Sel_i, Sel_m and
''' Sel_j turn a grip red.
''' </summary>
Public Class Cornice
    Inherits CALNEVEX.Primitive
    Public Sub New()
    End Sub
    Public Overrides Sub Draw(g As System.Drawing.Graphics)
        Dim Pen As System.Drawing.Pen = New Pen(Me.Color, sp)
        Select Case Tipolinea
            Case "Solid"
                Pen.DashStyle = Drawing2D.DashStyle.Solid
            Case "Dash"
                Pen.DashStyle = Drawing2D.DashStyle.Dash
            Case "DashDot"
                Pen.DashStyle = Drawing2D.DashStyle.DashDot
            Case "DashDotDot"
                Pen.DashStyle = Drawing2D.DashStyle.DashDotDot
            Case "Dot"
                Pen.DashStyle = Drawing2D.DashStyle.Dot
        End Select
        g.DrawRectangle(Pen, New System.Drawing.Rectangle(Me.Location, Me.Size))
        Pen.Dispose()
        If Me.Highlight Or Me.selezionata Then
            Dim P As New Pen(Color.Red, 2)
            P.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawRectangle(P, New System.Drawing.Rectangle(Location, Size))
            P.Dispose()
            Dim d As Integer
            ' Graphics.Transform returns a new Matrix, so the Using block releases it once the
            ' scale is read. d is 10 divided by that scale, for example 5 at a zoom of 2.
            Using m As Drawing2D.Matrix = g.Transform
                d = 10 / m.Elements(0)
            End Using
            Dim pp As Point = New Point(Pi.X - d / 2, Pi.Y - d / 2)
            Dim pm As Point = New Point(0.5 * (Pi.X + Pj.X) - d / 2, 0.5 * (Pi.Y + Pj.Y) - d / 2)
            Dim pq As Point = New Point(Pj.X - d / 2, Pj.Y - d / 2)

            g.FillRectangle(Brushes.Blue, New System.Drawing.Rectangle(pp, New System.Drawing.Size(d, d)))
            g.FillRectangle(Brushes.Aquamarine, New System.Drawing.Rectangle(pm, New System.Drawing.Size(d * 1.2, d * 1.2)))
            g.FillRectangle(Brushes.Blue, New System.Drawing.Rectangle(pq, New System.Drawing.Size(d, d)))
            ' Selected grips are painted red after the normal ones, at 1.2 times d, so they
            ' overlay them completely.
            If Sel_i Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pp, New System.Drawing.Size(d * 1.2, d * 1.2)))
            If Sel_m Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pm, New System.Drawing.Size(d * 1.2, d * 1.2)))
            If Sel_j Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pq, New System.Drawing.Size(d * 1.2, d * 1.2)))
        End If
    End Sub
End Class
