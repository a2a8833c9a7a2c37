' Drawing and navigation handlers of the Wizard form. Ingombro_vertici scans punti_sezione into
' the shared extents MaxXs, MaxYs, MinXs and MinYs. The Box1 paint handler draws the same points
' through the stored _Tranform. Toolbar buttons switch tabs and record the chosen section in
' SEZ_sel, and Button1 closes the form after clearing the edit-mode flag.
Imports System.Windows.Forms.VisualStyles
Partial Public Class Wizard
    Inherits System.Windows.Forms.Form

    Public Sub Ingombro_vertici()

        Try
            ' Extents are seeded from point 1 and the loop covers indices 1 to Length-1, so point
            ' 0 is not read. Y is negated so that the Y extents grow upward. An array with fewer
            ' than two points raises an exception that the empty Catch discards, leaving the
            ' extents as they were.
            MaxXs = punti_sezione(1).X
            MaxYs = -punti_sezione(1).Y
            MinXs = punti_sezione(1).X
            MinYs = -punti_sezione(1).Y

            For i = 0 To punti_sezione.Length - 2
                If punti_sezione(i + 1).X > MaxXs Then MaxXs = punti_sezione(i + 1).X
                If -punti_sezione(i + 1).Y > MaxYs Then MaxYs = -punti_sezione(i + 1).Y
                If punti_sezione(i + 1).X < MinXs Then MinXs = punti_sezione(i + 1).X
                If -punti_sezione(i + 1).Y < MinYs Then MinYs = -punti_sezione(i + 1).Y
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Grafica_Paint(sender As Object, e As PaintEventArgs) Handles Box1.Paint

        Try

            ' The polygon is drawn in section coordinates through _Tranform. Dividing 3 by
            ' Elements(0), the X scale, keeps each marker about 6 pixels wide: at scale 2 the
            ' half-size is 1.5 section units.
            e.Graphics.Transform = Me._Tranform

            e.Graphics.DrawPolygon(pen3, punti_sezione)

            For i = 0 To punti_sezione.Length - 2

                e.Graphics.DrawRectangle(pen5, punti_sezione(i + 1).X - (3 / Me._Tranform.Elements(0)), _
                                         punti_sezione(i + 1).Y - (3 / Me._Tranform.Elements(0)), _
                                         2 * (3 / Me._Tranform.Elements(0)), _
                                         2 * (3 / Me._Tranform.Elements(0)))
            Next

        Catch ex As Exception
        End Try


    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        ' Setting DialogResult before Close lets a ShowDialog caller see the dialog as cancelled.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub



    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click
        ' Each toolbar button selects tab n-1 and sets SEZ_sel to n, so SEZ_sel is one-based: tab
        ' 0 gives 1 and tab 5 gives 6.
        TabControl1.SelectTab(0)
        SEZ_sel = 1
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click

        TabControl1.SelectTab(1)
        SEZ_sel = 2
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        TabControl1.SelectTab(2)
        SEZ_sel = 3
    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click
        TabControl1.SelectTab(3)
        SEZ_sel = 4
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        TabControl1.SelectTab(4)
        SEZ_sel = 5
    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        TabControl1.SelectTab(5)
        SEZ_sel = 6
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The edit-mode flag is cleared before Close, and DialogResult is left unset here.
        ModalitàMODIFICA = False
        Me.Close()
    End Sub
End Class
