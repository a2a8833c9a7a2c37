''' <summary>
''' A polygon vertex: number and X, Y coordinates in cm. The grids bind the properties by name and
''' by column order (N_ro, X, Y), so they stay declared in this order.
''' </summary>
Public Class Vertice
    Private _N_ro As Integer
    Private _X As Single
    Private _Y As Single

    Public Property N_ro() As Integer
        Get
            Return _N_ro
        End Get
        Set(ByVal value As Integer)
            _N_ro = value
        End Set
    End Property
    Public Property X() As Single
        Get
            Return _X
        End Get
        Set(ByVal value As Single)
            _X = value
        End Set
    End Property
    Public Property Y() As Single
        Get
            Return _Y
        End Get
        Set(ByVal value As Single)
            _Y = value
        End Set
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal N_ro As Integer, ByVal X As Single, ByVal Y As Single)
        _N_ro = N_ro
        _X = X
        _Y = Y
    End Sub
End Class

''' <summary>
''' The vertices of a polygon or section; the owners handle AddingNew to number a new vertex.
''' </summary>
Public Class Vertici
    Inherits System.ComponentModel.BindingList(Of Vertice)
End Class
