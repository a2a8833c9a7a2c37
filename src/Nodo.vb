''' <summary>
''' Node with number, X and Y coordinates, type code Codice and support values Kx, Ky, Kr. All
''' fields are public and are also set through the properties, with no checks.
''' </summary>
Public Class Nodo
    Inherits SerializableData
    Implements IDisposable

#Region " Members Variables "
    ''' <summary>
    ''' Member variables that hold the property data.
    ''' </summary>

    'Nodo(Type of Node), Primo valore : X , Secondo valore : Y   , Codice : tipologia del nodo 
    Public _Nodo As Integer
    Public _X As Single
    Public _Y As Single
    Public _Codice As Integer

    ' Constraint applicate
    Public _Kx As Single
    Public _Ky As Single
    Public _Kr As Single


    ''' <summary>
    ''' The node number is exposed as j, while the field and constructor parameter are both named
    ''' Nodo. Code that reads the value by property name must use j.
    ''' </summary>
    Public Property j() As Integer
        Get
            Return _Nodo
        End Get
        Set(ByVal value As Integer)
            _Nodo = value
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
    Public Property Codice() As Integer
        Get
            Return _Codice
        End Get
        Set(ByVal value As Integer)
            _Codice = value
        End Set
    End Property

    Public Property Kx() As Single
        Get
            Return _Kx
        End Get
        Set(ByVal value As Single)
            _Kx = value
        End Set
    End Property
    Public Property Ky() As Single
        Get
            Return _Ky
        End Get
        Set(ByVal value As Single)
            _Ky = value
        End Set
    End Property
    Public Property Kr() As Single
        Get
            Return _Kr
        End Get
        Set(ByVal value As Single)
            _Kr = value
        End Set
    End Property
    
    Private _DisposedValue As Boolean        ' To detect redundant calls

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Leaves number, coordinates, code and supports all zero until they are set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Order is number, X, Y, Codice, then Kx, Ky, Kr.
    ''' </summary>
    Public Sub New( _
            ByVal Nodo As Integer, _
            ByVal X As Single, _
            ByVal Y As Single, _
            ByVal Codice As Integer, _
            ByVal Kx As Single, _
            ByVal Ky As Single, _
            ByVal Kr As Single)

        'Inizializzazione dei Valori Membro
        _Nodo = Nodo
        _X = X
        _Y = Y
        _Codice = Codice
        _Kx = Kx
        _Ky = Ky
        _Kr = Kr

    End Sub

#End Region

    ' IDisposable  (For memory)
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Uses disposedValue, declared at the end of the class, not _DisposedValue. Nothing is
        ' released, and the node stays usable after Dispose.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)

        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ' To detect redundant calls
    Private disposedValue As Boolean = False
End Class
