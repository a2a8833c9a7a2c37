''' <summary>
''' Holds records of the STEEL and STEEL2 types, which are plain field bags with no behaviour, and
''' keeps them in two books, STEELBook and STEEL2Book. Callers fill a book with AddSTEEL or
''' AddSTEEL2, each of which creates a record, stores it in Items and returns it for filling in.
''' Items is excluded from XML serialization. The serializer therefore reads and writes the records
''' through the typed array properties ACCIAIO and ACCIAIO2, which copy between the array and the
''' list.
''' </summary>
Public Class STEEL
    Inherits SerializableData
    Public STEELName As String      ''Titolo
    Public Classe As String         ''Classe

    Public STEELGs As Double        ''Coefficienti di sicurezza
    Public STEELfsyk As Double
    Public STEELfstk As Double
    Public STEELfsyd As Double
    Public STEELfstd As Double
    Public STEELEs As Double
    Public STEELEPud As Double
    Public STEELEpuk As Double
    Public STEELpeso As Double
    Public STEELAlfa As Double

    Public Sub New()

    End Sub
End Class

Public Class STEEL2
    Inherits SerializableData
    Public STEEL2Name As String      ''Titolo
    Public Classe As String         ''Classe

    Public STEEL2Gs As Double        ''Coefficienti di sicurezza
    Public STEEL2Gm1 As Double       ''Serve per l'acciaio delle barre
    Public STEEL2Gm2 As Double      ''Serve per l'acciaio delle reti
    Public STEEL2fsyk As Double
    Public STEEL2fstk As Double
    Public STEEL2fsyd As Double
    Public STEEL2fstd As Double
    Public STEEL2fsyk80 As Double
    Public STEEL2fstk80 As Double
    Public STEEL2fsyd80 As Double
    Public STEEL2fstd80 As Double
    Public STEEL2Es As Double
    Public STEEL2peso As Double
    Public STEEL2Alfa As Double
    Public Sub New()

    End Sub
End Class


Public Class STEEL2Book
    Inherits SerializableData
    <System.Xml.Serialization.XmlIgnore()> Public Items As New ArrayList
    Public Sub New()

    End Sub

    Public Function AddSTEEL2() As STEEL2
        Dim i As New STEEL2
        Items.Add(i)
        Return i
    End Function

    Public Property ACCIAIO2() As STEEL2()
        Get
            ' A fresh array is built on each call. With Count 3 it is sized 0 to 2; with an empty
            ' list Count - 1 is -1, which gives a zero-length array. CopyTo needs every object in
            ' Items to be a STEEL2.
            Dim Array_elementi(Items.Count - 1) As STEEL2
            Items.CopyTo(Array_elementi)
            Return Array_elementi
        End Get
        Set(ByVal Value As STEEL2())
            ' Replaces the whole list, and passing Nothing leaves it empty. STEEL2 is a class, so
            ' the list holds the same objects as the array.
            Items.Clear()
            If Value IsNot Nothing Then
                Dim i As STEEL2
                For Each i In Value
                    Items.Add(i)
                Next
            End If
        End Set
    End Property

End Class

Public Class STEELBook
    Inherits SerializableData
    <System.Xml.Serialization.XmlIgnore()> Public Items As New ArrayList
    Public Sub New()

    End Sub

    Public Function AddSTEEL() As STEEL
        Dim i As New STEEL
        Items.Add(i)
        Return i
    End Function

    Public Property ACCIAIO() As STEEL()
        Get
            ' Copies the list the same way as ACCIAIO2, and an empty list gives a zero-length
            ' array.
            Dim Array_elementi(Items.Count - 1) As STEEL
            Items.CopyTo(Array_elementi)
            Return Array_elementi
        End Get
        Set(ByVal Value As STEEL())
            Items.Clear()
            If Value IsNot Nothing Then
                Dim i As STEEL
                For Each i In Value
                    Items.Add(i)
                Next
            End If
        End Set
    End Property

End Class
