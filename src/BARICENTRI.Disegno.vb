' Computes the composite section properties of the polygons in POLIGONI and paints them on Box1.
' Aggiorna_proprietà_inerziali has Proprietà.Proprietà_singolo fill each polygon's own area,
' centroid and moments. It then sums these into two sets of form-level totals: the _N set gives
' every polygon weight 1, and the _O set weights each polygon by its modulus ratio to the polygon
' selected in cmbOMO. Box1_Paint calls it at the start of each repaint and draws the polygons,
' edge dimensions, the polygon being drawn, the centroid of each checked set with its principal
' axes and inertia ellipse, and the grid; then it calls Stampa_risultati. Cattura_snap moves a
' point onto a nearby grid node.
Imports System.Drawing.Drawing2D

Partial Public Class BARICENTRI
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'VARIABILI DI FUNZIONE

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'VARIABILI PROPRIETA' INERZIALI

    Private Sub Aggiorna_proprietà_inerziali()

        ' Ordina_vertici runs before any vertex is read, so the per-polygon properties below come
        ' from the vertex order it leaves. The sums further down add each Area with its sign, so a
        ' polygon with a negative Area lowers the totals.
        Ordina_vertici()

        ' Both sets of accumulators are reset on every call, because the loops below only add to
        ' them and this routine runs on every repaint.
        A_N = 0
        Sx_N = 0
        Sy_N = 0
        Ixg_N = 0
        Iyg_N = 0
        IxyG_N = 0
        Ix_N = 0
        Iy_N = 0
        Ixy_N = 0

        A_O = 0
        Sx_O = 0
        Sy_O = 0
        Ixg_O = 0
        Iyg_O = 0
        IxyG_O = 0
        Ix_O = 0
        Iy_O = 0
        Ixy_O = 0

        Try
            ' If cmbOMO has no valid selection, the index throws and the empty Catch leaves E_omo
            ' with the value it already had, so the homogenized totals use the previous reference
            ' modulus.
            E_omo = POLIGONI(cmbOMO.SelectedIndex).ModuloElastico
        Catch ex As Exception

        End Try

        '********************************************************************************
        'CALCOLO L'AREA E IL BARICENTRO DEL SINGOLO POLIGONO
        '-> PER DIFFERENZA, NEL CASO DI ANELLI, L'AREA INTERNA VERRÀ SOTTRATTA ALL'AREA ESTERNA.
        For Each poligono_singolo As DominioPoligonale In POLIGONI

            ' The vertices are copied into PointF values because Proprietà_singolo takes a PointF
            ' array.
            Dim points As New List(Of PointF)
            For Each vertice_singolo As Vertice In poligono_singolo.Vertici
                points.Add(New PointF(vertice_singolo.X, vertice_singolo.Y))
            Next
            ' Proprietà_singolo fills this 16-slot array, and only slots 1 and 4 to 11 are read.
            ' Slot 1 is the area, 7 and 8 the centroid, 9 to 11 the moments about the polygon's
            ' own centroid (transferred below), and 4 to 6 the moments that are summed without
            ' transfer.
            Dim proprieta_inerziali(0 To 15) As Single
            Proprietà.Proprietà_singolo(points.ToArray, proprieta_inerziali)
            poligono_singolo.Area = proprieta_inerziali(1)
            poligono_singolo.xg = proprieta_inerziali(7)
            poligono_singolo.yg = proprieta_inerziali(8)
            poligono_singolo.Ixg = proprieta_inerziali(9)
            poligono_singolo.Iyg = proprieta_inerziali(10)
            poligono_singolo.Ixyg = proprieta_inerziali(11)
            poligono_singolo.Ix = proprieta_inerziali(4)
            poligono_singolo.Iy = proprieta_inerziali(5)
            poligono_singolo.Ixy = proprieta_inerziali(6)
        Next

        '*******************************************************************************
        'CALCOLO L'AREA E IL BARICENTRO OMOGENIZZATI
        For Each poligono_singolo As DominioPoligonale In POLIGONI
            ' A Foro keeps weight 1 whatever its modulus, so it adds its signed area unscaled to
            ' the homogenized totals.
            If poligono_singolo.Foro Then
                A_O += poligono_singolo.Area
                Sx_O += poligono_singolo.Area * poligono_singolo.yg
                Sy_O += poligono_singolo.Area * poligono_singolo.xg
            Else
                ' Weight is ModuloElastico / E_omo. For example, with E_omo 210000, a polygon with
                ' modulus 30000 and Area 100 adds about 14.29 to A_O, and a polygon with the
                ' reference modulus adds its full area.
                A_O += poligono_singolo.Area * (poligono_singolo.ModuloElastico / E_omo)
                Sx_O += poligono_singolo.Area * poligono_singolo.yg * (poligono_singolo.ModuloElastico / E_omo)
                Sy_O += poligono_singolo.Area * poligono_singolo.xg * (poligono_singolo.ModuloElastico / E_omo)
            End If
        Next
        ' The centroid is first moment over area, and Sx pairs with yg because it is the moment
        ' about the x axis. Example: areas 10 at yg 0 and 30 at yg 4 give Sx 120 and A 40, so Yg
        ' is 3.
        Xg_O = Sy_O / A_O
        Yg_O = Sx_O / A_O
        'CALCOLO LE INERZIE OMOGENEIZZATE
        For Each poligono_singolo As DominioPoligonale In POLIGONI
            ' This is the parallel-axis transfer from each part's own centroid to the composite
            ' centroid, weighted by the modulus ratio, which is 1 for a Foro as in its area.
            Dim rapporto As Single = If(poligono_singolo.Foro, 1, poligono_singolo.ModuloElastico / E_omo)
            Ixg_O += rapporto * (poligono_singolo.Ixg + poligono_singolo.Area * ((Yg_O - poligono_singolo.yg) ^ 2))
            Iyg_O += rapporto * (poligono_singolo.Iyg + poligono_singolo.Area * ((Xg_O - poligono_singolo.xg) ^ 2))
            IxyG_O += rapporto * (poligono_singolo.Ixyg + poligono_singolo.Area * (Xg_O - poligono_singolo.xg) * (Yg_O - poligono_singolo.yg))
            ' These three are summed with the weight but with no transfer term, unlike the
            ' centroidal moments above.
            Ix_O += rapporto * (poligono_singolo.Ix)
            Iy_O += rapporto * (poligono_singolo.Iy)
            Ixy_O += rapporto * (poligono_singolo.Ixy)
        Next
        'CALCOLO IL TETA (ANGOLO DI INCLINAZIONE DEGLI ASSI PRINCIPALI CENTRALI DI INERZIA)
        If (Ixg_O - Iyg_O) = 0 And IxyG_O = 0 Then
            ' Every axis is principal, and θ is fixed at π/2 (90°). With IxyG ≠ 0 the division
            ' below gives ±∞, so θ is ±45°.
            Teta_O = Math.Atan(1) * 2
        Else
            ' Worked example: Ixg 100, Iyg 50 and IxyG 25 give 2·25/(50−100) = −1, atan = −π/4, so
            ' Teta is −π/8 (−22.5°).
            Teta_O = 0.5 * Math.Atan((2 * IxyG_O) / (Iyg_O - Ixg_O))
        End If
        '...E GLI ALTRI MOMENTI D'INERZIA PRINCIPALI
        Iu_O = Ixg_O * Math.Cos(Teta_O) ^ 2 + Iyg_O * Math.Sin(Teta_O) ^ 2 - 2 * IxyG_O * Math.Sin(Teta_O) * Math.Cos(Teta_O)
        ' Continuing the example: cos² ≈ 0.854, sin² ≈ 0.146 and sin·cos ≈ −0.354, so Iu ≈ 110.36
        ' and Iv ≈ 39.64. Their sum stays at Ixg + Iyg = 150.
        Iv_O = Ixg_O * Math.Sin(Teta_O) ^ 2 + Iyg_O * Math.Cos(Teta_O) ^ 2 + 2 * IxyG_O * Math.Sin(Teta_O) * Math.Cos(Teta_O)
        '...E I RAGGI DI GIRAZIONE PRINCIPALI
        Teta_O = Teta_O * 180 / Math.PI
        ' Teta_O was converted to degrees only after Iu and Iv, because Math.Sin and Math.Cos need
        ' radians while RotateTransform in Box1_Paint takes degrees. Ru, drawn as the semi-axis
        ' along the rotated x axis (u), is the radius of gyration about v, so it comes from Iv,
        ' and Rv comes from Iu.
        Ru_O = Math.Sqrt(Iv_O / A_O)
        Rv_O = Math.Sqrt(Iu_O / A_O)

        '*******************************************************************************
        'CALCOLO L'AREA E IL BARICENTRO NON OMOGENIZZATI
        For Each poligono_singolo As DominioPoligonale In POLIGONI
            ' Here Foro and ModuloElastico are ignored, so every polygon enters with weight 1 and
            ' its signed area.
            A_N += poligono_singolo.Area
            Sx_N += poligono_singolo.Area * poligono_singolo.yg
            Sy_N += poligono_singolo.Area * poligono_singolo.xg
        Next
        ' Same centroid rule as the homogenized set, but on the unweighted sums.
        Xg_N = Sy_N / A_N
        Yg_N = Sx_N / A_N
        'CALCOLO LE INERZIE NON OMOGENEIZZATE
        For Each poligono_singolo As DominioPoligonale In POLIGONI

            ' Same parallel-axis transfer as the _O loop, to the unweighted centroid Xg_N, Yg_N.
            Ixg_N += poligono_singolo.Ixg + poligono_singolo.Area * ((Yg_N - poligono_singolo.yg) ^ 2)
            Iyg_N += poligono_singolo.Iyg + poligono_singolo.Area * ((Xg_N - poligono_singolo.xg) ^ 2)
            IxyG_N += poligono_singolo.Ixyg + poligono_singolo.Area * (Xg_N - poligono_singolo.xg) * (Yg_N - poligono_singolo.yg)
            Ix_N += poligono_singolo.Ix
            Iy_N += poligono_singolo.Iy
            Ixy_N += poligono_singolo.Ixy
        Next
        'CALCOLO IL TETA (ANGOLO DI INCLINAZIONE DEGLI ASSI PRINCIPALI CENTRALI DI INERZIA)
        If (Ixg_N - Iyg_N) = 0 And IxyG_N = 0 Then
            ' As in the _O set, equal centroidal moments with zero product moment make every axis
            ' principal, and Teta_N is fixed at π/2.
            Teta_N = Math.Atan(1) * 2
        Else
            Teta_N = 0.5 * Math.Atan((2 * IxyG_N) / (Iyg_N - Ixg_N))
        End If
        '...E GLI ALTRI MOMENTI D'INERZIA PRINCIPALI
        Iu_N = Ixg_N * Math.Cos(Teta_N) ^ 2 + Iyg_N * Math.Sin(Teta_N) ^ 2 - 2 * IxyG_N * Math.Sin(Teta_N) * Math.Cos(Teta_N)
        Iv_N = Ixg_N * Math.Sin(Teta_N) ^ 2 + Iyg_N * Math.Cos(Teta_N) ^ 2 + 2 * IxyG_N * Math.Sin(Teta_N) * Math.Cos(Teta_N)
        '...E I RAGGI DI GIRAZIONE PRINCIPALI
        Teta_N = Teta_N * 180 / Math.PI
        ' Ru_N comes from Iv_N and Rv_N from Iu_N, for the same reason as in the _O set.
        Ru_N = Math.Sqrt(Iv_N / A_N)
        Rv_N = Math.Sqrt(Iu_N / A_N)

    End Sub
    ''' <summary>
    ''' The older routine has the same formulas, with three differences. The whole body sits in one
    ''' Try, so an exception at any step silently skips every step after it. E_omo is read after the
    ''' per-polygon loop. Each set is recomputed only when its radio button is checked, and each set
    ''' resets only its own accumulators.
    ''' </summary>
    Private Sub Aggiorna_proprietà_inerziali_OLD()

        Try
            Ordina_vertici()

            '********************************************************************************
            'CALCOLO L'AREA E IL BARICENTRO DEL SINGOLO POLIGONO
            '-> PER DIFFERENZA, NEL CASO DI ANELLI, L'AREA INTERNA VERRÀ SOTTRATTA ALL'AREA ESTERNA.
            For Each poligono_singolo As DominioPoligonale In POLIGONI

                Dim points As New List(Of PointF)
                For Each vertice_singolo As Vertice In poligono_singolo.Vertici
                    points.Add(New PointF(vertice_singolo.X, vertice_singolo.Y))
                Next
                Dim proprieta_inerziali(0 To 15) As Single
                Proprietà.Proprietà_singolo(points.ToArray, proprieta_inerziali)
                poligono_singolo.Area = proprieta_inerziali(1)
                poligono_singolo.xg = proprieta_inerziali(7)
                poligono_singolo.yg = proprieta_inerziali(8)
                poligono_singolo.Ixg = proprieta_inerziali(9)
                poligono_singolo.Iyg = proprieta_inerziali(10)
                poligono_singolo.Ixyg = proprieta_inerziali(11)
                poligono_singolo.Ix = proprieta_inerziali(4)
                poligono_singolo.Iy = proprieta_inerziali(5)
                poligono_singolo.Ixy = proprieta_inerziali(6)
            Next
            ' With no valid cmbOMO selection, this throws into the outer Catch, so neither set of
            ' totals is recomputed, although the per-polygon values above are already updated.
            E_omo = POLIGONI(cmbOMO.SelectedIndex).ModuloElastico

            ' The _N totals are left as they were when btnNonOMO is unchecked.
            If btnNonOMO.Checked Then
                A_N = 0
                Sx_N = 0
                Sy_N = 0
                Ixg_N = 0
                Iyg_N = 0
                IxyG_N = 0
                Ix_N = 0
                Iy_N = 0
                Ixy_N = 0
                '*******************************************************************************
                'CALCOLO L'AREA E IL BARICENTRO NON OMOGENIZZATI
                For Each poligono_singolo As DominioPoligonale In POLIGONI
                    A_N += poligono_singolo.Area
                    Sx_N += poligono_singolo.Area * poligono_singolo.yg
                    Sy_N += poligono_singolo.Area * poligono_singolo.xg
                Next
                Xg_N = Sy_N / A_N
                Yg_N = Sx_N / A_N
                'CALCOLO LE INERZIE NON OMOGENEIZZATE
                For Each poligono_singolo As DominioPoligonale In POLIGONI

                    Ixg_N += poligono_singolo.Ixg + poligono_singolo.Area * ((Yg_N - poligono_singolo.yg) ^ 2)
                    Iyg_N += poligono_singolo.Iyg + poligono_singolo.Area * ((Xg_N - poligono_singolo.xg) ^ 2)
                    IxyG_N += poligono_singolo.Ixyg + poligono_singolo.Area * (Xg_N - poligono_singolo.xg) * (Yg_N - poligono_singolo.yg)
                    Ix_N += poligono_singolo.Ix
                    Iy_N += poligono_singolo.Iy
                    Ixy_N += poligono_singolo.Ixy

                Next
                'CALCOLO IL TETA (ANGOLO DI INCLINAZIONE DEGLI ASSI PRINCIPALI CENTRALI DI INERZIA)
                If (Ixg_N - Iyg_N) = 0 And IxyG_N = 0 Then
                    Teta_N = Math.Atan(1) * 2
                Else
                    Teta_N = 0.5 * Math.Atan((2 * IxyG_N) / (Iyg_N - Ixg_N))
                End If
                '...E GLI ALTRI MOMENTI D'INERZIA PRINCIPALI
                Iu_N = Ixg_N * Math.Cos(Teta_N) ^ 2 + Iyg_N * Math.Sin(Teta_N) ^ 2 - 2 * IxyG_N * Math.Sin(Teta_N) * Math.Cos(Teta_N)
                Iv_N = Ixg_N * Math.Sin(Teta_N) ^ 2 + Iyg_N * Math.Cos(Teta_N) ^ 2 + 2 * IxyG_N * Math.Sin(Teta_N) * Math.Cos(Teta_N)
                '...E I RAGGI DI GIRAZIONE PRINCIPALI
                Teta_N = Teta_N * 180 / Math.PI
                Ru_N = Math.Sqrt(Iv_N / A_N)
                Rv_N = Math.Sqrt(Iu_N / A_N)

            End If

            If btnOMO.Checked Then

                A_O = 0
                Sx_O = 0
                Sy_O = 0
                Ixg_O = 0
                Iyg_O = 0
                IxyG_O = 0
                Ix_O = 0
                Iy_O = 0
                Ixy_O = 0

                Dim moltiplicatore As Single
                '*******************************************************************************
                'CALCOLO L'AREA E IL BARICENTRO OMOGENIZZATI
                For Each poligono_singolo As DominioPoligonale In POLIGONI
                    ' Setting moltiplicatore to E_omo for a Foro makes moltiplicatore / E_omo
                    ' equal 1, the same weighting as rapporto in the newer routine.
                    moltiplicatore = poligono_singolo.ModuloElastico
                    If poligono_singolo.Foro Then moltiplicatore = E_omo
                    A_O += poligono_singolo.Area * moltiplicatore / E_omo
                    Sx_O += poligono_singolo.Area * poligono_singolo.yg * moltiplicatore / E_omo
                    Sy_O += poligono_singolo.Area * poligono_singolo.xg * moltiplicatore / E_omo
                Next
                Xg_O = Sy_O / A_O
                Yg_O = Sx_O / A_O
                'CALCOLO LE INERZIE OMOGENEIZZATE
                For Each poligono_singolo As DominioPoligonale In POLIGONI
                    moltiplicatore = poligono_singolo.ModuloElastico
                    If poligono_singolo.Foro Then moltiplicatore = E_omo
                    ' The moment loop uses the same weight as the area loop, so centroid and
                    ' moments are weighted consistently.
                    Ixg_O += moltiplicatore / E_omo * (poligono_singolo.Ixg + poligono_singolo.Area * ((Yg_O - poligono_singolo.yg) ^ 2))
                    Iyg_O += moltiplicatore / E_omo * (poligono_singolo.Iyg + poligono_singolo.Area * ((Xg_O - poligono_singolo.xg) ^ 2))
                    IxyG_O += moltiplicatore / E_omo * (poligono_singolo.Ixyg + poligono_singolo.Area * (Xg_O - poligono_singolo.xg) * (Yg_O - poligono_singolo.yg))
                    Ix_O += moltiplicatore / E_omo * (poligono_singolo.Ix)
                    Iy_O += moltiplicatore / E_omo * (poligono_singolo.Iy)
                    Ixy_O += moltiplicatore / E_omo * (poligono_singolo.Ixy)
                Next
                'CALCOLO IL TETA (ANGOLO DI INCLINAZIONE DEGLI ASSI PRINCIPALI CENTRALI DI INERZIA)
                If (Ixg_O - Iyg_O) = 0 And IxyG_O = 0 Then
                    Teta_O = Math.Atan(1) * 2
                Else
                    Teta_O = 0.5 * Math.Atan((2 * IxyG_O) / (Iyg_O - Ixg_O))
                End If
                '...E GLI ALTRI MOMENTI D'INERZIA PRINCIPALI
                Iu_O = Ixg_O * Math.Cos(Teta_O) ^ 2 + Iyg_O * Math.Sin(Teta_O) ^ 2 - 2 * IxyG_O * Math.Sin(Teta_O) * Math.Cos(Teta_O)
                Iv_O = Ixg_O * Math.Sin(Teta_O) ^ 2 + Iyg_O * Math.Cos(Teta_O) ^ 2 + 2 * IxyG_O * Math.Sin(Teta_O) * Math.Cos(Teta_O)
                '...E I RAGGI DI GIRAZIONE PRINCIPALI
                Teta_O = Teta_O * 180 / Math.PI
                Ru_O = Math.Sqrt(Iv_O / A_O)
                Rv_O = Math.Sqrt(Iu_O / A_O)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The totals are recomputed at the start of every paint, so everything drawn below, and
    ''' Stampa_risultati at the end, uses the current polygons and selections.
    ''' </summary>
    Private Sub Box1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Box1.Paint

        Aggiorna_proprietà_inerziali()

        ' After the transform is set, coordinates are in world units. scala is the X scale factor
        ' (M11) and is used to turn on-screen sizes into world sizes.
        e.Graphics.Transform = _Tranform
        scala = e.Graphics.Transform.Elements(0) 'GET SCALE VALUE IN X DIRECTION

        ' Pen widths are given in world units, because the transform set above also applies to the
        ' pens.
        Dim asse_pen As New Pen(Color.Black, 0.01)
        Dim asse_pen_LIGHT As New Pen(Color.DarkGray, 0.001)

        If AntialiasToolStripMenuItem.Checked Then
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Else
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.None
        End If

        For Each poligono_singolo As DominioPoligonale In POLIGONI

            '***********************************************************************************
            'ACQUISISCO LE QUOTE
            poligono_singolo.Draw(e.Graphics, mnuNumeraVertici.Checked, Vertice_selezionato)

            'Aggiunta quote percorso
            If mnuQuote.Checked Then
                ' For each edge, q and b get opposite signs depending on the sign of the polygon's
                ' Area and on whether the edge runs toward larger or smaller X, and both are
                ' passed to QuotaX.
                Dim q As Single
                Dim b As Single
                For i As Integer = 0 To poligono_singolo.Vertici.Count - 2
                    ' Example: with positive Area, an edge from X 0 to X 10 gets q = −7 and b = 2,
                    ' and the reverse edge gets q = 7 and b = −2. With negative Area, the edge
                    ' from 0 to 10 gets q = 7 and b = 2.
                    If poligono_singolo.Area < 0 Then
                        If poligono_singolo.Vertici(i).X <= poligono_singolo.Vertici(i + 1).X Then
                            q = 7
                            b = 2
                        Else
                            q = -7
                            b = -2
                        End If
                    Else
                        If poligono_singolo.Vertici(i).X >= poligono_singolo.Vertici(i + 1).X Then
                            q = 7
                            b = -2
                        Else
                            q = -7
                            b = 2
                        End If
                    End If

                    ' Y is negated because the section is drawn with Y pointing up while the
                    ' device Y axis points down, as in the other drawing calls here.
                    DISEGNO.QuotaX(e.Graphics, New PointF(poligono_singolo.Vertici(i).X, -poligono_singolo.Vertici(i).Y), New PointF(poligono_singolo.Vertici(i + 1).X, -poligono_singolo.Vertici(i + 1).Y), q, b, "Arial", 1.5, "", Color.Gray, Color.Gray, "0")
                Next

                ' The loop covers edges i to i+1; this block adds the closing edge from the last
                ' vertex back to the first, with the same sign rule.
                If poligono_singolo.Area < 0 Then
                    If poligono_singolo.Vertici(poligono_singolo.Vertici.Count - 1).X <= poligono_singolo.Vertici(0).X Then
                        q = 7
                        b = 2
                    Else
                        q = -7
                        b = -2
                    End If
                Else
                    If poligono_singolo.Vertici(poligono_singolo.Vertici.Count - 1).X >= poligono_singolo.Vertici(0).X Then
                        q = 7
                        b = -2
                    Else
                        q = -7
                        b = 2
                    End If
                End If

                DISEGNO.QuotaX(e.Graphics, New PointF(poligono_singolo.Vertici(poligono_singolo.Vertici.Count - 1).X, -poligono_singolo.Vertici(poligono_singolo.Vertici.Count - 1).Y), New PointF(poligono_singolo.Vertici(0).X, -poligono_singolo.Vertici(0).Y), q, b, "Arial", 1.5, "", Color.Gray, Color.Gray, "0")

            End If
        Next

        ' In polygon-entry mode, a rubber-band segment follows the pointer while Drawing is set,
        ' and the points entered so far are shown as a dashed outline.
        If btnPoligono.Checked Then
            If Drawing Then
                Dim p1 As New PointF(StartPoint.X, StartPoint.Y)
                ' EndPoint is in device coordinates and is converted to world coordinates through
                ' the current transform, while StartPoint is used as it is.
                Dim p2 As PointF = _ZoomActions.PointFromDeviceToAbsolute(EndPoint, _Tranform)
                e.Graphics.DrawLine(New Pen(Color.Gray, 0.1), p1.X, p1.Y, p2.X, p2.Y)
            End If

            ' Dividing by scala makes the pattern lengths shrink as the zoom grows, offsetting the
            ' scale factor applied by the transform.
            Dim dashValues() As Single = {8 / scala, 8 / scala} 'SPAZIO-CARATTERE-SPAZIO-CARATTERE etc... in "scala"
            asse_pen.DashPattern = dashValues 'assegna il tratteggio al pen
            ' At least two points are needed before the outline is drawn. Each point's Y is
            ' negated to match the polygon drawing.
            If curvePoints.Count > 1 Then
                Dim pointsScreen As New List(Of PointF)
                For Each pointScreen As PointF In curvePoints
                    pointsScreen.Add(New PointF(pointScreen.X, -pointScreen.Y))
                Next
                e.Graphics.DrawPolygon(asse_pen, pointsScreen.ToArray)
            End If
        End If

        'DISEGNA_UCS
        If btnRighello.Checked Then DISEGNO.Disegna_UCS(e, New PointF(0, 0), 0, 50 / scala, Color.Red, 1)

        ' A section of zero area has no centroid to draw.
        If (POLIGONI.Count > 0) AndAlso A_N <> 0 Then

            ' Each checked set is drawn on its own, so with both buttons checked, both centroids
            ' and both ellipses appear.
            If btnNonOMO.Checked Then

                Dim bar_xg As Single = Xg_N
                Dim bar_yg As Single = Yg_N
                Dim bar_teta As Single = Teta_N
                Dim bar_Ru As Single = Ru_N
                Dim bar_Rv As Single = Rv_N

                ' Sizes divided by the X scale stay fixed on screen: at scale 4, a width of 8/4 =
                ' 2 world units becomes 8 pixels, giving a dot centred on the centroid.
                e.Graphics.FillEllipse(Brushes.DarkSlateBlue, bar_xg - 4 / e.Graphics.Transform.Elements(0), -bar_yg - 4 / e.Graphics.Transform.Elements(0), 8 / e.Graphics.Transform.Elements(0), 8 / e.Graphics.Transform.Elements(0))
                e.Graphics.DrawString("G", New Font("Arial", 9 / e.Graphics.Transform.Elements(0)), New SolidBrush(Color.Blue), bar_xg + 2 / e.Graphics.Transform.Elements(0), -bar_yg + 2 / e.Graphics.Transform.Elements(0))

                Dim asseG_pen As New Pen(Color.Black, 0.001)
                Dim asseR_pen As New Pen(Color.Red, 0.01)

                Dim dashValues() As Single = {25 / scala, 8 / scala, 5 / scala, 8 / scala, 25 / scala}
                asseG_pen.DashPattern = dashValues

                Try
                    ' The origin moves to the centroid (with Y negated) and the axes are rotated
                    ' by −Teta. The sign is flipped because the Y flip reverses the sense of
                    ' rotation.
                    e.Graphics.TranslateTransform(bar_xg, -bar_yg)
                    e.Graphics.RotateTransform(-bar_teta)
                    ' The axis lines reach 1.1 times the radii of gyration, so they extend a
                    ' little past the ellipse drawn with semi-axes Ru and Rv.
                    Dim asse_lung_X As Single = bar_Ru * 1.1
                    Dim asse_lung_Y As Single = bar_Rv * 1.1
                    e.Graphics.DrawLine(asseG_pen, -asse_lung_X, 0, asse_lung_X, 0)
                    e.Graphics.DrawLine(asseG_pen, 0, -asse_lung_Y, 0, asse_lung_Y)
                    e.Graphics.DrawEllipse(asseR_pen, -bar_Ru, -bar_Rv, 2 * bar_Ru, 2 * bar_Rv)
                    ' The rotation and translation are undone in reverse order, so the _O drawing
                    ' and the grid below use the plain world transform again.
                    e.Graphics.RotateTransform(bar_teta)
                    e.Graphics.TranslateTransform(-bar_xg, bar_yg)
                Catch ex As Exception

                End Try
            End If

            ' The homogenized set uses the same steps as the unhomogenized one with its own
            ' values. It is drawn under the same A_N check, with green and orange colours and the
            ' label G'.
            If btnOMO.Checked Then

                Dim bar_xg As Single = Xg_O
                Dim bar_yg As Single = Yg_O
                Dim bar_teta As Single = Teta_O
                Dim bar_Ru As Single = Ru_O
                Dim bar_Rv As Single = Rv_O

                e.Graphics.FillEllipse(Brushes.DarkGreen, bar_xg - 4 / e.Graphics.Transform.Elements(0), -bar_yg - 4 / e.Graphics.Transform.Elements(0), 8 / e.Graphics.Transform.Elements(0), 8 / e.Graphics.Transform.Elements(0))
                e.Graphics.DrawString("G'", New Font("Arial", 9 / e.Graphics.Transform.Elements(0)), New SolidBrush(Color.DarkGreen), bar_xg + 2 / e.Graphics.Transform.Elements(0), -bar_yg + 2 / e.Graphics.Transform.Elements(0))

                Dim asseG_pen As New Pen(Color.Black, 0.001)
                Dim asseR_pen As New Pen(Color.DarkOrange, 0.01)

                ' This pattern differs from the _N axes only in its third entry (8 instead of 5),
                ' which keeps the two axis pairs distinguishable where they overlap.
                Dim dashValues() As Single = {25 / scala, 8 / scala, 8 / scala, 8 / scala, 25 / scala}
                asseG_pen.DashPattern = dashValues
                Try
                    e.Graphics.TranslateTransform(bar_xg, -bar_yg)
                    e.Graphics.RotateTransform(-bar_teta)
                    Dim asse_lung_X As Single = bar_Ru * 1.1
                    Dim asse_lung_Y As Single = bar_Rv * 1.1
                    e.Graphics.DrawLine(asseG_pen, -asse_lung_X, 0, asse_lung_X, 0)
                    e.Graphics.DrawLine(asseG_pen, 0, -asse_lung_Y, 0, asse_lung_Y)
                    e.Graphics.DrawEllipse(asseR_pen, -bar_Ru, -bar_Rv, 2 * bar_Ru, 2 * bar_Rv)
                    e.Graphics.RotateTransform(bar_teta)
                    e.Graphics.TranslateTransform(-bar_xg, bar_yg)
                Catch ex As Exception

                End Try

            End If

        End If

        If mnuGriglia.Checked Then

            Try
                ' Lines run every passo_griglia from −GRD_lim to GRD_lim in both directions. They
                ' are drawn after the section, so they lie over it.
                For j As Single = 0 - GRD_lim To GRD_lim Step DICHIARAZIONE_VARIABILI.passo_griglia
                    e.Graphics.DrawLine(New Pen(Color.Gainsboro, 0.0001), 0 - GRD_lim, -j, GRD_lim, -j)
                    e.Graphics.DrawLine(New Pen(Color.Gainsboro, 0.0001), j, GRD_lim, j, 0 - GRD_lim)
                Next
            Catch ex As Exception

            End Try

        End If

        ' Called after the drawing, when Aggiorna_proprietà_inerziali has already refreshed the
        ' totals for this paint.
        Stampa_risultati()

    End Sub
    ''' <summary>
    ''' Moves punto onto the first grid node within passo_griglia/5 of it. Candidates are the grid
    ''' nodes (multiples of passo_griglia) from 3 steps below the coordinate. If no candidate is
    ''' close enough, punto is left unchanged. Example with passo_griglia 10: (21, 39) gives rows
    ''' from 0 and columns from -10; node (20,40) is 1.41 away, within 2, so punto becomes (20,40).
    ''' </summary>
    Private Sub Cattura_snap(ByRef punto As PointF)
        '...definisci un quadrato che abbia centro nel punto e semilato: 3 volte il passo della griglia
        Dim lato As Single = 3 * DICHIARAZIONE_VARIABILI.passo_griglia
        ' Int rounds toward negative infinity, so the first candidate is the grid node at or below
        ' coordinate - lato; the outer loop walks Y and the inner loop walks X.
        Dim por_y0 As Single = Int((punto.Y - lato) / DICHIARAZIONE_VARIABILI.passo_griglia) * DICHIARAZIONE_VARIABILI.passo_griglia
        ' The upper bound is only truncated, not snapped to the grid. It limits the loop, while
        ' the candidates come from stepping up from por_y0. With step 10 and Y 39, por_y0 is 0,
        ' the bound is 69, and j takes 0, 10, …, 60.
        Dim por_y1 As Single = Int(punto.Y + lato)
        For j As Single = por_y0 To por_y1 Step DICHIARAZIONE_VARIABILI.passo_griglia
            Dim por_x0 As Single = Int((punto.X - lato) / DICHIARAZIONE_VARIABILI.passo_griglia) * DICHIARAZIONE_VARIABILI.passo_griglia
            ' The X range is built the same way for every row. With step 10 and X 21, i runs from
            ' −10 up to 50, with the bound at 51.
            Dim por_x2 As Single = Int(punto.X + lato)

            'Incremento il ciclo for
            For i As Single = por_x0 To por_x2 Step DICHIARAZIONE_VARIABILI.passo_griglia

                '...definisci tutti i punti del quadrato e chiediti se uno di questi sia a distanza piccola dal punto cliccato ("punto").
                Dim PUNTO_griglia As New PointF(i, j)
                ' The snap radius is a fifth of the step, less than half of it, so at most one
                ' grid node can lie that close. Exiting at the first match therefore picks that
                ' node whatever the scan order.
                If Math.Sqrt(((PUNTO_griglia.X - punto.X) ^ 2) + ((PUNTO_griglia.Y - punto.Y) ^ 2)) <= (DICHIARAZIONE_VARIABILI.passo_griglia / 5) Then
                    '...se il punto appartiene al quadrato e dista poco dal punto cliccato, allora consideralo come il punto da selezionare .
                    punto.X = PUNTO_griglia.X
                    punto.Y = PUNTO_griglia.Y
                    ' punto is ByRef, so the caller's point now holds the grid node. When nothing
                    ' matches, the loops end and the point is unchanged.
                    Exit Sub
                End If

            Next
        Next
    End Sub

End Class
