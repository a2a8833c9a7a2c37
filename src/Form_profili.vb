''' <summary>
''' Archive of the structural steels (acciai da carpenteria):
''' one row per STEEL2 of the STEEL2Book file, one column per field.
''' </summary>
Public Class Form_profili
    Inherits Form_archivio

    ''' <summary>
    ''' Full path of the archive file in the data folder.
    ''' </summary>
    Public ReadOnly Property DataFilename() As String
        Get
            Return Cartella_dati & "\CARPENTERIA.xml"
        End Get
    End Property

    Private Sub Form_profili_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Archivio acciai da carpenteria"
        Mostra_archivio(CType(SerializableData.Load(DataFilename, GetType(STEEL2Book)), STEEL2Book).Items, GetType(STEEL2))
    End Sub

End Class
