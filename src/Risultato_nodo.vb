''' <summary>
''' Holds six Single values, S1 to S3 and R1 to R3, for one node number and one combination index.
''' They are filled through the full constructor, the properties or the public fields, which all
''' share the same storage. Dispose(True) zeroes every field on its first call and records that in
''' _DisposedValue; the values remain readable afterwards.
''' </summary>
Public Class Risultato_nodo
    Implements IDisposable         ' for support of Using Return classes (since we have to init arrays in there with large values! )
    Public _combo As Integer    'Indice delle combinazioni (assegnate dal controllo foglio)         
    Public _nodo As Integer   'Numero Asta realtiva alla singole sollecitaizoni

    Public _S1 As Single
    Public _S2 As Single
    Public _S3 As Single
    Public _R1 As Single
    Public _R2 As Single
    Public _R3 As Single

    Public Property combo As Integer
        Get
            Return _combo
        End Get
        Set(ByVal Value As Integer)
            _combo = Value
        End Set
    End Property
    Public Property nodo As Integer
        Get
            Return _nodo
        End Get
        Set(ByVal Value As Integer)
            _nodo = Value
        End Set
    End Property

    Public Property S1() As Single
        Get
            Return _S1
        End Get
        Set(ByVal value As Single)
            _S1 = value
        End Set
    End Property
    Public Property S2() As Single
        Get
            Return _S2
        End Get
        Set(ByVal value As Single)
            _S2 = value
        End Set
    End Property
    Public Property S3() As Single
        Get
            Return _S3
        End Get
        Set(ByVal value As Single)
            _S3 = value
        End Set
    End Property
    Public Property R1() As Single
        Get
            Return _R1
        End Get
        Set(ByVal value As Single)
            _R1 = value
        End Set
    End Property
    Public Property R2() As Single
        Get
            Return _R2
        End Get
        Set(ByVal value As Single)
            _R2 = value
        End Set
    End Property
    Public Property R3() As Single
        Get
            Return _R3
        End Get
        Set(ByVal value As Single)
            _R3 = value
        End Set
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Parameters are taken in the order Combo, nodo, S1, S2, S3, R1, R2, R3 and are copied
    ''' straight into the fields with no validation.
    ''' </summary>
    Public Sub New(ByVal Combo As Integer, ByVal nodo As Integer, ByVal S1 As Single, ByVal S2 As Single, ByVal S3 As Single, ByVal R1 As Single, ByVal R2 As Single, ByVal R3 As Single)

        'Inizializzazione dei Valori Membro
        Me._nodo = nodo
        Me._combo = Combo

        Me._S1 = S1
        Me._S2 = S2
        Me._S3 = S3
        Me._R1 = R1
        Me._R2 = R2
        Me._R3 = R3

    End Sub

    ''' <summary>
    ''' Calls the overload with True so the field reset runs; GC.SuppressFinalize then tells the
    ''' runtime not to finalize this object.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' Starts out False by default; only Dispose(Boolean) sets it.
    ''' </summary>
    Private _DisposedValue As Boolean        ' To detect redundant calls

    ' IDisposable  (For memory)
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' After the first call this test fails, so a second Dispose leaves the already-zeroed
        ' fields untouched.
        If Not _DisposedValue Then
            If disposing Then
                ' Nothing on Integer and Single fields means zero: a result with nodo 7 and R2 4.2
                ' reads 0 for both after disposal.
                Me._nodo = Nothing
                Me._combo = Nothing

                Me._S1 = Nothing
                Me._S2 = Nothing
                Me._S3 = Nothing
                Me._R1 = Nothing
                Me._R2 = Nothing
                Me._R3 = Nothing

            End If
        End If
        _DisposedValue = True
    End Sub
End Class
