''' <summary>
''' Archive of the reinforcing steels (acciai da cemento armato):
''' one row per STEEL of the STEELBook file, one column per field.
''' </summary>
Public Class Form_acciaio
    Inherits Form_archivio

    ''' <summary>
    ''' Full path of the archive file in the data folder.
    ''' </summary>
    Public ReadOnly Property DataFilename() As String
        Get
            Return Cartella_dati & "\ACCIAIO.xml"
        End Get
    End Property

    Private Sub Form_acciaio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Archivio acciai da cemento armato"
        Mostra_archivio(CType(SerializableData.Load(DataFilename, GetType(STEELBook)), STEELBook).Items, GetType(STEEL))
    End Sub

End Class
