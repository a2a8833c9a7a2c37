''' <summary>
''' New items for the navigators of Form_sezioni: a section numbered after the last one and the
''' next vertex of the section that is current in the form.
''' </summary>
Public Class SEZIONIManager
    ' Set by Form_sezioni whenever its current section changes.
    Public Shared Sezione_corrente As Sezione

    Public Shared Function GetNewSezione() As Sezione
        Dim numero As Integer = 1
        If SezioneList.Count > 0 Then numero = SezioneList(SezioneList.Count - 1).NUMERO + 1
        Return New Sezione With {.NUMERO = numero, .FORMA = "GENERICA", .DESCRIZIONE = ""}
    End Function

    Public Shared Function GetNewVertice() As Vertice
        Dim numero As Integer = 1
        If Sezione_corrente IsNot Nothing Then numero = Sezione_corrente.Vertici.Count + 1
        Return New Vertice(numero, 0, 0)
    End Function
End Class
