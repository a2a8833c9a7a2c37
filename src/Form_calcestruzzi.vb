''' <summary>
''' Archive of the concretes (calcestruzzi):
''' one row per CLS of the CLSBook file, one column per field.
''' </summary>
Public Class Form_calcestruzzi

    ''' <summary>
    ''' Full path of the archive file in the data folder.
    ''' </summary>
    Public ReadOnly Property DataFilename() As String
        Get
            Return Cartella_dati & "\CLS.xml"
        End Get
    End Property

    Private Sub Form_calcestruzzi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Book As CLSBook = SerializableData.Load(DataFilename, GetType(CLSBook))
        Dim Campi() As Reflection.FieldInfo = GetType(CLS).GetFields()
        DataGridView1.Columns.Clear()
        For Each Campo As Reflection.FieldInfo In Campi
            DataGridView1.Columns.Add(Campo.Name, Campo.Name)
        Next
        For Each Materiale As CLS In Book.Items
            DataGridView1.Rows.Add(Array.ConvertAll(Campi, Function(c) c.GetValue(Materiale)))
        Next
    End Sub

End Class
