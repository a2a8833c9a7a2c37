Imports System.IO
Imports CALNEVEX

Public Class ProfilarioTests

    Private Shared Function Nodo(ByVal f As PROFILARIO, ByVal famiglia As String, ByVal nome As String) As TreeNode
        For Each n As TreeNode In f.Sommario.Nodes
            If n.Text = famiglia Then
                For Each p As TreeNode In n.Nodes
                    If p.Text = nome Then Return p
                Next
            End If
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub IPE_200_scelto_nel_sommario_mostra_contorno_e_area()
        DICHIARAZIONE_VARIABILI.Cartella_dati = Cartella_dati_progetto()
        Using f As New PROFILARIO
            f.Show()
            Assert.Equal(New String() {"HEA", "IPE"}, f.Sommario.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(s) s).ToArray)
            f.Sommario.SelectedNode = Nodo(f, "IPE", "IPE 200")
            Using bmp As Bitmap = Hardcopy.CreateBitmap(f.Box1)
                ' Refitted: the web at the centre of the view is drawn, the corner stays white.
                Assert.NotEqual(Color.White.ToArgb, bmp.GetPixel(bmp.Width \ 2, bmp.Height \ 2).ToArgb)
                Assert.Equal(Color.White.ToArgb, bmp.GetPixel(5, bmp.Height - 5).ToArgb)
            End Using
            Assert.Equal("IPE 200", f.NomeProfilo)
            Assert.Same(f.prf, f.GRDProprietà.SelectedObject)
            Assert.InRange(f.prf.Area, 28.3, 28.7)
            Assert.InRange(f.prf.Ixg, 1920, 1960)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ESPORTA_da_BARICENTRI_aggiunge_un_solo_poligono_col_profilo()
        Dim baricentri = CALNEVEX.My.MyProject.Forms.BARICENTRI
        POLIGONI.Clear()
        baricentri.Show()
        DICHIARAZIONE_VARIABILI.Cartella_dati = Cartella_dati_progetto()
        Try
            Dim f As New PROFILARIO
            f.Show()
            Assert.True(f.btnEsporta.Available)
            f.Sommario.SelectedNode = Nodo(f, "HEA", "HEA 100")
            Dim contorno = f.prf.Vertici.Select(Function(v) New PointF(v.X, v.Y)).ToArray
            f.btnEsporta.PerformClick()
            Application.DoEvents()
            Assert.Equal(1, POLIGONI.Count)
            Assert.Equal(contorno, POLIGONI(0).Vertici.Select(Function(v) New PointF(v.X, v.Y)).ToArray)
            ' Copies: editing the exported polygon must not move the profile.
            Assert.DoesNotContain(POLIGONI(0).Vertici(0), f.prf.Vertici)
            Assert.True(f.IsDisposed)
        Finally
            POLIGONI.Clear()
            baricentri.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub Copia_lascia_gli_appunti_leggibili()
        ' Mono's clipboard keeps the bitmap itself: a disposed one made every later read throw.
        DICHIARAZIONE_VARIABILI.Cartella_dati = Cartella_dati_progetto()
        Using f As New PROFILARIO
            f.Show()
            f.Sommario.SelectedNode = Nodo(f, "IPE", "IPE 100")
            f.ToolStripButton14.PerformClick()
            Assert.Null(Record.Exception(Sub() Clipboard.GetImage()))
            f.Close()
        End Using
        Clipboard.Clear()
    End Sub

    <Fact>
    Public Sub Cartella_PROFILI_mancante_da_un_messaggio()
        DICHIARAZIONE_VARIABILI.Cartella_dati = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
        Using f As New PROFILARIO
            Assert.Equal(1, Messaggi_chiusi(Sub() f.Show()))
            Assert.Equal(0, f.Sommario.Nodes.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DXF_senza_polilinea_ne_EOF_da_un_messaggio_e_non_si_blocca()
        Dim cartella = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
        Directory.CreateDirectory(Path.Combine(cartella, "PROFILI", "PROVA"))
        File.WriteAllText(Path.Combine(cartella, "PROFILI", "PROVA", "vuoto.dxf"), "0" & vbLf & "SECTION" & vbLf & "2" & vbLf & "ENTITIES" & vbLf)
        DICHIARAZIONE_VARIABILI.Cartella_dati = cartella
        Try
            Using f As New PROFILARIO
                f.Show()
                Assert.Equal(1, Messaggi_chiusi(Sub() f.Sommario.SelectedNode = Nodo(f, "PROVA", "vuoto")))
                Assert.Equal(0, f.prf.Vertici.Count)
                f.Close()
            End Using
        Finally
            Directory.Delete(cartella, True)
        End Try
    End Sub
End Class
