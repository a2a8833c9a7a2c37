' Keeps a named layer's display settings: index, two on/off flags, colour, line width and line
' style, all plain properties with no checks. GetNewLayer builds the default layer from the global
' border colour and line width, and Dispose only records that it ran.
Imports System
Imports System.Drawing

Public Class Layer
    Inherits SerializableData
    Implements IDisposable

    Private _Stato As Boolean                        'attivato o disattivato
    Public Property Stato() As Boolean
        Get
            Return _Stato
        End Get
        Set(ByVal Value As Boolean)
            _Stato = Value
        End Set
    End Property
    Private _Nome As String                          'nome
    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal Value As String)
            _Nome = Value
        End Set
    End Property
    Private _ON_OFF As Boolean                       'acceso/spento
    Public Property ON_OFF() As Boolean
        Get
            Return _ON_OFF
        End Get
        Set(ByVal Value As Boolean)
            _ON_OFF = Value
        End Set
    End Property
    Private _Colore As Color                         'colore
    Public Property Colore() As Color
        Get
            Return _Colore
        End Get
        Set(ByVal Value As Color)
            _Colore = Value
        End Set
    End Property
    Private _Spessore As Single                      'spessore
    Public Property Spessore() As Single
        Get
            Return _Spessore
        End Get
        Set(ByVal Value As Single)
            _Spessore = Value
        End Set
    End Property
    Private _Tipolinea As String                     'tipolinea
    Public Property Tipolinea() As String
        Get
            Return _Tipolinea
        End Get
        Set(ByVal Value As String)
            _Tipolinea = Value
        End Set
    End Property
    Private _Index As Integer                        'indice
    Public Property Index() As Integer
        Get
            Return _Index
        End Get
        Set(ByVal Value As Integer)
            _Index = Value
        End Set
    End Property
    Private _DisposedValue As Boolean

    '************************************************************
    'SOSTITUTA DA SUB NEW(OLD)
    '************************************************************
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Spessore is passed ByRef but only read, so the caller's variable is not changed.
    ''' </summary>
    Public Sub New(ByVal Index As Integer, ByVal Stato As Boolean, ByVal Nome As String,
                             ByVal ON_OFF As Boolean,
                             ByVal Colore As Color,
                             ByRef Spessore As Single,
                             ByVal Tipolinea As String)

        _Index = Index
        _Stato = Stato
        _Nome = Nome
        _ON_OFF = ON_OFF
        _Colore = Colore
        _Spessore = Spessore
        _Tipolinea = Tipolinea

    End Sub

    '************************************************************
    'SOTITUITA INIT
    '************************************************************
    Public Shared Function GetNewLayer(ByVal index As Integer) As Layer

        ' A new layer is named "Nuovo", starts with Stato False and ON_OFF True, and uses solid
        ' lines.
        Return New Layer(index, False, "Nuovo", True, DICHIARAZIONE_VARIABILI.BorderColor, DICHIARAZIONE_VARIABILI.Spessore_linea, "Solid")

    End Function

    '************************************************************
    'SOTITUITA Dispose
    '************************************************************
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' There is nothing to free, so the method only sets disposedValue; repeated calls do nothing
    ''' more.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            ' DO YOUR CLEAN-UP Yourself
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ''' <summary>
    ''' Runs the disposing path, then tells the garbage collector not to finalize this object.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put clean-up code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
