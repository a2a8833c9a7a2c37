''' <summary>
''' Drawing on which frmTesto places its text: btnTesto chooses between adding a new text and
''' editing _topPrimitive, and Box1 draws the primitives of _primitives.
''' </summary>
Public Class FormLIM
    Friend _primitives As New PrimitiveCollection

    Private Sub FormLIM_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' frmTesto takes colour, line type and thickness from LAYERS(LayerCorrente).
        If LAYERS.Count = 0 Then LAYERS.Add(Layer.GetNewLayer(0))
    End Sub

    Private Sub Box1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Box1.Paint
        For Each prim As Primitive In _primitives
            prim.Draw(e.Graphics)
        Next
    End Sub
End Class
