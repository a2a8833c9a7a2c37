''' <summary>
''' Geometric properties of a plane polygon, from its vertices in section coordinates (Y up).
''' The polygon is open: the last vertex joins the first one implicitly.
''' </summary>
Module Proprietà

    ''' <summary>
    ''' Fills slots 1 to 14 of p; slots 0 and 15 are left as they are.
    ''' 1 A, 2 Sx = ∫y dA, 3 Sy = ∫x dA, 4 Ix = ∫y² dA, 5 Iy = ∫x² dA, 6 Ixy = ∫xy dA (global axes),
    ''' 7 xg, 8 yg, 9 Ixg, 10 Iyg, 11 Ixyg (centroidal), 12 Iξ, 13 Iη (principal), 14 θ in degrees.
    ''' A and every moment carry the orientation sign: positive counter-clockwise, negative
    ''' clockwise (Ordina_vertici relies on it to tell solids from holes). xg, yg and θ do not
    ''' depend on it. Fewer than three vertices or a zero area give finite values, never NaN.
    ''' </summary>
    Public Sub Proprietà_singolo(ByVal pts As PointF(), ByRef p As Double())
        Dim A, Sx, Sy, Ix, Iy, Ixy As Double
        Dim n As Integer = 0
        If pts IsNot Nothing Then n = pts.Length
        If p Is Nothing OrElse p.Length < 16 Then ReDim Preserve p(15)

        ' Green's theorem over each edge i -> j, with c = xi·yj - xj·yi (twice the signed area of
        ' the triangle origin, i, j).
        For i As Integer = 0 To n - 1
            Dim j As Integer = (i + 1) Mod n
            Dim xi As Double = pts(i).X, yi As Double = pts(i).Y
            Dim xj As Double = pts(j).X, yj As Double = pts(j).Y
            Dim c As Double = xi * yj - xj * yi
            A += c
            Sx += (yi + yj) * c
            Sy += (xi + xj) * c
            Ix += (yi * yi + yi * yj + yj * yj) * c
            Iy += (xi * xi + xi * xj + xj * xj) * c
            Ixy += (xi * yj + 2 * xi * yi + 2 * xj * yj + xj * yi) * c
        Next
        A /= 2
        Sx /= 6
        Sy /= 6
        Ix /= 12
        Iy /= 12
        Ixy /= 24

        ' A degenerate polygon (no points, a point, a segment, collinear points) has no centroid:
        ' the plain mean of the vertices is used instead. The tolerance is relative to the
        ' extent, so rounding on collinear points does not give a huge centroid.
        Dim xg, yg As Double
        If Math.Abs(A) > 0.000000000001 * Estensione_quadrata(pts) Then
            xg = Sy / A
            yg = Sx / A
        ElseIf n > 0 Then
            A = 0 : Sx = 0 : Sy = 0
            For Each pt As PointF In pts
                xg += pt.X
                yg += pt.Y
            Next
            xg /= n
            yg /= n
        End If

        Dim Ixg As Double = Ix - A * yg * yg
        Dim Iyg As Double = Iy - A * xg * xg
        Dim Ixyg As Double = Ixy - A * xg * yg

        ' The callers' 0.5·Atan(2Ixyg/(Iyg-Ixg)), in -45°..45° (±45° when only Ixg = Iyg); when
        ' every axis is principal (Ixg = Iyg, Ixyg = 0) θ is 0° here, where the callers set 90°.
        Dim teta As Double = If(Iyg = Ixg AndAlso Ixyg = 0, 0, 0.5 * Math.Atan(2 * Ixyg / (Iyg - Ixg)))
        Dim cs As Double = Math.Cos(teta), sn As Double = Math.Sin(teta)

        p(1) = A
        p(2) = Sx
        p(3) = Sy
        p(4) = Ix
        p(5) = Iy
        p(6) = Ixy
        p(7) = xg
        p(8) = yg
        p(9) = Ixg
        p(10) = Iyg
        p(11) = Ixyg
        p(12) = Ixg * cs * cs + Iyg * sn * sn - 2 * Ixyg * sn * cs
        p(13) = Ixg * sn * sn + Iyg * cs * cs + 2 * Ixyg * sn * cs
        p(14) = teta * 180 / Math.PI
    End Sub

    ''' <summary>
    ''' Single version of the above, for the callers that keep Single arrays.
    ''' </summary>
    Public Sub Proprietà_singolo(ByVal pts As PointF(), ByRef p As Single())
        Dim d(15) As Double
        Proprietà_singolo(pts, d)
        If p Is Nothing OrElse p.Length < 16 Then ReDim Preserve p(15)
        For k As Integer = 1 To 14
            p(k) = CSng(d(k))
        Next
    End Sub

    ''' <summary>
    ''' Signed shoelace area: positive counter-clockwise, negative clockwise.
    ''' </summary>
    Public Function Calcola_area(ByVal pts As PointF()) As Single
        Dim d(15) As Double
        Proprietà_singolo(pts, d)
        Return CSng(d(1))
    End Function

    ''' <summary>
    ''' Square of the larger side of the bounding box (0 with no points).
    ''' </summary>
    Private Function Estensione_quadrata(ByVal pts As PointF()) As Double
        If pts Is Nothing OrElse pts.Length = 0 Then Return 0
        Dim minX As Double = pts(0).X, maxX As Double = pts(0).X
        Dim minY As Double = pts(0).Y, maxY As Double = pts(0).Y
        For Each pt As PointF In pts
            minX = Math.Min(minX, pt.X) : maxX = Math.Max(maxX, pt.X)
            minY = Math.Min(minY, pt.Y) : maxY = Math.Max(maxY, pt.Y)
        Next
        Dim L As Double = Math.Max(maxX - minX, maxY - minY)
        Return L * L
    End Function

End Module
