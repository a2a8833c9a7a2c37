''' <summary>
''' Holds six Single result values for one member number and one combination index. The values can
''' be set through the full constructor, the properties or the public fields, which all share the
''' same storage. Dispose(True) resets every field to zero on its first call and then marks the
''' object disposed; the fields stay readable afterwards.
''' </summary>
Public Class Risultato_asta
    Implements IDisposable         ' for support of Using Return classes (since we have to init arrays in there with large values! )
    Public _combo As Integer    'Indice delle combinazioni (assegnate dal controllo foglio)         
    Public _elemento As Integer   'Numero Asta realtiva alla singole sollecitaizoni

    ''' <summary>
    ''' The i/j pairs are stored exactly as passed; no checks or conversions are made on any of
    ''' them.
    ''' </summary>
    Public _Ni As Single
    Public _Nj As Single
    Public _Ti As Single
    Public _Tj As Single
    Public _Mi As Single
    Public _Mj As Single

    Public Property combo As Integer
        Get
            Return _combo
        End Get
        Set(ByVal Value As Integer)
            _combo = Value
        End Set
    End Property
    Public Property elemento As Integer
        Get
            Return _elemento
        End Get
        Set(ByVal Value As Integer)
            _elemento = Value
        End Set
    End Property

    Public Property Ni() As Single
        Get
            Return _Ni
        End Get
        Set(ByVal value As Single)
            _Ni = value
        End Set
    End Property
    Public Property Nj() As Single
        Get
            Return _Nj
        End Get
        Set(ByVal value As Single)
            _Nj = value
        End Set
    End Property
    Public Property Ti() As Single
        Get
            Return _Ti
        End Get
        Set(ByVal value As Single)
            _Ti = value
        End Set
    End Property
    Public Property Tj() As Single
        Get
            Return _Tj
        End Get
        Set(ByVal value As Single)
            _Tj = value
        End Set
    End Property
    Public Property Mi() As Single
        Get
            Return _Mi
        End Get
        Set(ByVal value As Single)
            _Mi = value
        End Set
    End Property
    Public Property Mj() As Single
        Get
            Return _Mj
        End Get
        Set(ByVal value As Single)
            _Mj = value
        End Set
    End Property

    ' To detect redundant calls
    Private disposedValue As Boolean = False

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Arguments map one to one onto fields in the order combo, elemento, Ni, Nj, Ti, Tj, Mi, Mj.
    ''' Swapping two arguments of the same type still compiles, so the order must be kept by the
    ''' caller.
    ''' </summary>
    Public Sub New(ByVal combo As Integer, ByVal elemento As Integer, ByVal Ni As Single, ByVal Nj As Single, ByVal Ti As Single, ByVal Tj As Single, ByVal Mi As Single, ByVal Mj As Single)
        'Inizializzazione dei Valori Membro

        Me._elemento = elemento
        Me._combo = combo

        Me._Ni = Ni
        Me._Nj = Nj
        Me._Ti = Ti
        Me._Tj = Tj
        Me._Mi = Mi
        Me._Mj = Mj

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' IDisposable  (For memory)
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag turns repeat calls into no-ops: the first Dispose clears the fields, and later
        ' calls only set the flag again.
        If Not Me.disposedValue Then
            If disposing Then
                ' Assigning Nothing to an Integer or Single field stores its default of zero: an
                ' object with combo 3 and Mi 12.5 reads 0 for both after Dispose.
                Me._elemento = Nothing
                Me._combo = Nothing

                Me._Ni = Nothing
                Me._Nj = Nothing
                Me._Ti = Nothing
                Me._Tj = Nothing
                Me._Mi = Nothing
                Me._Mj = Nothing
            End If
        End If

        Me.disposedValue = True
    End Sub

End Class
