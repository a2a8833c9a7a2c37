Imports CALNEVEX

Public Class TestoTests

    ''' <summary>
    ''' Clicks Box1 at the point; a timer inside frmTesto's modal loop notes the text and size it
    ''' shows, writes the given text (and size, if any) and presses OK.
    ''' </summary>
    Private Shared Sub Clic(lim As FormLIM, punto As Point, visti As List(Of String), testo As String, Optional grandezza As String = Nothing)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlg As frmTesto = CALNEVEX.My.MyProject.Forms.frmTesto
                               If Not dlg.Visible Then Return
                               t.Stop()
                               visti.Add(dlg.box.Text & "|" & dlg.cbgrandezza.Text)
                               dlg.box.Text = testo
                               If grandezza IsNot Nothing Then dlg.cbgrandezza.Text = grandezza
                               dlg.btnOk.PerformClick()
                           End Sub
        t.Start()
        Mouse_su(lim.Box1, "OnMouseClick", punto)
        t.Dispose()
    End Sub

    <Fact>
    Public Sub Testo_piazzato_e_modificato_coi_clic_su_FormLIM()
        Dim lim As FormLIM = CALNEVEX.My.MyProject.Forms.FormLIM
        Dim visti As New List(Of String)
        Try
            lim.Show()
            lim.btnTesto.PerformClick()
            Clic(lim, New Point(20, 20), visti, "Prima scritta", "14")
            lim.btnTesto.PerformClick()
            Clic(lim, New Point(20, 100), visti, "Seconda", "28")
            Assert.Equal(2, lim._primitives.Count)
            Assert.Equal({New Point(20, 20), New Point(20, 100)}, {lim._primitives(0).Location, lim._primitives(1).Location})

            Using bmp As New Bitmap(lim.Box1.Width, lim.Box1.Height)
                lim.Box1.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                For Each prim As Primitive In lim._primitives
                    Dim destra As Integer = 0
                    For x = prim.Location.X To bmp.Width - 1
                        For y = prim.Location.Y To prim.Location.Y + 40
                            If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then destra = x
                        Next
                    Next
                    Dim larga As Single = TextRenderer.MeasureText(prim.testo, New Font(prim.NomeFont, prim.SizeFont, GraphicsUnit.Pixel)).Width
                    Assert.InRange(destra - prim.Location.X, larga * 0.7, larga)
                Next
            End Using

            For Each prim As Primitive In {lim._primitives(1), lim._primitives(0)}
                Dim dove As Point = prim.Location
                Dim grandezza As Single = prim.SizeFont
                prim.StileFont = FontStyle.Bold
                Clic(lim, dove + New Size(5, 5), visti, prim.testo & " bis")
                Assert.Equal(grandezza, prim.SizeFont)
                Assert.Equal(FontStyle.Bold, prim.StileFont)
                Assert.Equal(dove, prim.Location)
            Next
            Clic(lim, New Point(400, 300), visti, "niente")
            Assert.Equal({"|14", "Prima scritta|14", "Seconda|28", "Prima scritta|14"}, visti)
            Assert.Equal("Seconda bis", lim._primitives(1).testo)
        Finally
            lim.Close()
            DICHIARAZIONE_VARIABILI.LAYERS.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub Il_menu_Indietro_annulla_la_modifica()
        Dim testo As New frmTesto
        Try
            testo.box.Text = "uno"
            testo.box.SelectAll()
            testo.box.SelectedText = "due"
            testo.AnnullaToolStripMenuItem.PerformClick()
            Assert.Equal("uno", testo.box.Text)
        Finally
            testo.Dispose()
        End Try
    End Sub
End Class
