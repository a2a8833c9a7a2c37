Imports CALNEVEX

Public Class TestoTests

    <Fact>
    Public Sub Testo_confermato_va_nel_disegno_di_FormLIM()
        Dim lim As FormLIM = CALNEVEX.My.MyProject.Forms.FormLIM
        Dim testo As New frmTesto
        Try
            lim.Show()
            Assert.Equal(1, DICHIARAZIONE_VARIABILI.LAYERS.Count)
            lim.btnTesto.PerformClick()
            Assert.True(lim.btnTesto.Checked)

            testo.Show()
            testo.box.Text = "Prova di testo"
            testo.btnOk.PerformClick()

            Assert.Equal(1, lim._primitives.Count)
            Dim prim = Assert.IsType(Of FormTesto)(lim._primitives(0))
            Assert.Equal("Prova di testo", prim.testo)
            Assert.Equal("TESTO", prim.Tipo)
            Assert.False(lim.btnTesto.Checked)

            Dim scuri As Integer = 0
            Using bmp As New Bitmap(lim.Box1.Width, lim.Box1.Height)
                lim.Box1.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                For x = 0 To 200
                    For y = 0 To 40
                        If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then scuri += 1
                    Next
                Next
            End Using
            Assert.True(scuri > 20, "Box1 non disegna il testo: " & scuri & " pixel scuri")
        Finally
            testo.Dispose()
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
