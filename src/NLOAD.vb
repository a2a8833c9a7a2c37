''' <summary>
''' Load applied at one node for one load case: Fx, Fz and moment M. Properties Nodo and Condiz wrap
''' the _NLOADNodo and _NLOADcondizione fields under different names.
''' </summary>
Public Class NLOAD
    Inherits SerializableData
    Implements IDisposable         ' for support of Using Return classes (since we have to init arrays in there with large values! )

    Public _NLOADcondizione As String 'one current canc
    Public _NLOADNcond As Integer
    Public _NLOADNodo As Integer

    'Memo: Local to Global (GLOBAL = ROTATE * LOCAL)
    '      Local to Global (LOCAL  = ROTATE(-1) * GLOBAL) le z rimangono inaltrate, le x devono essere allungatE/accorciate 
    Public _NLOADFx As Single
    Public _NLOADFz As Single
    Public _NLOADM As Single


    ' To detect redundant calls
    Private disposedValue As Boolean = False

    Public Property Nodo() As Integer
        Get
            Return _NLOADNodo
        End Get
        Set(ByVal value As Integer)
            _NLOADNodo = value
        End Set
    End Property
    Public Property Condiz() As String
        Get
            Return _NLOADcondizione
        End Get
        Set(ByVal value As String)
            _NLOADcondizione = value
        End Set
    End Property
    Public Property NLOADNcond() As Integer
        Get
            Return _NLOADNcond
        End Get
        Set(ByVal value As Integer)
            _NLOADNcond = value
        End Set
    End Property
    Public Property Fx() As Single
        Get
            Return _NLOADFx
        End Get
        Set(ByVal value As Single)
            _NLOADFx = value
        End Set
    End Property
    Public Property Fz() As Single
        Get
            Return _NLOADFz
        End Get
        Set(ByVal value As Single)
            _NLOADFz = value
        End Set
    End Property
    Public Property M() As Single
        Get
            Return _NLOADM
        End Get
        Set(ByVal value As Single)
            _NLOADM = value
        End Set
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Order is node, case name, case number, unlike MLOAD, which takes the case first. Nodo and
    ''' NLOADNcond are both Integer, so swapping them compiles and gives a load on the wrong node or
    ''' case.
    ''' </summary>
    Public Sub New( _
                ByVal Nodo As Integer, _
                ByVal Condiz As String, _
                ByVal NLOADNcond As Integer, _
                ByVal Fx As Single, _
                ByVal Fz As Single, _
                ByVal M As Single)

        ' Fields are assigned directly, so values go in unchecked; zero or negative node numbers
        ' are accepted.
        _NLOADNodo = Nodo
        _NLOADcondizione = Condiz
        _NLOADNcond = NLOADNcond
        _NLOADFx = Fx
        _NLOADFz = Fz
        _NLOADM = M

    End Sub

    ' IDisposable  (For memory)
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Releases nothing; repeated calls only set the flag again, and the object stays usable.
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
End Class
