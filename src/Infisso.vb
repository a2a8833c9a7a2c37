''' <summary>
''' Models an opening whose outline is the Ingombro polygon and whose drawing is the Polilinee list,
''' and draws and hit-tests it. Every method reads the Ingombro vertices and negates Y, so world Y
''' points up while the Graphics or device Y points down. Draw relies on the transform already set
''' on the Graphics, while HitTest3 applies its own scale and offset. The constructor creates only
''' the polyline list, so Ingombro must be assigned before any method is called.
''' </summary>
Public Class Infisso

#Region "Proprietà"

    Public Property Nome As String
    Public Property Tipo As String
    Public Property Polilinee As List(Of Polilinea)
    Public Property Ingombro As Polilinea
    Public Property Highlight As Boolean
    Public Property selezionata As Boolean
    Public Property Posizione As Single
    Public Property Vertice1 As Vertice
    Public Property Vertice2 As Vertice
    Public Property Larghezza As Single
    Public Property Davanzale As Single
    Public Property Altezza As Single
    Public Property Angolo As Single
    Public Property Superficie As Single
    Public Property NroAnte As Integer
    Public Property Apertura As Integer
    Public Property Verso As Integer

#End Region

#Region "Costruttori"

    Public Sub New()
        _Polilinee = New List(Of Polilinea)
    End Sub

#End Region

#Region "Metodi"

    ''' <summary>
    ''' Draws in this order: it fills the outline when ingombro is True, strokes each polyline with
    ''' its own colour and thickness, outlines windows whose Davanzale is not zero, and then draws
    ''' the red dash-dot highlight. The fill is khaki for doors and powder blue for windows whose
    ''' Davanzale is zero. Any exception is swallowed, leaving whatever was already drawn.
    ''' </summary>
    Public Sub Draw(ByVal g As Graphics, ByVal ingombro As Boolean)

        Try

            Dim path As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath()
            Dim vertici As List(Of PointF) = New List(Of PointF)

            ' An empty outline draws nothing at all.
            If _Ingombro.Vertici.Count = 0 Then
                Return
            End If

            For Each v As CALNEVEX.Vertice In _Ingombro.Vertici
                vertici.Add(New PointF(v.X, -v.Y))
            Next
            path.AddPolygon(vertici.ToArray)

            If ingombro Then

                Dim PenIngombro As Pen
                PenIngombro = New Pen(_Ingombro.Colore, 0.00001)

                If Tipo = "Porta" Then
                    g.FillPath(Brushes.Khaki, path)
                End If
                If Tipo = "Finestra" And Davanzale = 0 Then
                    g.FillPath(Brushes.PowderBlue, path)
                End If
                PenIngombro.Dispose()
            End If


            For Each p As Polilinea In _Polilinee

                Dim path2 As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath()
                Dim vertici2 As List(Of PointF) = New List(Of PointF)

                ' This is Return, not Continue, so an empty polyline stops the drawing here and
                ' skips later polylines, the window outline and the highlight.
                If p.Vertici.Count = 0 Then
                    Return
                End If

                For Each v As CALNEVEX.Vertice In p.Vertici
                    vertici2.Add(New PointF(v.X, -v.Y))
                Next
                path2.AddPolygon(vertici2.ToArray)

                ' Disegno la polilinea
                Dim Pen As New Pen(p.Colore, p.Spessore)

                g.DrawPath(Pen, path2)
                Pen.Dispose()
                path2.Dispose()

            Next

            If Tipo = "Finestra" And Not Davanzale = 0 Then
                ' A near-zero width makes GDI+ draw the thinnest possible line whatever the zoom.
                Using penFinestra As New Pen(Color.Black, 0.00001)
                    g.DrawPath(penFinestra, path)
                End Using
            End If

            If Highlight Or selezionata Then
                ' Elements(0) is the X scale of the transform, so the width stays about 3 pixels
                ' on screen. At a scale of 50 it is 0.06 world units.
                Dim p As Pen = New Pen(Color.Red, 3 / g.Transform.Elements(0))
                p.DashStyle = Drawing.Drawing2D.DashStyle.DashDot

                Dim Highlight As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath()
                Dim verticiHighlight As List(Of PointF) = New List(Of PointF)

                If _Ingombro.Vertici.Count = 0 Then
                    Return
                End If

                For Each v As CALNEVEX.Vertice In _Ingombro.Vertici
                    verticiHighlight.Add(New PointF(v.X, -v.Y))
                Next
                Highlight.AddPolygon(verticiHighlight.ToArray)
                g.DrawPath(p, Highlight)
                p.Dispose()
                Highlight.Dispose()

            End If
            path.Dispose()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Tests the point against the filled outline, so the point must be in the same Y-negated
    ''' coordinates that Draw uses. Returns False when an exception is thrown.
    ''' </summary>
    Public Function Interno_poligono(ByRef puntoDaControllare As PointF) As Boolean

        Try

            Dim vertici As List(Of PointF) = New List(Of PointF)

            For Each v As CALNEVEX.Vertice In Ingombro.Vertici
                vertici.Add(New PointF(v.X, -v.Y))
            Next
            Using polygonRegion As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath

                polygonRegion.StartFigure()
                polygonRegion.AddPolygon(vertici.ToArray)
                polygonRegion.CloseFigure()

                If (polygonRegion.IsVisible(puntoDaControllare.X, puntoDaControllare.Y) = True) Then
                    Return True
                Else
                    Return False
                End If
            End Using

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Maps each vertex to X * sc_0 + sc_4 and -Y * sc_3 + sc_5 in the space of p. It then passes
    ''' each edge, with p and Distanza, to Algoritmi.ItersecaCerchio. It needs at least one vertex,
    ''' otherwise the index access throws.
    ''' </summary>
    Public Function HitTest3(ByRef sc_0 As Single, ByRef sc_3 As Single, ByRef sc_4 As Single, ByRef sc_5 As Single, ByVal p As PointF, ByRef Distanza As Single) As Boolean

        Dim p1 As PointF = New PointF(_Ingombro.Vertici(0).X * sc_0 + sc_4, -_Ingombro.Vertici(0).Y * sc_3 + sc_5)
        Dim p2 As PointF = New PointF(_Ingombro.Vertici(_Ingombro.Vertici.Count - 1).X * sc_0 + sc_4, -_Ingombro.Vertici(_Ingombro.Vertici.Count - 1).Y * sc_3 + sc_5)

        ' A hit on the closing edge, from the last vertex back to the first, only sets the result,
        ' so the open edges are still checked. If none of them hits, the result is this edge's
        ' outcome, or False.
        If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then HitTest3 = True

        For i As Integer = 0 To _Ingombro.Vertici.Count - 2

            p1 = New PointF(_Ingombro.Vertici(i).X * sc_0 + sc_4, -_Ingombro.Vertici(i).Y * sc_3 + sc_5)
            p2 = New PointF(_Ingombro.Vertici(i + 1).X * sc_0 + sc_4, -_Ingombro.Vertici(i + 1).Y * sc_3 + sc_5)

            ' The first hit on an open edge ends the search.
            If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then Return True

        Next

    End Function

#End Region

End Class
