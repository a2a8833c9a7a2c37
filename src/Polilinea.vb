''' <summary>
''' Stores one polyline's vertex list and line style and tests whether a pointer lies near any of
''' its edges. The vertex list raises AddingNew, and the class answers it with a numbered vertex at
''' the origin.
''' </summary>
Public Class Polilinea
    Property Colore As Color
    Property Highlight As Boolean

    Property selezionata As Boolean
    Property Spessore As Single
    Property Tipolinea As String

    ''' <summary>
    ''' WithEvents ties AddingNew to the handler below, and assigning Vertici rewires it to the new
    ''' list.
    ''' </summary>
    Private WithEvents VerticiValue As Vertici

    Public Property Vertici As Vertici
        Get
            Return VerticiValue
        End Get
        Set(value As Vertici)
            VerticiValue = value
        End Set
    End Property

    Private Sub VerticiValue_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles VerticiValue.AddingNew
        ' New vertices take the next number, so a list of 3 gets vertex 4 at (0,0).
        e.NewObject = New Vertice(Me.Vertici.Count + 1, 0, 0)
    End Sub

    Sub New()
        Initialize()
    End Sub
    Private Sub Initialize()
        VerticiValue = New Vertici
    End Sub

    Public Sub New(ByVal Colore As Color, ByVal Highlight As Boolean, selezionata As Boolean, Spessore As Single, Tipolinea As String)
        _colore = Colore
        _highlight = Highlight
        _selezionata = selezionata
        _spessore = Spessore
        _tipolinea = Tipolinea

    End Sub


    Public Shared Function GetNewPolilinea() As Polilinea

        ' A new default polyline is black, solid and 0.001 wide, and starts highlighted and
        ' selected.
        Return New Polilinea(Color.Black, True, True, 0.001, "Solid")
    End Function

    ''' <summary>
    ''' Same edge test as the furniture version, for a single polyline: the closing edge, then each
    ''' consecutive edge, returning True if any passes; at least one vertex is needed.
    ''' </summary>
    Public Overloads Function HitTest3(ByRef sc_0 As Single, ByRef sc_3 As Single, ByRef sc_4 As Single, ByRef sc_5 As Single, ByVal p As PointF, ByRef Distanza As Single) As Boolean
        Dim cc As Boolean


        Dim p1 As New PointF(Me.Vertici(0).X * sc_0 + sc_4, -Me.Vertici(0).Y * sc_3 + sc_5)
        Dim p2 As New PointF(Me.Vertici(Me.Vertici.Count - 1).X * sc_0 + sc_4, -Me.Vertici(Me.Vertici.Count - 1).Y * sc_3 + sc_5)
        If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then
            cc = True
        End If

        For index = 0 To Me.Vertici.Count - 2
            p1 = New PointF(Me.Vertici(index).X * sc_0 + sc_4, -Me.Vertici(index).Y * sc_3 + sc_5)
            p2 = New PointF(Me.Vertici(index + 1).X * sc_0 + sc_4, -Me.Vertici(index + 1).Y * sc_3 + sc_5)
            If Algoritmi.ItersecaCerchio(p1, p2, p, Distanza) Then
                cc = True
                Exit For
            End If
        Next

        Return cc

    End Function

End Class
