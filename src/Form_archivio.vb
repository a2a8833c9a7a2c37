''' <summary>
''' A materials archive shown in a grid: one row per material, one column per field. The
''' archive forms Form_calcestruzzi, Form_acciaio and Form_profili inherit it.
''' </summary>
Public Class Form_archivio

    Protected Sub Mostra_archivio(ByVal Materiali As IList, ByVal Tipo As Type)
        Dim Campi() As Reflection.FieldInfo = Tipo.GetFields()
        DataGridView1.Columns.Clear()
        For Each Campo As Reflection.FieldInfo In Campi
            DataGridView1.Columns.Add(Campo.Name, Campo.Name)
        Next
        For Each Materiale As Object In Materiali
            DataGridView1.Rows.Add(Array.ConvertAll(Campi, Function(c) c.GetValue(Materiale)))
        Next
    End Sub

End Class
