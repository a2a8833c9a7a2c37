''' <summary>
''' Holds seven values for one element: its own number, the numbers of its two end nodes, a section
''' number, a code, a material type string and a material number. Each value sits in a public field
''' and is also exposed through a property that reads and writes that same field, so the two routes
''' are interchangeable. The seven-argument constructor fills every field at once. The parameterless
''' one leaves the integers at 0 and the string as Nothing for the caller to set.
''' </summary>
Public Class Asta
    Implements IDisposable

    Public AstaValue As Integer
    Public Nodo_iValue As Integer
    Public Nodo_jValue As Integer
    Public SezioneValue As Integer
    Public CodiceValue As Integer
    Public _TipoMateriale As String
    Public _NumMateriale As Integer

    ''' <summary>
    ''' Property i is backed by AstaValue, the field the constructor's Asta argument fills; the
    ''' names differ but they are the same number.
    ''' </summary>
    Public Property i As Integer
        Get
            Return AstaValue
        End Get
        Set(value As Integer)
            AstaValue = value
        End Set
    End Property

    Public Property Nodo_i As Integer
        Get
            Return Nodo_iValue
        End Get
        Set(value As Integer)
            Nodo_iValue = value
        End Set
    End Property

    Public Property Nodo_j As Integer
        Get
            Return Nodo_jValue
        End Get
        Set(value As Integer)
            Nodo_jValue = value
        End Set
    End Property

    Public Property Sezione As Integer
        Get
            Return SezioneValue
        End Get
        Set(value As Integer)
            SezioneValue = value
        End Set
    End Property

    Public Property Codice As Integer
        Get
            Return CodiceValue
        End Get
        Set(value As Integer)
            CodiceValue = value
        End Set
    End Property

    Public Property TipoMateriale As String
        Get
            Return _TipoMateriale
        End Get
        Set(value As String)
            _TipoMateriale = value
        End Set
    End Property

    Public Property NumMateriale As Integer
        Get
            Return _NumMateriale
        End Get
        Set(value As Integer)
            _NumMateriale = value
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal Asta As Integer, ByVal Nodo_i As Integer, ByVal Nodo_j As Integer, ByVal Sezione As Integer, ByVal Codice As Integer, ByVal TipoMateriale As String, ByVal NumMateriale As Integer)
        AstaValue = Asta
        Nodo_iValue = Nodo_i
        Nodo_jValue = Nodo_j
        SezioneValue = Sezione
        CodiceValue = Codice
        _TipoMateriale = TipoMateriale
        _NumMateriale = NumMateriale
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Per rilevare chiamate ridondanti

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the flag changes here: the class holds just integers and a string, so there is
        ' nothing to release and repeated calls are harmless.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Questo codice è aggiunto da Visual Basic per implementare in modo corretto il modello Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Non modificare questo codice. Inserire il codice di pulitura in Dispose(disposing As Boolean).
        Dispose(True)
        ' No finalizer is declared in this class, so this call has an effect only if a derived
        ' class adds one.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
