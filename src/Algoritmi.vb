''' <summary>
''' Hit-testing geometry on Single coordinates: checks whether a point lies near another point, a
''' segment, an ellipse inscribed in a box or a polygon, finds a perpendicular foot, and tests
''' whether a segment crosses a circle. PointNearSegment relies on DistToSegment. ItersecaCerchio
''' combines a quadratic discriminant with two triangle angles from Carnot_Angolo, which measures
''' sides through Distanza. FileEsiste1 is a separate check for whether a file exists, built on Dir.
''' The module holds no fields.
''' </summary>
Module Algoritmi

    Public Function PointNearPoint(x1 As Single, y1 As Single, ByVal x2 As Single, y2 As Single, Optional ByVal close_distance As Single = 2) As Boolean
        ' Box test: each axis gap must be within close_distance, so (0,0) and (2,2) count as near
        ' with the default 2 even though they are about 2.83 apart.
        If Math.Abs(x2 - x1) <= close_distance AndAlso Math.Abs(y2 - y1) <= close_distance Then Return True
        Return False
    End Function

    Public Function PointNearSegment(ByVal px As Single, py As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single, Optional ByVal close_distance As Single = 2) As Boolean
        Return DistToSegment(px, py, x1, y1, x2, y2) <= close_distance
    End Function

    Public Function PiedePerpendicolare(ByRef xp As Single, ByRef yp As Single, ByRef x1 As Single, ByRef y1 As Single, ByRef x2 As Single, ByRef y2 As Single) As PointF
        Dim m1 As Single
        Dim m2 As Single

        m1 = x2 - x1
        m2 = y2 - y1

        If m1 = 0 Then m1 = 0.0000001
        If m2 = 0 Then m2 = 0.0000001

        Dim i As Single
        Dim N As Single

        ' Intersects the line through (x1,y1) with direction (m1,m2) and its perpendicular through
        ' (xp,yp); the foot lies on the infinite line and is not clamped to the segment.
        i = -m1 / m2 - m2 / m1
        N = (m1 * y1 - m2 * x1) / m1 - m1 * xp / m2 - yp
        PiedePerpendicolare.X = N / i
        PiedePerpendicolare.Y = -m1 * PiedePerpendicolare.X / m2 + m1 * xp / m2 + yp
        If y1 = y2 Then PiedePerpendicolare.Y = y1
        If x1 = x2 Then PiedePerpendicolare.X = x1
    End Function

    Public Function DistToSegment(ByVal px As Single, py As Single, x1 As Single, y1 As Single, x2 As Single, y2 As Single) As Single
        Dim dx As Single = x2 - x1
        Dim dy As Single = y2 - y1
        If (dx = 0 And dy = 0) Then
            ' It's a point not a line segment.
            dx = px - x1
            dy = py - y1
            Return Math.Sqrt(dx * dx + dy * dy)
        End If

        ' Calculate the t that minimizes the distance.
        Dim t As Single = ((px - x1) * dx + (py - y1) * dy) / (dx * dx + dy * dy)
        ' See if this represents one of the segment's end points or a point in the middle.
        If t < 0 Then
            dx = px - x1
            dy = py - y1
        ElseIf t > 1 Then
            ' Example: segment (0,0)-(10,0) and point (15,3) give t=1.5, so the distance is
            ' measured to (10,0): sqrt(25+9)≈5.83.
            dx = px - x2
            dy = py - y2
        Else
            Dim near_x As Single = x1 + t * dx
            Dim near_y As Single = y1 + t * dy
            dx = px - near_x
            dy = py - near_y
        End If

        Return Math.Sqrt(dx * dx + dy * dy)
    End Function

    Public Function PointNearEllipse(ByVal px As Single, ByVal py As Single, x1 As Single, ByVal y1 As Single, x2 As Single, ByVal y2 As Single, Optional ByVal close_distance As Single = 0) As Boolean
        ' Calculate the axis lengths.
        Dim a As Single = Math.Abs(x2 - x1) / 2 + close_distance
        ' Corners may come in either order. For the box (0,0)-(10,4), a=5, b=2 and the centre is
        ' (5,2), so the point (9,2) gives 16/25=0.64 and is inside.
        Dim b As Single = Math.Abs(y2 - y1) / 2 + close_distance
        ' Translate to center the ellipse at the origin.
        px -= (x2 + x1) / 2
        py -= (y2 + y1) / 2
        ' See if the point is inside the ellipse.
        Return (px * px / (a * a) + py * py / (b * b) <= 1)
    End Function

    Function PointNearPolygon(ByVal x As Single, ByVal y As Single, ByVal pgon_pts() As PointF) As Boolean
        ' Make a path.
        Using path As New Drawing2D.GraphicsPath(Drawing2D.FillMode.Alternate)
        ' With Alternate fill, areas that self-overlapping edges cover an even number of times
        ' count as outside.
        path.AddPolygon(pgon_pts)

        ' Make a region.
        Using region As New Region(path)

        ' See if the point is in the region.
        Return region.IsVisible(x, y)
        End Using
        End Using
    End Function

    Public Function ItersecaCerchio(ByVal P1 As PointF, ByVal P2 As PointF, ByVal P0 As PointF, ByVal Raggio As Single) As Boolean
        Dim M As Single, AA As Single, BB As Single, CC As Single
        Dim dX As Single, dY As Single
        dY = -P0.Y
        dX = -P0.X
        ' AA and BB become |P1-P0|²-R² and |P2-P0|²-R², and M becomes (P1-P0)·(P2-P0)-R².
        CC = P0.X ^ 2 + P0.Y ^ 2 - Raggio ^ 2

        AA = P1.X ^ 2 + P1.Y ^ 2 + dY * (P1.Y + P1.Y)
        AA = AA + dX * (P1.X + P1.X) + CC
        BB = P2.X ^ 2 + P2.Y ^ 2 + dY * (P2.Y + P2.Y)
        BB = BB + dX * (P2.X + P2.X) + CC
        M = P1.X * P2.X + P1.Y * P2.Y + dY * (P1.Y + P2.Y)
        M = M + dX * (P1.X + P2.X) + CC

        Dim A As Single, B As Single, C As Single
        ' Along P1+t(P2-P1), the squared distance minus R² is A·t²+2B·t+C, so delta>0 means the
        ' infinite line cuts the circle twice.
        A = BB - 2 * M + AA
        B = M - AA
        C = AA
        Dim delta As Single
        delta = B ^ 2 - A * C

        ItersecaCerchio = False
        ' Angles of at most 90° at P1 and at P2 put P0's projection between the endpoints.
        If (delta > 0) And Carnot_Angolo(P1, P2, P0, 1) <= Math.PI / 2 And Carnot_Angolo(P1, P2, P0, 2) <= Math.PI / 2 Then
            ItersecaCerchio = True
        End If

    End Function

    Public Function Carnot_Angolo(ByRef P1 As PointF, ByRef P2 As PointF, ByRef P3 As PointF, ByRef vertice As Integer) As Single
        Dim p_A As Single = Distanza(P2, P3)
        Dim p_B As Single = Distanza(P1, P3)
        Dim p_C As Single = Distanza(P1, P2)

        Select Case vertice
            Case 1
                ' Law of cosines. For P1(0,0), P2(4,0), P3(0,3): (9+16-25)/24=0, so the result is
                ' π/2. A vertice outside 1-3 returns 0.
                Carnot_Angolo = Math.Acos((p_B ^ 2 + p_C ^ 2 - p_A ^ 2) / (2 * p_B * p_C))
            Case 2
                Carnot_Angolo = Math.Acos((p_A ^ 2 + p_C ^ 2 - p_B ^ 2) / (2 * p_A * p_C))
            Case 3
                Carnot_Angolo = Math.Acos((p_A ^ 2 + p_B ^ 2 - p_C ^ 2) / (2 * p_A * p_B))
        End Select
    End Function
    Public Function Distanza(ByRef p1 As PointF, ByRef p2 As PointF) As Single
        Distanza = Math.Sqrt((p1.X - p2.X) ^ 2 + (p1.Y - p2.Y) ^ 2)
    End Function

    Public Function FileEsiste1(ByVal FileDaControllare As String) As Boolean
        ' A bad path leaves NomeTrovato empty and Err set, so the result stays False.
        On Error Resume Next
        Dim NomeTrovato As String
        FileEsiste1 = False
        NomeTrovato = Dir(FileDaControllare)
        If (NomeTrovato <> "") And Err.Number = 0 Then FileEsiste1 = True
    End Function

End Module
