''' <summary>
''' Archive of the structural steels (acciai da carpenteria):
''' one row per STEEL2 of the STEEL2Book file, one column per field.
''' </summary>
Public Class Form_profili

    ''' <summary>
    ''' Full path of the archive file in the data folder.
    ''' </summary>
    Public ReadOnly Property DataFilename() As String
        Get
            Return Cartella_dati & "\CARPENTERIA.xml"
        End Get
    End Property

    Private Sub Form_profili_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Book As STEEL2Book = SerializableData.Load(DataFilename, GetType(STEEL2Book))
        Dim Campi() As Reflection.FieldInfo = GetType(STEEL2).GetFields()
        DataGridView1.Columns.Clear()
        For Each Campo As Reflection.FieldInfo In Campi
            DataGridView1.Columns.Add(Campo.Name, Campo.Name)
        Next
        For Each Materiale As STEEL2 In Book.Items
            DataGridView1.Rows.Add(Array.ConvertAll(Campi, Function(c) c.GetValue(Materiale)))
        Next
    End Sub

End Class
