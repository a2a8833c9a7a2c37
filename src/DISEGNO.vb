' Geometry and drawing helpers for a zoomable Graphics surface: a bearing between two points, a
' centroid marker, a dimension line, a dashed grid, offset polygon vertices, a filled rectangle, a
' pair of axes and an integer point run between two points. Sizes meant to look fixed on screen
' are divided by the transform's first element, so the caller's zoom must already be set. Routines
' that negate Y take Y-up data and draw it on the Y-down surface.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms

Imports System.Reflection


Module DISEGNO

    ''' <summary>
    ''' Returns the bearing in radians from PUNTO1 to PUNTO2, measured from the positive Y axis
    ''' towards positive X, from 0 to 2π. Atan of the absolute ratio gives the acute angle, and the
    ''' four tests place it in its quadrant. Example: a difference of (1, −1) gives alfa = π/4 and a
    ''' result of 3π/4.
    ''' </summary>
    Public Function Azimut(ByVal PUNTO1 As PointF, ByVal PUNTO2 As PointF) As Single
        Dim alfa As Single
        Dim deltaX As Single
        Dim deltaY As Single
        deltaX = PUNTO2.X - PUNTO1.X
        deltaY = PUNTO2.Y - PUNTO1.Y
        ' A zero deltaY becomes a tiny positive value, so a point to the right gives nearly π/2
        ' and one to the left nearly 3π/2.
        If deltaY = 0 Then deltaY = 0.000001
        alfa = Math.Atan(Abs(deltaX) / Abs(deltaY))
        ' When deltaX is exactly 0, a point straight above keeps the Single default of 0 and a
        ' point straight below gets π.
        If deltaX > 0 And deltaY > 0 Then Azimut = alfa
        If deltaX >= 0 And deltaY < 0 Then Azimut = PI - alfa
        If deltaX < 0 And deltaY < 0 Then Azimut = PI + alfa
        If deltaX < 0 And deltaY > 0 Then Azimut = 2 * PI - alfa
    End Function

    Public Sub Disegna_baricentro(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal numero As Integer, ByVal baricentro As PointF)
        Using tr As Matrix = e.Graphics.Transform
            ' Dividing by the transform's X scale keeps the 6-unit dot and the 9-point label the
            ' same size on screen; at scale 2 the dot is 3 world units wide.
            e.Graphics.FillEllipse(Brushes.DarkRed, baricentro.X - 3 / (tr.Elements(0)), baricentro.Y - 3 / (tr.Elements(0)), 6 / (tr.Elements(0)), 6 / (tr.Elements(0)))
            Using fnt As New Font("Arial", 9 / (tr.Elements(0)), FontStyle.Regular), br As New SolidBrush(Color.Blue)
                e.Graphics.DrawString("G" & numero, fnt, br, baricentro.X, baricentro.Y)
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Draws a dimension line beside PUNTO1–PUNTO2, shifted sideways by offset and extended by d_a
    ''' past each end, and writes the distance with CInt(formato) decimals. It then adds a tick and
    ''' a dot at each shifted end.
    ''' </summary>
    Public Sub QuotaX(ByVal e As Graphics, ByVal PUNTO1 As PointF, ByVal PUNTO2 As PointF, ByVal offset As Single, ByVal d_a As Single, ByVal font As String, ByVal fontsize As Single, ByVal testo As String, ByVal colore_penna As Color, ByVal colore_testo As Color, ByVal formato As String)
        Dim diagonale As Double, alfa As Single
        Dim x1 As Single, x4 As Single, y1 As Single, y4 As Single
        Dim dimensione As Single = Abs(fontsize)
        Dim cubo As Pen = New Pen(colore_penna, 0.0001)
        Dim Cubo_s As SolidBrush = New SolidBrush(colore_penna)
        Dim testo_c As SolidBrush = New SolidBrush(colore_testo)
        Dim fnt As Font = New Font(font, dimensione, FontStyle.Bold)
        Dim deltax As Single
        deltax = (PUNTO2.X - PUNTO1.X)
        If deltax = 0 Then deltax = 0.000001
        alfa = Math.Atan((PUNTO2.Y - PUNTO1.Y) / (deltax))
        diagonale = Math.Sqrt((PUNTO2.Y - PUNTO1.Y) ^ 2 + (PUNTO2.X - PUNTO1.X) ^ 2)
        ' Traced through both tests, traslazione equals offset whenever the X coordinates differ,
        ' and −offset when they are equal.
        If PUNTO2.X <= PUNTO1.X Then offset = -offset
        Dim traslazione As Single
        If PUNTO2.X >= PUNTO1.X Then traslazione = offset Else traslazione = -offset
        ' (sin alfa, −cos alfa) is perpendicular to the segment, so traslazione moves the line
        ' sideways and d_a extends it along the segment. Example: PUNTO1 (0,0), PUNTO2 (10,0),
        ' offset 2 and d_a 1 draw from (−1,−2) to (11,−2).
        x1 = PUNTO1.X + traslazione * Math.Sin(alfa) - d_a * Math.Cos(alfa)
        y1 = PUNTO1.Y - traslazione * Math.Cos(alfa) - d_a * Math.Sin(alfa)
        x4 = PUNTO2.X + traslazione * Math.Sin(alfa) + d_a * Math.Cos(alfa)
        y4 = PUNTO2.Y - traslazione * Math.Cos(alfa) + d_a * Math.Sin(alfa)
        e.DrawLine(cubo, x1, y1, x4, y4)
        Dim xtesto As Single = 0
        Dim ytesto As Single = 0
        ' Each rotation is undone before its translation, the reverse of the order applied, so the
        ' caller's transform returns to what it was.
        e.TranslateTransform(0.5 * (x1 + x4) - xtesto, 0.5 * (y1 + y4) - ytesto)
        e.RotateTransform(alfa * 180 / PI)
        e.DrawString(FormatNumber(diagonale, CInt(formato)), fnt, testo_c, -10, 0)
        e.RotateTransform(-alfa * 180 / PI)
        e.TranslateTransform(-(0.5 * (x1 + x4) - xtesto), -(0.5 * (y1 + y4) - ytesto))

        ' In the frame rotated by alfa, the stroke from −d_a to d_a is perpendicular to the line
        ' and centred on the shifted end point, not on the extended end.
        e.TranslateTransform(PUNTO1.X + traslazione * Math.Sin(alfa), PUNTO1.Y - traslazione * Math.Cos(alfa))
        e.RotateTransform(alfa * 180 / PI)
        e.DrawLine(cubo, 0, -d_a, 0, d_a)
        e.RotateTransform(-alfa * 180 / PI)
        e.TranslateTransform(-(PUNTO1.X + traslazione * Math.Sin(alfa)), -(PUNTO1.Y - traslazione * Math.Cos(alfa)))

        e.TranslateTransform(PUNTO2.X + traslazione * Math.Sin(alfa), PUNTO2.Y - traslazione * Math.Cos(alfa))
        e.RotateTransform(alfa * 180 / PI)
        e.DrawLine(cubo, 0, -d_a, 0, d_a)
        e.RotateTransform(-alfa * 180 / PI)
        e.TranslateTransform(-(PUNTO2.X + traslazione * Math.Sin(alfa)), -(PUNTO2.Y - traslazione * Math.Cos(alfa)))

        ' These are recomputed without the d_a extension, so the dots of diameter d_a/2 sit where
        ' the ticks cross the line.
        x1 = PUNTO1.X + traslazione * Math.Sin(alfa)
        y1 = PUNTO1.Y - traslazione * Math.Cos(alfa)
        x4 = PUNTO2.X + traslazione * Math.Sin(alfa)
        y4 = PUNTO2.Y - traslazione * Math.Cos(alfa)
        e.FillEllipse(Cubo_s, x1 - d_a / 4, y1 - d_a / 4, d_a / 2, d_a / 2)
        e.FillEllipse(Cubo_s, x4 - d_a / 4, y4 - d_a / 4, d_a / 2, d_a / 2)
        cubo.Dispose()
        Cubo_s.Dispose()
        testo_c.Dispose()
        fnt.Dispose()

    End Sub

    ''' <summary>
    ''' Draws dashed grid lines every passo units across a Wbox by Hbox screen box centred on (sx,
    ''' sy), with labels only when testo_griglia is True. Screen sizes are divided by scala: Wbox
    ''' 800 at scala 2 spans 400 units. passo must be positive, since a zero Step never ends the
    ''' loops. The caller's pen keeps the dash pattern set here.
    ''' </summary>
    Sub Disegna_griglia(penna As Pen, e As PaintEventArgs, passo As Single, sx As Single, sy As Single, colorenumeri As SolidBrush, fontsize As Integer, font As String, scala As Single, Wbox As Single, Hbox As Single)
        Dim dashValues As Single() = {3 / scala, 3 / scala}
        penna.DashPattern = dashValues

        Dim fnt As Font = New Font(font, fontsize / scala, FontStyle.Regular)

        Dim base As Single = Wbox / scala, altezza As Single = Hbox / scala

        For i As Single = -altezza / 2 To altezza / 2 Step passo
            e.Graphics.DrawLine(penna, -base / 2 + sx, -i + sy, base / 2 + sx, -i + sy)
            ' CInt("0.0") is 0, so labels print no decimals; row i is drawn at −i + sy but
            ' labelled i − sy.
            If testo_griglia Then e.Graphics.DrawString(FormatNumber(i - sy, CInt("0.0")), fnt, colorenumeri, -base / 2 + 8 / scala + sx, -i + sy)
        Next

        For i As Single = -base / 2 To base / 2 Step passo
            e.Graphics.DrawLine(penna, i + sx, altezza / 2 + sy, i + sx, -altezza / 2 + sy)
            If testo_griglia Then e.Graphics.DrawString(FormatNumber(i + sx, CInt("0.0")), fnt, colorenumeri, i + sx, altezza / 2 + sy - 20 / scala)
        Next
    End Sub

    ''' <summary>
    ''' Writes to punti_staffa a copy of vertices 1 to NNVERTICI, each moved along the bisector of
    ''' its two edges by offset/sin(Beta), which keeps it offset from both edge lines. Neighbours
    ''' are read at i ± 1, so entries 0 to NNVERTICI + 1 must exist. The array is a reference, so
    ''' the writes reach the caller. A vertex that throws is skipped and keeps its old entry.
    ''' </summary>
    Public Sub Poligono_offset(NNVERTICI As Integer, ByVal punti_sezione() As PointF, ByVal punti_staffa() As PointF, offset As Double)
        Dim i As Integer
        Dim Beta, gamma, gammapiu, gammameno, x, x_avanti, x_indietro, y, y_avanti, y_indietro As Double
        For i = 1 To NNVERTICI
            Try
                x = punti_sezione(i).X
                y = -punti_sezione(i).Y
                x_avanti = punti_sezione(i + 1).X
                y_avanti = -punti_sezione(i + 1).Y
                x_indietro = punti_sezione(i - 1).X
                y_indietro = -punti_sezione(i - 1).Y
                ' The three cases are separate Ifs, so when a neighbour shares the vertex's Y more
                ' than one case can match, and the last one sets the result.
                If (y_indietro >= y And y <= y_avanti) Or (y_indietro <= y And y >= y_avanti) Then      'quadranti 1 e 3
                    ' Both neighbours lie on one side. Atan2 keeps the direction of each, and the
                    ' vertex moves along their bisector.
                    gammapiu = Atan2(y_indietro - y, x_indietro - x)
                    gammameno = Atan2(y_avanti - y, x_avanti - x)
                    ' Example: the apex of a triangle with the previous vertex 5 left and 8 below
                    ' and the next one 5 right and 8 below. Then gammapiu = -122°, gammameno =
                    ' -58° and Beta = 32°, so the vertex moves straight down by offset/sin(32°),
                    ' which is 1.887·offset.
                    Beta = (gammameno - gammapiu) / 2
                    punti_staffa(i).X = x + offset / Sin(Beta) * Cos(Beta + gammapiu)
                    punti_staffa(i).Y = -y - offset / Sin(Beta) * Sin(Beta + gammapiu)
                End If
                If y_indietro <= y And y <= y_avanti Then      'quadrante 4
                    ' Double division by zero gives an infinity, so a vertical neighbour yields
                    ' ±π/2. A neighbour on the vertex gives NaN, which the next lines turn into 0.
                    ' gammameno is measured from the vertical, hence the π/2 in Beta.
                    gammapiu = Atan((y_indietro - y) / (x_indietro - x))
                    gammameno = Atan((x_avanti - x) / (y_avanti - y))
                    If y_indietro - y = 0 And x_indietro - x = 0 Then gammapiu = 0
                    If y_avanti - y = 0 And x_avanti - x = 0 Then gammameno = 0
                    Beta = (PI / 2 - gammameno - gammapiu) / 2
                    punti_staffa(i).X = x + offset / Sin(Beta) * Cos(Beta + gammapiu)
                    punti_staffa(i).Y = -y - offset / Sin(Beta) * Sin(Beta + gammapiu)
                    ' A previous vertex to the left and not above needs Beta and the direction
                    ' built from π − gammapiu.
                    If y_indietro - y <= 0 And x_indietro - x < 0 Then
                        Beta = (PI / 2 - gammameno + (PI - gammapiu)) / 2
                        punti_staffa(i).X = x + offset / Sin(Beta) * Cos(PI - gammapiu - Beta)
                        punti_staffa(i).Y = -y + offset / Sin(Beta) * Sin(PI - gammapiu - Beta)
                    End If
                End If
                If y_indietro >= y And y >= y_avanti Then      'quadrante 2
                    ' This mirrors the case above: the previous edge is measured from the vertical
                    ' and the next from the horizontal. It has its own override for a next vertex
                    ' to the left and not above.
                    gammapiu = Atan((x_indietro - x) / (y_indietro - y))
                    gammameno = Atan((y_avanti - y) / (x_avanti - x))
                    If y_indietro - y = 0 And x_indietro - x = 0 Then gammapiu = 0
                    If y_avanti - y = 0 And x_avanti - x = 0 Then gammameno = 0
                    Beta = (PI / 2 + (PI + gammameno) + gammapiu) / 2
                    punti_staffa(i).X = x - offset / Sin(Beta) * Cos(PI + gammameno - Beta)
                    punti_staffa(i).Y = -y + offset / Sin(Beta) * Sin(PI + gammameno - Beta)
                    If y_avanti - y <= 0 And x_avanti - x < 0 Then
                        Beta = (PI / 2 + gammameno + gammapiu) / 2
                        punti_staffa(i).X = x - offset / Sin(Beta) * Cos(Beta - gammameno)
                        punti_staffa(i).Y = -y - offset / Sin(Beta) * Sin(Beta - gammameno)
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    '***************************************************
    'Disegna_areole
    '***************************************************
    Public Sub Disegna_areole(ByVal e As PaintEventArgs, ByRef x As Single, ByRef y As Single, ByRef colore As SolidBrush, ByRef Lx As Single, ByRef Ly As Single)
        ' Fills an Lx by Ly rectangle centred on (x, y) with Y negated. punti(0) repeats punti(1),
        ' and the ByRef arguments are only read.
        Dim punti(4) As PointF
        punti(1).X = x - Lx / 2
        punti(1).Y = -(y - Ly / 2)
        punti(2).X = punti(1).X
        punti(2).Y = -(y + Ly / 2)
        punti(3).X = x + Lx / 2
        punti(3).Y = punti(2).Y
        punti(4).X = punti(3).X
        punti(4).Y = punti(1).Y
        punti(0).X = punti(1).X
        punti(0).Y = punti(1).Y
        e.Graphics.FillPolygon(colore, punti)

    End Sub

    ''' <summary>
    ''' Draws X and Y axes at punto, each modulo·scala long, with an arrow at the tip and a letter
    ''' beside it; X points angolo degrees counter-clockwise. Example: angolo 0, modulo 1 and scala
    ''' 50 put the X tip 50 right of punto and the Y tip 50 above it.
    ''' </summary>
    Public Sub Disegna_UCS(ByVal e As PaintEventArgs, ByVal punto As PointF, ByVal angolo As Single, ByVal modulo As Single, ByVal colore As Color, ByVal scala As Single)
        Dim point_Font_dimensions As Single = 11 / (e.Graphics.Transform.Elements(0))
        Dim font_name = "Century Gothic"
        Dim delta_x, delta_y As Single

        'Disegna asse X
        Dim asse As Pen = New Pen(colore, 0.02)
        asse.ScaleTransform(0.5, 0.5)
        Dim modulo_progressivo = modulo
        delta_x = modulo_progressivo * scala * Cos(angolo * PI / 180)
        delta_y = modulo_progressivo * scala * Sin(angolo * PI / 180)

        asse.StartCap = LineCap.ArrowAnchor
        asse.EndCap = LineCap.RoundAnchor

        ' The axis is drawn from tip to origin, so StartCap puts the arrow at the tip; delta_y is
        ' subtracted because screen Y grows downward.
        e.Graphics.DrawLine(asse, punto.X + delta_x, punto.Y - delta_y, punto.X, punto.Y)

        Using fnt As New Font(font_name, point_Font_dimensions, FontStyle.Regular)
            e.Graphics.DrawString("X", fnt, Brushes.Black, punto.X + delta_x + 1 / (e.Graphics.Transform.Elements(0)), punto.Y - delta_y + 2 / (e.Graphics.Transform.Elements(0)))

            ' The Y axis is drawn perpendicular to X, turned 90 degrees counter-clockwise, with the same length.
            e.Graphics.DrawLine(asse, punto.X - delta_y, punto.Y - delta_x, punto.X, punto.Y)

            e.Graphics.DrawString("Y", fnt, Brushes.Black, punto.X - delta_y - 16 / (e.Graphics.Transform.Elements(0)), punto.Y - delta_x - 2 / (e.Graphics.Transform.Elements(0)))
        End Using
        asse.Dispose()

    End Sub

    ''' <summary>
    ''' Returns a List(Of Point) with one integer point per unit step along the longer side,
    ''' max(|Δx|, |Δy|) + 1 points in all; equal points give a single point. When one coordinate is
    ''' equal, no orientation branch applies and the list runs from the smaller value up.
    ''' </summary>
    Public Function PointsToArray(ByVal p1 As Point, ByVal p2 As Point)

        Dim segment As List(Of Point) = New List(Of Point)
        Dim origin As Size = New Size
        If p1.Equals(p2) Then segment.Add(New Point(p1.X, p1.Y)) : Return segment

        ' ^ is left-associative, so (d ^ 2) ^ 0.5 is |d|.
        Dim res_size As Size = New Size((p1.X - p2.X) ^ 2 ^ 0.5, (p1.Y - p2.Y) ^ 2 ^ 0.5)
        If p1.X > p2.X Then
            origin.Width = p2.X
        Else
            origin.Width = p1.X
        End If
        If p1.Y > p2.Y Then
            origin.Height = p2.Y
        Else
            origin.Height = p1.Y
        End If
        Dim i As Integer, j As Integer, ii As Integer, jj As Integer
        If res_size.Width > res_size.Height Then
            ' The other coordinate is rounded, with ties to even: a 4 by 2 box gives (0,0), (1,0),
            ' (2,1), (3,2), (4,2). Equal sides take the second loop.
            For i = 0 To res_size.Width Step 1
                segment.Add(New Point(i, (res_size.Height * i / res_size.Width)))
            Next
        Else
            For j = 0 To res_size.Height Step 1
                segment.Add(New Point((res_size.Width * j / res_size.Height), j))
            Next
        End If
        ' Rising segments are reversed and mirrored, the down-left case is reversed, and the
        ' top-right to bottom-left case is mirrored, so the list starts at p1 in those cases.
        If p1.X < p2.X And p1.Y > p2.Y Then
            segment.Reverse()
            For ii = 0 To segment.Count - 1
                segment(ii) = New Point(res_size.Width - segment(ii).X, segment(ii).Y)
            Next
        ElseIf p1.X > p2.X And p1.Y > p2.Y Then
            segment.Reverse()
        ElseIf p1.X > p2.X And p1.Y < p2.Y Then
            For ii = 0 To segment.Count - 1
                segment(ii) = New Point(res_size.Width - segment(ii).X, segment(ii).Y)
            Next
        End If
        ' Shifting by the minimum corner turns box-relative points into real coordinates.
        For jj = 0 To segment.Count - 1
            segment(jj) = New Point(segment(jj).X + origin.Width, segment(jj).Y + origin.Height)
        Next

        Return segment
    End Function

End Module
