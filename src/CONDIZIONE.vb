''' <summary>
''' The public fields and the properties share the same storage, so writing either one changes what
''' the other returns.
''' </summary>
Public Class CONDIZIONE
    Inherits SerializableData
    Implements IDisposable

    Public _CONDnumero As Integer
    Public _CONDTIPO As String
    Public _CONDNOME As String

    Public Property CONDnumero As Integer
        Get
            Return _CONDnumero
        End Get
        Set(value As Integer)
            _CONDnumero = value
        End Set
    End Property

    Public Property CONDTIPO As String
        Get
            Return _CONDTIPO
        End Get
        Set(value As String)
            _CONDTIPO = value
        End Set
    End Property

    Public Property CONDNOME As String
        Get
            Return _CONDNOME
        End Get
        Set(value As String)
            _CONDNOME = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves CONDnumero at 0 and both strings Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Values are stored as given, with no checks, so Nothing strings stay Nothing.
    ''' </summary>
    Public Sub New(ByVal CONDnumero As Integer, CONDTIPO As String, CONDNOME As String)

        _CONDnumero = CONDnumero
        _CONDTIPO = CONDTIPO
        _CONDNOME = CONDNOME
    End Sub

#Region "IDisposable Support"
    Private _DisposedValue As Boolean
    Private disposedValue As Boolean ' Per rilevare chiamate ridondanti

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Nothing is released here, so repeat calls only set the flag again.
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
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
