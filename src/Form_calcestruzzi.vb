''' <summary>
''' Archive of the concretes (calcestruzzi):
''' one row per CLS of the CLSBook file, one column per field.
''' </summary>
Public Class Form_calcestruzzi
    Inherits Form_archivio

    ''' <summary>
    ''' Full path of the archive file in the data folder.
    ''' </summary>
    Public ReadOnly Property DataFilename() As String
        Get
            Return Cartella_dati & "\CLS.xml"
        End Get
    End Property

    Private Sub Form_calcestruzzi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Archivio calcestruzzi"
        Mostra_archivio(CType(SerializableData.Load(DataFilename, GetType(CLSBook)), CLSBook).Items, GetType(CLS))
    End Sub

End Class
