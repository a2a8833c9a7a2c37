''' <summary>
''' Archive of the reinforcing steels (acciai da cemento armato):
''' one row per STEEL of the STEELBook file, one column per field.
''' </summary>
Public Class Form_acciaio

    ''' <summary>
    ''' Full path of the archive file in the data folder.
    ''' </summary>
    Public ReadOnly Property DataFilename() As String
        Get
            Return Cartella_dati & "\ACCIAIO.xml"
        End Get
    End Property

    Private Sub Form_acciaio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Book As STEELBook = SerializableData.Load(DataFilename, GetType(STEELBook))
        Dim Campi() As Reflection.FieldInfo = GetType(STEEL).GetFields()
        DataGridView1.Columns.Clear()
        For Each Campo As Reflection.FieldInfo In Campi
            DataGridView1.Columns.Add(Campo.Name, Campo.Name)
        Next
        For Each Materiale As STEEL In Book.Items
            DataGridView1.Rows.Add(Array.ConvertAll(Campi, Function(c) c.GetValue(Materiale)))
        Next
    End Sub

End Class
