''' <summary>
''' Closes itself when Button1 is clicked, and its Load handler does nothing.
''' </summary>
Public NotInheritable Class help2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub help2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
