Imports System.IO
Imports System.Xml.Serialization
''' <summary>
''' Base of the data classes stored as XML (material archives, model items). It adds no public
''' property: the grids lay out the properties of the derived classes by column order.
''' </summary>
Public Class SerializableData

    ''' <summary>
    ''' Reads an object of type t from the XmlSerializer file fileName.
    ''' </summary>
    Public Shared Function Load(ByVal fileName As String, ByVal t As Type) As Object
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Return New XmlSerializer(t).Deserialize(stream)
        End Using
    End Function

End Class
