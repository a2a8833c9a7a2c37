''' <summary>
''' Holds one furniture model as a set of outline polylines plus a separate set of footprint
''' polylines, and draws and hit-tests them. Draw strokes each outline with its own colour, width
''' and dash style. When the item is highlighted or selected, it then redraws the outlines in red,
''' recomputes Posizione as the mean of all vertices and marks that point with a green dot.
''' Draw_ingombro_arredo fills the footprint with a hatch only when asked to. HitTest3 maps model
''' points into the pointer's space with scale and offset values the caller supplies, then checks
''' each edge against the pointer.
''' </summary>
Public Class PoliARREDO
    ''' <summary>Nome del modello di arredo</summary>
    Property Nome As String
    ''' <summary>1 o più polilinee per disegnare il modello di arredo</summary>
    Property Polilinee As List(Of Polilinea)
    ''' <summary>
    ''' Individua l'oggetto 
    ''' </summary>
    Property Highlight As Boolean
    ''' <summary>
    ''' Individua l'oggetto selezionato
    ''' </summary>
    Property selezionata As Boolean
    ''' <summary>
    ''' Punto di inserimento dell'arredo
    ''' </summary>
    Property Posizione As PointF
    ''' <summary>
    ''' inmgombro dell'arredo
    ''' </summary>
    Property Ingombro As List(Of Polilinea)

    ''' <summary>
    ''' Both lists start empty so drawing and hit testing can iterate them on a new item.
    ''' </summary>
    Public Sub New()
        Polilinee = New List(Of Polilinea)
        Ingombro = New List(Of Polilinea)
    End Sub
    ''' <summary>
    ''' Deisgna il modello di arredo
    ''' </summary>
    Public Sub Draw(g As Graphics, ingombro As Boolean)
        Try


            For Each poly As Polilinea In _Polilinee
                Dim gp As New Drawing2D.GraphicsPath

                Dim p As New List(Of PointF)
                ' An outline with no vertices ends the whole method, so later outlines and the
                ' highlight are not drawn.
                If poly.Vertici.Count = 0 Then Exit Sub
                For Each Vertice In poly.Vertici
                    ' Y is negated because model Y grows upward while the Graphics Y axis grows
                    ' downward.
                    p.Add(New PointF(Vertice.X, -Vertice.Y))
                Next
                gp.AddPolygon(p.ToArray)
                Dim penna As New Pen(poly.Colore, poly.Spessore)
                ' A Tipolinea that matches none of these cases keeps the pen's default solid
                ' style.
                Select Case poly.Tipolinea
                    Case Is = "Solid"
                        penna.DashStyle = Drawing2D.DashStyle.Solid
                    Case Is = "Dash"
                        penna.DashStyle = Drawing2D.DashStyle.Dash
                    Case Is = "DashDot"
                        penna.DashStyle = Drawing2D.DashStyle.DashDot
                    Case Is = "DashDotDot"
                        penna.DashStyle = Drawing2D.DashStyle.DashDotDot
                    Case Is = "Dot"
                        penna.DashStyle = Drawing2D.DashStyle.Dot
                End Select

                g.DrawPath(penna, gp)
                penna.Dispose()
                gp.Dispose()
            Next

            'highlight

            If Highlight Or selezionata Then
                For Each poly As Polilinea In _Polilinee
                    ' Dividing by the horizontal scale of the current transform keeps the pen
                    ' about 3 device pixels wide at any zoom; at scale 0.5 the width is 6 model
                    ' units.
                    Dim penna As New Pen(Color.Red, 3 / g.Transform.Elements(0))
                    penna.DashStyle = Drawing2D.DashStyle.DashDot
                    Dim gp As New Drawing2D.GraphicsPath

                    Dim p As New List(Of PointF)
                    If poly.Vertici.Count = 0 Then Exit Sub
                    For Each Vertice In poly.Vertici
                        p.Add(New PointF(Vertice.X, -Vertice.Y))
                    Next
                    gp.AddPolygon(p.ToArray)
                    g.DrawPath(penna, gp)
                    penna.Dispose()
                    gp.Dispose()
                Next

                Dim c As Integer
                Dim sum_x, sum_y As Single
                For Each pl In Polilinee
                    For Each VeR In pl.Vertici
                        c += 1
                        sum_x = sum_x + VeR.X
                        sum_y = sum_y + VeR.Y
                    Next
                Next
                ' Posizione is the plain average of every vertex of every outline, not an area
                ' centroid; vertices (0,0), (4,0), (4,2) give (8/3, 2/3).
                Posizione = New PointF(sum_x / c, sum_y / c)

                ' The centre dot is 8 pixels wide, offset by 4 on each side, and Y is flipped
                ' again to match the drawn outlines.
                g.FillEllipse(Brushes.Green, Posizione.X - 4 / g.Transform.Elements(0), -Posizione.Y - 4 / g.Transform.Elements(0), 8 / g.Transform.Elements(0), 8 / g.Transform.Elements(0))

            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Draw_ingombro_arredo(g As Graphics, ingombro As Boolean)
        Try
            ' The footprint is drawn only when the caller asks for it, as a hatch fill with no
            ' outline stroke.
            If ingombro = True Then


                For Each poly As Polilinea In _Ingombro
                    Dim penna As New Pen(poly.Colore, 0.00001)
                    penna.DashStyle = Drawing2D.DashStyle.Dot
                    Dim gp As New Drawing2D.GraphicsPath
                    Dim p As New List(Of PointF)
                    If poly.Vertici.Count = 0 Then Exit Sub
                    For Each Vertice In poly.Vertici
                        p.Add(New PointF(Vertice.X, -Vertice.Y))
                    Next
                    gp.AddPolygon(p.ToArray)
                    Using pennello As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LightUpwardDiagonal, Drawing.Color.LightSeaGreen, Color.White)
                        g.FillPath(pennello, gp)
                    End Using
                    penna.Dispose()
                    gp.Dispose()
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' sc_0 and sc_3 scale, and sc_4 and sc_5 offset, model X and negated Y into the pointer's
    ''' space; each polyline needs at least one vertex. Returns True when any edge of any outline
    ''' passes the circle test, including the closing edge from the last vertex to the first.
    ''' </summary>
    Public Overloads Function HitTest3(ByRef sc_0 As Single, ByRef sc_3 As Single, ByRef sc_4 As Single, ByRef sc_5 As Single, ByVal p As PointF, ByRef Distanza As Single) As Boolean
        Dim cc As Boolean
        For Each poly As Polilinea In Polilinee

            Dim p1 As New PointF(poly.Vertici(0).X * sc_0 + sc_4, -poly.Vertici(0).Y * sc_3 + sc_5)
            Dim p2 As New PointF(poly.Vertici(poly.Vertici.Count - 1).X * sc_0 + sc_4, -poly.Vertici(poly.Vertici.Count - 1).Y * sc_3 + sc_5)
            If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then
                cc = True
            End If

            For index = 0 To poly.Vertici.Count - 2
                p1 = New PointF(poly.Vertici(index).X * sc_0 + sc_4, -poly.Vertici(index).Y * sc_3 + sc_5)
                p2 = New PointF(poly.Vertici(index + 1).X * sc_0 + sc_4, -poly.Vertici(index + 1).Y * sc_3 + sc_5)
                If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then
                    cc = True
                    ' Exit For leaves only the edge loop; the remaining polylines are still tested
                    ' but cannot undo a True result.
                    Exit For
                End If
            Next
        Next

        Return cc

    End Function

End Class
