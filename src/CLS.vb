' Defines a record of numeric fields and a book collecting such records. CLSBook keeps them in an
' ArrayList, and CALCESTRUZZI converts it to and from a CLS array, the form XML serialization uses
' since Items is ignored.
Imports System.Xml.Serialization
Public Class CLS
    Inherits SerializableData

    Public CLSName As String
    Public CLSpeso As Double
    Public Classe As String
    Public CLSrck As Double
    Public CLSfck As Double
    Public CLSfcm As Double
    Public CLSfcd As Double
    Public CLSfctk As Double
    Public CLSfctd As Double
    Public CLSfctm As Double
    Public CLSfcfm As Double
    Public CLSEcm As Double
    Public CLSGc As Double
    Public CLSPoisson As Double
    Public CLSAlfa As Double
    Public CLSF2 As Double
    Public CLSEpc2 As Double
    Public CLSEPcu2 As Double
    Public CLSF3 As Double
    Public CLSEpc3 As Double
    Public CLSEPcu3 As Double
    Public CLSFbd As Double
    Public CLSSf As Double
    Public CLSS As Double
    Public CLSRH As Double
    Public CLSAlfads1 As Double
    Public CLSAlfads2 As Double
    Public CLSTraz As Integer
    Public CLSOmog As Integer

End Class
Public Class CLSBook
    Inherits SerializableData
    <XmlIgnore()> Public Items As New ArrayList
    ''' <summary>
    ''' Appends a blank record and returns it for the caller to fill.
    ''' </summary>
    Function AddCLS() As CLS
        Dim itm As New CLS
        Me.Items.Add(itm)
        Return itm
    End Function

    Public Property CALCESTRUZZI() As CLS()
        Get
            ' Upper bound Count - 1 sizes the array to Count; an empty book gives a zero-length
            ' array.
            Dim arrItems(Me.Items.Count - 1) As CLS
            Me.Items.CopyTo(arrItems)
            Return arrItems
        End Get
        Set(ByVal value As CLS())
            ' Setting replaces all records; Nothing leaves the book empty.
            Me.Items.Clear()
            If Not value Is Nothing Then
                Dim itm As CLS
                For Each itm In value
                    Me.Items.Add(itm)
                Next
            End If
        End Set
    End Property
End Class
