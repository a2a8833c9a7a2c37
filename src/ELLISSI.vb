''' <summary>
''' Two shapes derived from CALNEVEX.Primitive that draw an ellipse inside the box given by Location
''' and Size. The first fills it with Color. The second strokes it with a pen of width sp, whose
''' dash style comes from Tipolinea. When Highlight or selezionata is set, both draw a red dash-dot
''' outline and three grip squares at Pi, the midpoint of Pi and Pj, and Pj. Sel_i, Sel_m and Sel_j
''' turn a grip red. Only Draw is overridden, and the caller supplies the Graphics, which may
''' already be scaled.
''' </summary>
Public Class ELLISSE_PIENA
    Inherits CALNEVEX.Primitive
    Public Sub New()

    End Sub
    Public Overrides Sub Draw(g As System.Drawing.Graphics)
        ' The brush is built from the current Color on every call and disposed right after the
        ' fill, so each repaint shows the latest Color.
        Dim Brush As System.Drawing.SolidBrush = New SolidBrush(Me.Color)
        g.FillEllipse(Brush, New System.Drawing.Rectangle(Me.Location, Me.Size))
        Brush.Dispose()
        ' Either flag turns on the overlay, which is drawn after the fill so it sits on top of the
        ' shape.
        If Me.Highlight Or Me.selezionata Then
            Dim P As New Pen(Color.Red, 2)
            P.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawEllipse(P, New System.Drawing.Rectangle(Location, Size))
            P.Dispose()
            ' Dividing by the horizontal scale of the current transform keeps grips about 10
            ' device pixels wide at any zoom. At a scale of 2, d is 5 world units, which renders
            ' as 10 pixels. The Double result is rounded into the Integer.
            Dim d As Integer = 10 / g.Transform.Elements(0)
            ' Subtracting half of d centers the square on its point: with Pi at (100, 40) and d of
            ' 10, pp is (95, 35), so the square spans 95 to 105.
            Dim pp As Point = New Point(Pi.X - d / 2, Pi.Y - d / 2)
            Dim pm As Point = New Point(0.5 * (Pi.X + Pj.X) - d / 2, 0.5 * (Pi.Y + Pj.Y) - d / 2)
            Dim pq As Point = New Point(Pj.X - d / 2, Pj.Y - d / 2)

            g.FillRectangle(Brushes.Blue, New System.Drawing.Rectangle(pp, New System.Drawing.Size(d, d)))
            ' The middle grip is 1.2 times larger but keeps the half-d offset, so with d of 10 it
            ' is 12 wide and reaches 7 past the midpoint on the right and bottom.
            g.FillRectangle(Brushes.Aquamarine, New System.Drawing.Rectangle(pm, New System.Drawing.Size(d * 1.2, d * 1.2)))
            g.FillRectangle(Brushes.Blue, New System.Drawing.Rectangle(pq, New System.Drawing.Size(d, d)))
            ' Red squares for selected grips are drawn last and at the larger size, so they fully
            ' cover the square beneath.
            If Sel_i Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pp, New System.Drawing.Size(d * 1.2, d * 1.2)))
            If Sel_m Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pm, New System.Drawing.Size(d * 1.2, d * 1.2)))
            If Sel_j Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pq, New System.Drawing.Size(d * 1.2, d * 1.2)))
        End If
    End Sub
End Class
Public Class ELLISSE_VUOTA
    Inherits CALNEVEX.Primitive
    Public Sub New()

    End Sub
    Public Overrides Sub Draw(g As System.Drawing.Graphics)
        Dim Pen As System.Drawing.Pen = New Pen(Me.Color, sp)
        ' Tipolinea must match one of these exact strings; any other value leaves the pen at its
        ' default solid style.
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
        g.DrawEllipse(Pen, New System.Drawing.Rectangle(Me.Location, Me.Size))
        Pen.Dispose()
        If Me.Highlight Or Me.selezionata Then
            Dim P As New Pen(Color.Red, 2)
            P.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawEllipse(P, New System.Drawing.Rectangle(Location, Size))
            P.Dispose()
            ' The overlay below uses the same sizes, offsets and drawing order as the filled
            ' ellipse.
            Dim d As Integer = 10 / g.Transform.Elements(0)
            Dim pp As Point = New Point(Pi.X - d / 2, Pi.Y - d / 2)
            Dim pm As Point = New Point(0.5 * (Pi.X + Pj.X) - d / 2, 0.5 * (Pi.Y + Pj.Y) - d / 2)
            Dim pq As Point = New Point(Pj.X - d / 2, Pj.Y - d / 2)

            g.FillRectangle(Brushes.Blue, New System.Drawing.Rectangle(pp, New System.Drawing.Size(d, d)))
            g.FillRectangle(Brushes.Aquamarine, New System.Drawing.Rectangle(pm, New System.Drawing.Size(d * 1.2, d * 1.2)))
            g.FillRectangle(Brushes.Blue, New System.Drawing.Rectangle(pq, New System.Drawing.Size(d, d)))
            If Sel_i Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pp, New System.Drawing.Size(d * 1.2, d * 1.2)))
            If Sel_m Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pm, New System.Drawing.Size(d * 1.2, d * 1.2)))
            If Sel_j Then g.FillRectangle(Brushes.Red, New System.Drawing.Rectangle(pq, New System.Drawing.Size(d * 1.2, d * 1.2)))
        End If
    End Sub
End Class
