''' <summary>
''' Represents a room as a closed polyline that owns its furniture items and openings, draws itself
''' and reports its area. Draw strokes the outline and stores the area computed from the drawn
''' points through the Area setter. It also draws each Infisso, recomputes Posizione as the vertex
''' mean, and adds highlight marks and optional vertex numbers. The Area getter converts the stored
''' value to square metres, so it reflects the last Draw. Draw_point snaps a pointer to a nearby
''' edge, draws a dimension to it and returns the edge data through ByRef parameters. Contiene tells
''' whether every vertex of a furniture item lies inside the room.
''' </summary>
Public Class PoliVANO
    Inherits Polilinea

    Property Nome As String
    Property Posizione As PointF
    Property Arredi As List(Of PoliARREDO)

    Private _Area As Single


    Property Infissi As List(Of Infisso)

    <ComponentModel.ReadOnly(True), ComponentModel.Description("Superficie dell'ambiente - A [mq]")>
    Public Property Area As Single
        Get

            ' The raw value is divided by 10000 and rounded to two decimals through a formatted
            ' string, so a raw 123456 becomes 12.35; Abs makes the result independent of vertex
            ' order.
            Area = CSng(Format(Math.Abs(_Area / 10000), "0.00"))
            Return Area
        End Get
        Set(value As Single)
            _Area = value
        End Set
    End Property

    Public Sub New()
        ' Both lists are created here so Draw and Contiene can iterate them on a new room.
        Arredi = New List(Of PoliARREDO)
        Me.Infissi = New List(Of Infisso)
        _Nome = Nome
        _Area = Area

    End Sub

    Public Sub Draw_point(ByRef sc_0 As Single, ByRef sc_3 As Single, ByRef sc_4 As Single, ByRef sc_5 As Single, ByVal p As PointF, ByVal g As Graphics, ByRef piede As PointF, ByRef Angolo As Single, ByRef spessore As Single _
                          , ByRef vertice_collegato1 As Vertice, ByRef vertice_collegato2 As Vertice, ByRef DDist As Single)

        ' Snap tolerance in the pointer's space: a point within 10 units of an edge snaps to it.
        Dim dist As Single = 10
        Dim penna As New Pen(Color.Red, 0.1 / 1)
        Dim scala As Single = g.Transform.Elements(0)
        Dim dim_testo As Single = 8 / scala
        Dim dim_freccia As Single = 40 / scala

        ' The closing edge from the last vertex back to the first is tested first; a hit on a
        ' consecutive edge later overwrites its results.
        Dim p1 As New PointF(Me.Vertici(0).X * sc_0 + sc_4, -Me.Vertici(0).Y * sc_3 + sc_5)
        Dim p2 As New PointF(Me.Vertici(Me.Vertici.Count - 1).X * sc_0 + sc_4, -Me.Vertici(Me.Vertici.Count - 1).Y * sc_3 + sc_5)
        If Algoritmi.DistToSegment(p.X, p.Y, p1.X, p1.Y, p2.X, p2.Y) < dist Then
            piede = Algoritmi.PiedePerpendicolare(p.X, p.Y, p1.X, p1.Y, p2.X, p2.Y)

            ' The foot point is mapped back to model space by undoing the transform's scale
            ' (elements 0 and 3) and offset (elements 4 and 5).
            Dim conv As New PointF((piede.X - g.Transform.Elements(4)) / g.Transform.Elements(0), (piede.Y - g.Transform.Elements(5)) / g.Transform.Elements(3))
            g.DrawEllipse(penna, (conv.X) - 10 / g.Transform.Elements(0), (conv.Y) - 10 / g.Transform.Elements(0), 20 / g.Transform.Elements(0), 20 / g.Transform.Elements(0))
            DISEGNO.QuotaX(g, conv, New PointF(Me.Vertici(0).X, -Me.Vertici(0).Y), dim_freccia, dim_testo, "Arial", 8 / scala, "", Color.Red, Color.Red, "0")
            Dim DeltaX As Single = (p2.X - p1.X)
            ' A vertical edge would divide by zero, so DeltaX is nudged to a tiny value and Angolo
            ' comes out near plus or minus pi/2.
            If DeltaX = 0 Then DeltaX = 0.000001
            Angolo = Math.Atan((p2.Y - p1.Y) / DeltaX)
            vertice_collegato1 = Me.Vertici(0)
            vertice_collegato2 = Me.Vertici(Me.Vertici.Count - 1)

            ' DDist is the model-space length from the edge's starting vertex to the snapped foot,
            ' with Y negated to match conv.
            DDist = Math.Sqrt((Math.Pow((Me.Vertici(0).X - conv.X), 2) + (Math.Pow(((-Me.Vertici(0).Y) - conv.Y), 2))))

        End If
        For index = 0 To Me.Vertici.Count - 2
            p1 = New PointF(Me.Vertici(index).X * sc_0 + sc_4, -Me.Vertici(index).Y * sc_3 + sc_5)
            p2 = New PointF(Me.Vertici(index + 1).X * sc_0 + sc_4, -Me.Vertici(index + 1).Y * sc_3 + sc_5)
            If Algoritmi.DistToSegment(p.X, p.Y, p1.X, p1.Y, p2.X, p2.Y) < dist Then
                piede = Algoritmi.PiedePerpendicolare(p.X, p.Y, p1.X, p1.Y, p2.X, p2.Y)
                Dim conv As New PointF((piede.X - g.Transform.Elements(4)) / g.Transform.Elements(0), (piede.Y - g.Transform.Elements(5)) / g.Transform.Elements(3))
                g.DrawEllipse(penna, conv.X - 10 / g.Transform.Elements(0), conv.Y - 10 / g.Transform.Elements(0), 20 / g.Transform.Elements(0), 20 / g.Transform.Elements(0))
                DISEGNO.QuotaX(g, New PointF(Me.Vertici(index).X, -Me.Vertici(index).Y), conv, dim_freccia, dim_testo, "Arial", 8 / scala, "", Color.Red, Color.Red, "0")
                Dim DeltaX As Single = (p2.X - p1.X)
                If DeltaX = 0 Then DeltaX = 0.000001
                Angolo = Math.Atan((p2.Y - p1.Y) / DeltaX)
                vertice_collegato1 = Me.Vertici(index)
                vertice_collegato2 = Me.Vertici(index + 1)
                DDist = Math.Sqrt((Math.Pow((Me.Vertici(index).X - conv.X), 2) + (Math.Pow(((-Me.Vertici(index).Y) - conv.Y), 2))))

                ' Only the first consecutive edge within tolerance is used.
                Exit For
            End If
        Next
        penna.Dispose()
        ' spessore is set on every call, even when no edge was snapped.
        spessore = Me.Spessore
    End Sub

    Public Sub Draw(g As Graphics, ingombro As Boolean)
        Dim gp As New Drawing2D.GraphicsPath


        Dim p As New List(Of PointF)
        If Vertici.Count = 0 Then Exit Sub
        For Each Vertice In Vertici
            p.Add(New PointF(Vertice.X, -Vertice.Y))
        Next
        ' The first point is repeated so the list closes the ring for both the path and the area
        ' calculation.
        p.Add(New PointF(p(0).X, p(0).Y))
        gp.AddPolygon(p.ToArray)

        Dim penna As New Pen(Me.Colore, Me.Spessore)
        Select Case Me.Tipolinea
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
        'Calcolo area

        Area = Proprietà.Calcola_area(p.ToArray)


        For Each inf In Infissi
            inf.Draw(g, ingombro)
        Next

        Dim c As Integer
        Dim sum_x, sum_y As Single
        For Each VeR In Vertici
            c += 1
            sum_x = sum_x + VeR.X
            sum_y = sum_y + VeR.Y
        Next
        ' Posizione averages the vertices themselves, so the repeated closing point in p does not
        ' skew it.
        Posizione = New PointF(sum_x / c, sum_y / c)
        'highlight
        If Highlight Or selezionata Then

            Dim pen As New Pen(Color.Red, 3 / g.Transform.Elements(0))
            pen.DashStyle = Drawing2D.DashStyle.DashDot
            g.DrawPath(pen, gp)
            pen.Dispose()
            ' Handle squares are 10 device pixels wide at any zoom; the first vertex gets two,
            ' since p holds it twice.
            Dim [dim] As Single = 10 / g.Transform.Elements(0)
            For Each p1 In p
                g.FillRectangle(Brushes.Red, p1.X - [dim] / 2, p1.Y - [dim] / 2, [dim], [dim])

            Next
            g.FillEllipse(Brushes.Green, Posizione.X - 4 / g.Transform.Elements(0), -Posizione.Y - 4 / g.Transform.Elements(0), 8 / g.Transform.Elements(0), 8 / g.Transform.Elements(0))

            Using penR As New Pen(Color.Red, 2 / g.Transform.Elements(0))
                g.DrawRectangle(penR, Posizione.X - [dim] / 2, -Posizione.Y - [dim] / 2, [dim], [dim])
            End Using

        End If
        'vertici
        If ArchiLAB.mnuNumeraVertici.Checked Then
            Using fnt As New Font("Arial", 11 / g.Transform.Elements(0))
                For Each Vertice In Vertici
                    ' Labels sit 20 model units right of each vertex and, in screen terms, 20
                    ' below it.
                    g.DrawString(Vertice.N_ro.ToString, fnt, Brushes.Blue, New Point(CInt(Vertice.X + 20), CInt(-Vertice.Y + 20)))
                Next
            End Using
        End If
        gp.Dispose()
    End Sub

    ''' <summary>
    ''' Returns False for a room with no vertices and True for an item with no vertices. Otherwise
    ''' every vertex of every outline of AR must fall inside the room polygon, with Y negated on
    ''' both sides so the test matches the drawn shapes.
    ''' </summary>
    Public Overridable Function Contiene(ByRef AR As PoliARREDO) As Boolean
        Dim esito As Boolean
        Dim p As New List(Of PointF)
        If Vertici.Count = 0 Then Return False
        For Each Vertice In Vertici
            p.Add(New PointF(Vertice.X, -Vertice.Y))
        Next

        Dim path As New System.Drawing.Drawing2D.GraphicsPath
        path.StartFigure()
        path.AddPolygon(p.ToArray)
        path.CloseFigure()

        esito = True


        For Each pol As Polilinea In AR.Polilinee
            For Each ver As Vertice In pol.Vertici
                ' Exit For leaves only the current outline; esito stays False once any vertex is
                ' outside.
                If path.IsVisible(ver.X, -ver.Y) = False Then esito = False : Exit For
            Next
        Next

        path.Dispose()
        Return esito
    End Function

End Class
