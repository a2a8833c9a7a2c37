''' <summary>
''' Load on one member (Asta) for one load case, known by name (condizione) and number (Ncond).
''' Fields are public as well as wrapped by properties, and nothing validates or links them: a name
''' and number that refer to different cases are stored as given.
''' </summary>
Public Class MLOAD
    Inherits SerializableData
    Implements IDisposable         ' for support of Using Return classes (since we have to init arrays in there with large values! )

    Public _MLOADcondizione As String 'one current canc
    Public _MLOADNcond As Integer
    Public _MLOADAsta As Integer

    'Memo: Local to Global (GLOBAL = ROTATE * LOCAL)
    '      Local to Global (LOCAL  = ROTATE(-1) * GLOBAL) le z rimangono inaltrate, le x devono essere allungatE/accorciate 

    'Distibuited Memo
    'Concontrated Memo (puntuale)
    Public _MLOADq1 As Single
    Public _MLOADq2 As Single
    Public _MLOADd1 As Single
    Public _MLOADd2 As Single


    ' To detect redundant calls
    Private disposedValue As Boolean = False

    Public Property MLOADcondizione() As String
        Get
            Return _MLOADcondizione
        End Get
        Set(ByVal value As String)
            _MLOADcondizione = value
        End Set
    End Property
    Public Property MLOADNcond() As Integer
        Get
            Return _MLOADNcond
        End Get
        Set(ByVal value As Integer)
            _MLOADNcond = value
        End Set
    End Property
    Public Property MLOADAsta() As Integer
        Get
            Return _MLOADAsta
        End Get
        Set(ByVal value As Integer)
            _MLOADAsta = value
        End Set
    End Property

    Public Property MLOADq1() As Single
        Get
            Return _MLOADq1
        End Get
        Set(ByVal value As Single)
            _MLOADq1 = value
        End Set
    End Property
    Public Property MLOADq2() As Single
        Get
            Return _MLOADq2
        End Get
        Set(ByVal value As Single)
            _MLOADq2 = value
        End Set
    End Property

    Public Property MLOADd1() As Single
        Get
            Return _MLOADd1
        End Get
        Set(ByVal value As Single)
            _MLOADd1 = value
        End Set
    End Property
    Public Property MLOADd2() As Single
        Get
            Return _MLOADd2
        End Get
        Set(ByVal value As Single)
            _MLOADd2 = value
        End Set
    End Property

    ''' <summary>
    ''' A load built this way has condition Nothing and all numeric values zero until they are set.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Argument order is case name, case number, member, then q1, q2, d1, d2; the last four are all
    ''' Single, so a swapped pair compiles and is stored silently.
    ''' </summary>
    Public Sub New( _
                ByVal MLOADcondizione As String, _
                     ByVal MLOADNcond As Integer, _
                     ByVal MLOADAsta As Integer, _
                     ByVal MLOADq1 As Single, _
                     ByVal MLOADq2 As Single, _
                     ByVal MLOADd1 As Single, _
                     ByVal MLOADd2 As Single)

        Me._MLOADcondizione = MLOADcondizione
        Me._MLOADNcond = MLOADNcond
        Me._MLOADAsta = MLOADAsta

        Me._MLOADq1 = MLOADq1
        Me._MLOADq2 = MLOADq2

        Me._MLOADd1 = MLOADd1
        Me._MLOADd2 = MLOADd2

    End Sub

    ' IDisposable  (For memory)
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here; only the flag is set. No member checks the flag, so the object
        ' stays fully usable after Dispose.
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

        ' Kept for the standard pattern, so an explicit Dispose also stops any finalizer from
        ' running later.
        GC.SuppressFinalize(Me)

    End Sub

#End Region
End Class
