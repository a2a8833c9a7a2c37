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

    ' Box1 draws with no view transform, so the clicked pixel is the drawing point.
    Private Sub Box1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseClick
        If btnTesto.Checked Then
            Puntotesto = e.Location
            frmTesto.ShowDialog(Me)
            Return
        End If
        For Each prim As Primitive In _primitives
            If prim.HitTest(e.Location) Then
                _topPrimitive = prim
                ' frmTesto's OK moves the edited text to Puntotesto, so it stays where it is.
                Puntotesto = prim.Location
                frmTesto.ShowDialog(Me)
                Return
            End If
        Next
    End Sub
End Class
