''' <summary>
''' A polygon vertex: number and X, Y coordinates in cm. The grids bind the properties by name and
''' by column order (N_ro, X, Y), so they stay declared in this order.
''' </summary>
Public Class Vertice
    Public Property N_ro As Integer
    Public Property X As Single
    Public Property Y As Single

    Public Sub New()
    End Sub
    Public Sub New(ByVal N_ro As Integer, ByVal X As Single, ByVal Y As Single)
        Me.N_ro = N_ro
        Me.X = X
        Me.Y = Y
    End Sub
End Class

''' <summary>
''' The vertices of a polygon or section. A polygon's owner handles AddingNew to number a new vertex;
''' a section's are numbered by SEZIONIManager.GetNewVertice.
''' </summary>
Public Class Vertici
    Inherits System.ComponentModel.BindingList(Of Vertice)
End Class
