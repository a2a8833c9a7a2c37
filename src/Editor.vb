''' <summary>
''' Handles its base Load event with an empty handler, so loading runs no extra code.
''' </summary>
Public Class Editor

    Private Sub Editor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
