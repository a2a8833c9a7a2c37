Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Public Class DominioPoligonale
    Inherits SerializableData
    Private _Foro As Boolean
    Public Property Foro As Boolean
        Get
            Return _Foro
        End Get
        Set(value As Boolean)
            _Foro = value
        End Set
    End Property
    Private _color As Color
    Public Property Color As Color
        Get
            Return _color
        End Get
        Set(value As Color)
            _color = value
        End Set
    End Property
    Private _highlight As Boolean
    Public Property Highlight As Boolean
        Get
            Return _highlight
        End Get
        Set(value As Boolean)
            _highlight = value
        End Set
    End Property
    Private _selezionata As Boolean
    Public Property selezionata As Boolean
        Get
            Return _selezionata
        End Get
        Set(value As Boolean)
            _selezionata = value
        End Set
    End Property
    Private _ModuloElastico As Single
    Public Property ModuloElastico As Single
        Get
            Return _ModuloElastico
        End Get
        Set(value As Single)
            _ModuloElastico = value
        End Set
    End Property
    Private _tipolinea As String
    Public Property Tipolinea As String
        Get
            Return _tipolinea
        End Get
        Set(value As String)
            _tipolinea = value
        End Set
    End Property
    Private _Area As Single
    Public Property Area As Single
        Get
            Return _Area
        End Get
        Set(value As Single)
            _Area = value
        End Set
    End Property
    '***************************************
    'aggiornata il 7 febbraio 2020:perchè negativo???o baricentro sopra asse x
    Private _xg As Single
    ''' <summary>
    ''' xg and yg are in the same Y-up units as the vertices; Draw marks the point (xg, −yg).
    ''' </summary>
    Public Property xg As Single
        Get
            Return _xg
        End Get
        Set(value As Single)
            _xg = value
        End Set
    End Property
    'aggiornata il 20 marzo 2020 per le travi
    Private _yg As Single
    Public Property yg As Single
        Get
            Return _yg
        End Get
        Set(value As Single)
            _yg = value
        End Set
    End Property
    Private _Ixg As Single
    Public Property Ixg As Single
        Get
            Return _Ixg
        End Get
        Set(value As Single)
            _Ixg = value
        End Set
    End Property
    Private _Iyg As Single
    Public Property Iyg As Single
        Get
            Return _Iyg
        End Get
        Set(value As Single)
            _Iyg = value
        End Set
    End Property
    Private _Ixyg As Single
    Public Property Ixyg As Single
        Get
            Return _Ixyg
        End Get
        Set(value As Single)
            _Ixyg = value
        End Set
    End Property
    Private _Ix As Single
    Public Property Ix As Single
        Get
            Return _Ix
        End Get
        Set(value As Single)
            _Ix = value
        End Set
    End Property
    Private _Iy As Single
    Public Property Iy As Single
        Get
            Return _Iy
        End Get
        Set(value As Single)
            _Iy = value
        End Set
    End Property
    Private _Ixy As Single
    Public Property Ixy As Single
        Get
            Return _Ixy
        End Get
        Set(value As Single)
            _Ixy = value
        End Set
    End Property

    Private WithEvents VerticiValue As Vertici
    Public Property Vertici() As Vertici
        Get
            Return VerticiValue
        End Get
        Set(ByVal value As Vertici)
            VerticiValue = value
        End Set
    End Property

    ''' <summary>
    ''' Each vertex added through the binding list is numbered one past the current count and starts
    ''' at (0, 0).
    ''' </summary>
    Private Sub VerticiValue_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) _
    Handles VerticiValue.AddingNew
        e.NewObject = New Vertice((Me.Vertici.Count + 1), 0, 0)
    End Sub
    ''' <summary>
    ''' Only this constructor creates the Vertici list. After the other constructor, Vertici is
    ''' Nothing until assigned, so Draw draws nothing and HitTest3 throws.
    ''' </summary>
    Public Sub New()
        Initialize()
    End Sub
    Private Sub Initialize()
        VerticiValue = New Vertici()
    End Sub
    ''' <summary>
    ''' ModuloElastico is always set to 210000, and Spessore is not kept.
    ''' </summary>
    Public Sub New(ByVal Foro As Boolean, ByVal Color As Color, ByVal Highlight As Boolean, ByVal selezionata As Boolean, ByVal Spessore As Single, ByVal Tipolinea As String)
        _Foro = Foro
        _color = Color
        _highlight = Highlight
        _selezionata = selezionata
        _ModuloElastico = 210000
        _tipolinea = Tipolinea
    End Sub

    ''' <summary>
    ''' A new polygon starts black, solid, not a hole, and both highlighted and selected.
    ''' </summary>
    Public Shared Function GetNewPoligono() As DominioPoligonale
        Return New DominioPoligonale(False, Color.Black, True, True, 210000, "Solid")
    End Function

    ''' <summary>
    ''' Draws the outline, then the fill (white for a hole), so the fill covers the inner half of
    ''' the stroke. It then adds optional vertex numbers and, when highlighted or selected, a red
    ''' dash-dot outline with blue handles. Everything sits in an empty Try, so any failure just
    ''' stops drawing.
    ''' </summary>
    Public Sub Draw(ByVal g As Graphics, ByVal NumeraVertici As Boolean, ByVal VerticeSel As PointF)
        Try
            Dim Path As New Drawing2D.GraphicsPath
            Dim pts As New List(Of PointF)
            If Me.Vertici.Count = 0 Then Path.Dispose() : Exit Sub

            For Each V As Vertice In Me.Vertici
                pts.Add(New PointF(V.X, -V.Y))
            Next

            Path.AddPolygon(pts.ToArray)

            ' Line widths and mark sizes divided by the transform's X scale keep a constant screen
            ' size at any zoom.
            Dim penna As Pen = New Pen(Color.Black, DICHIARAZIONE_VARIABILI.Spessore_linea / (g.Transform.Elements(0)))
            g.DrawPath(penna, Path)
            penna.Dispose()
            Using pennello As New SolidBrush(If(_Foro, Color.White, Me.Color))
                g.FillPath(pennello, Path)
            End Using

            If NumeraVertici Then
                Using f As New Font("Arial", 11 / (g.Transform.Elements(0)))
                    For Each V As Vertice In Me.Vertici
                        ' New Point rounds the vertex to integers, so the numbers sit at whole
                        ' units.
                        g.DrawString(V.N_ro.ToString, f, Brushes.Blue, New Point(V.X, -V.Y))
                    Next
                End Using
            End If
            If Me.Highlight Or Me.selezionata Then

                Dim p As New Pen(Color.Red, DICHIARAZIONE_VARIABILI.Sezione_selezionata / (g.Transform.Elements(0)))
                p.DashStyle = Drawing2D.DashStyle.DashDot

                g.DrawPath(p, Path)
                p.Dispose()

                ' dd is 10 screen units expressed in drawing units. After the Y flip, the centroid
                ' square starts at (xg − dd/2, −yg − dd/2), so it is centred on (xg, −yg).
                Dim dd As Single = 10 / (g.Transform.Elements(0))
                For Each pt As PointF In pts
                    g.FillRectangle(Brushes.Blue, pt.X - dd / 2, pt.Y - dd / 2, dd, dd)
                Next
                Dim x As Single = xg - dd / 2
                Dim y As Single = yg + dd / 2
                Using pc As New Pen(Color.Blue, 2 / (g.Transform.Elements(0)))
                    g.DrawRectangle(pc, x, -y, dd, dd)
                End Using
                'Cerco un punto nel poligono "LARGO rispetto al cursore" e, se positivo, lo coloro di rosso!
                If My.Forms.BARICENTRI._dragging Then
                    Dim xx As Single = VerticeSel.X - (dd * 1.2) / 2
                    Dim yy As Single = VerticeSel.Y - (dd * 1.2) / 2
                    Dim dims As Single = dd * 1.2

                    g.FillRectangle(Brushes.Red, xx, yy, dims, dims)
                End If
            End If

            g.FillEllipse(Brushes.DarkRed, xg - 3 / (g.Transform.Elements(0)), -yg - 3 / (g.Transform.Elements(0)), 6 / (g.Transform.Elements(0)), 6 / (g.Transform.Elements(0)))
            Path.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Maps each vertex to the screen as (X·sc_0 + sc_4, −Y·sc_3 + sc_5). Returns True once
    ''' Algoritmi.ItersecaCerchio reports a hit, testing the closing edge from the last vertex to
    ''' the first and then each edge in order; otherwise it returns the default False. It needs at
    ''' least one vertex, and Distanza goes to every call.
    ''' </summary>
    Public Function HitTest3(ByRef sc_0 As Single, ByRef sc_3 As Single, ByRef sc_4 As Single, ByRef sc_5 As Single, ByVal p As PointF, ByRef Distanza As Single) As Boolean

        Dim p1 As New PointF, p2 As New PointF

        p1.X = Me.Vertici(0).X * sc_0 + sc_4
        p1.Y = -Me.Vertici(0).Y * sc_3 + sc_5
        p2.X = Me.Vertici(Me.Vertici.Count - 1).X * sc_0 + sc_4
        p2.Y = -Me.Vertici(Me.Vertici.Count - 1).Y * sc_3 + sc_5
        If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then
            HitTest3 = True
        End If

        For i As Integer = 0 To Me.Vertici.Count - 2
            p1.X = Me.Vertici(i).X * sc_0 + sc_4
            p1.Y = -Me.Vertici(i).Y * sc_3 + sc_5
            p2.X = Me.Vertici(i + 1).X * sc_0 + sc_4
            p2.Y = -Me.Vertici(i + 1).Y * sc_3 + sc_5
            If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then
                HitTest3 = True
                Exit For
            End If
        Next
    End Function


End Class

''' <summary>
''' As a BindingList, it lets bound controls see items being added and removed.
''' </summary>
Public Class DominiPoligonali
    Inherits BindingList(Of DominioPoligonale)
End Class
