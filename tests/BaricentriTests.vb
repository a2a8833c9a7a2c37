Imports System.Reflection
Imports CALNEVEX

''' <summary>
''' The BARICENTRI window driven through its own controls and handlers, as a user would.
''' </summary>
Public Class BaricentriTests
    Implements IDisposable

    Private ReadOnly form As BARICENTRI

    Public Sub New()
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Inizializzazione.Inizializzazione_dati()
        POLIGONI.Clear()
        form = New BARICENTRI
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        POLIGONI.Clear()
    End Sub

    Private Shared Function Rettangolo(x0 As Single, y0 As Single, b As Single, h As Single, Optional foro As Boolean = False, Optional E As Single = 210000) As DominioPoligonale
        Dim p As New DominioPoligonale With {.Foro = foro, .ModuloElastico = E, .Color = Color.LightBlue, .Tipolinea = "Solid"}
        p.Vertici.Add(New Vertice(1, x0, y0))
        p.Vertici.Add(New Vertice(2, x0 + b, y0))
        p.Vertici.Add(New Vertice(3, x0 + b, y0 + h))
        p.Vertici.Add(New Vertice(4, x0, y0 + h))
        Return p
    End Function

    Private Sub Ridisegna()
        form.btnZoomTutto.PerformClick()
        form.Box1.Refresh()
        Application.DoEvents()
    End Sub

    Private Function Campo(nome As String) As Single
        Return CSng(GetType(BARICENTRI).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
    End Function

    Private Sub Aggiorna_griglie()
        GetType(BARICENTRI).GetMethod("aggiorna_griglia", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
    End Sub

    Private Sub Mouse(evento As String, pixel As Point, Optional clicks As Integer = 1)
        Mouse_su(form.Box1, evento, pixel, clicks)
    End Sub

    Private Function Pixel(x As Single, y As Single) As Point
        Dim pts = {New PointF(x, -y)}
        Dim m = CType(GetType(BARICENTRI).GetField("_Tranform", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Drawing2D.Matrix)
        m.TransformPoints(pts)
        Return Point.Round(pts(0))
    End Function

    <Fact>
    Public Sub Rettangolo_30x50_nel_rapporto_con_due_decimali()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50))
        Ridisegna()
        Assert.Equal(1500, Campo("A_N"), 1)
        Assert.Equal(15, Campo("Xg_N"), 3)
        Assert.Equal(25, Campo("Yg_N"), 3)
        Assert.Contains("1,500.00", form.TXTPAD.Text)
        Assert.Contains("312,500.00", form.TXTPAD.Text)
        Assert.Contains("112,500.00", form.TXTPAD.Text)
        Assert.DoesNotContain("System.IO", form.TXTPAD.Text)
    End Sub

    <Fact>
    Public Sub Poligono_disegnato_col_mouse_e_chiuso_col_doppio_click()
        form.btnZoomTutto.PerformClick()
        form.btnPoligono.PerformClick()
        For Each v In {New PointF(0, 0), New PointF(30, 0), New PointF(30, 50), New PointF(0, 50)}
            Mouse("OnMouseClick", Pixel(v.X, v.Y))
        Next
        Mouse("OnMouseDoubleClick", Pixel(0, 50), 2)
        Assert.Equal(1, POLIGONI.Count)
        Assert.False(form.btnPoligono.Checked)
        Ridisegna()
        Assert.Equal(1500, Math.Abs(Campo("A_N")), 0)
    End Sub

    <Fact>
    Public Sub Con_la_griglia_il_punto_cade_sul_nodo()
        form.mnuGriglia.Checked = True
        form.txtPasso.Text = "10"
        form.btnZoomTutto.PerformClick()
        form.btnPoligono.PerformClick()
        Mouse("OnMouseClick", Pixel(21, 39))
        Mouse("OnMouseDoubleClick", Pixel(21, 39), 2)
        Assert.Equal(20, POLIGONI(0).Vertici(0).X, 3)
        Assert.Equal(40, POLIGONI(0).Vertici(0).Y, 3)
    End Sub

    <Fact>
    Public Sub Foro_sottratto_e_omogeneizzazione_su_altro_E()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50, E:=30000))
        POLIGONI.Add(Rettangolo(10, 10, 10, 10, foro:=True))
        POLIGONI.Add(Rettangolo(0, -10, 30, 10))
        Aggiorna_griglie()
        Ridisegna()
        Assert.Equal(1500 - 100 + 300, Campo("A_N"), 1)
        form.cmbOMO.SelectedIndex = 0
        Ridisegna()
        Dim A_O As Single = Campo("A_O")
        ' Homogenised on E = 30000 the steel strip counts 7 times.
        Assert.Equal(1500 - 100 + 300 * 7, A_O, 1)
        ' The hole, of E 210000 too, comes off once in the inertia as in the area.
        Dim y = (1500 * 25 - 100 * 15 - 2100 * 5) / A_O
        Dim Ixg = 30 * 50 ^ 3 / 12 + 1500 * (25 - y) ^ 2 - 10 ^ 4 / 12 - 100 * (15 - y) ^ 2 + 7 * (30 * 10 ^ 3 / 12 + 300 * (5 + y) ^ 2)
        Assert.InRange(Campo("Ixg_O") / Ixg, 0.9999, 1.0001)
    End Sub

    <Fact>
    Public Sub Angolare_a_lati_uguali_ha_theta_45()
        Dim p As New DominioPoligonale With {.ModuloElastico = 210000}
        For Each v In {New PointF(0, 0), New PointF(10, 0), New PointF(10, 1), New PointF(1, 1), New PointF(1, 10), New PointF(0, 10)}
            p.Vertici.Add(New Vertice(p.Vertici.Count + 1, v.X, v.Y))
        Next
        POLIGONI.Add(p)
        Ridisegna()
        Assert.Equal(45, Math.Abs(Campo("Teta_N")), 2)
        Assert.NotEqual(Campo("Iu_N"), Campo("Iv_N"))
    End Sub

    <Fact>
    Public Sub Ruota_90_e_rifletti_spostano_i_poligoni()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50))
        Ridisegna()
        form.txtAngolo.Text = "90"
        form.btnRuotaA.PerformClick()
        Ridisegna()
        Assert.Equal(112500, Campo("Ixg_N"), 0)
        Assert.Equal(312500, Campo("Iyg_N"), 0)
        Assert.Equal(-25, Campo("Xg_N"), 2)
        form.btnRiflettiV.PerformClick()
        form.btnRiflettiO.PerformClick()
        Ridisegna()
        Assert.Equal(25, Campo("Xg_N"), 2)
        Assert.Equal(-15, Campo("Yg_N"), 2)
    End Sub

    <Fact>
    Public Sub Cancella_il_poligono_cliccato()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50))
        POLIGONI.Add(Rettangolo(100, 0, 30, 50))
        Ridisegna()
        form.btnCancella.PerformClick()
        Mouse("OnMouseClick", Pixel(100, 25))
        Assert.Equal(1, POLIGONI.Count)
        Assert.Equal(0, POLIGONI(0).Vertici(0).X)
    End Sub

    <Fact>
    Public Sub Aggiungi_nuovo_su_sezione_vuota_e_dopo_il_colore_va_avanti()
        Dim errori As New List(Of Exception)
        Dim gestore As Threading.ThreadExceptionEventHandler = Sub(s, e) errori.Add(e.Exception)
        AddHandler Application.ThreadException, gestore
        Try
            form.BindingNavigatorAddNewItem.PerformClick()
            Application.DoEvents()
            form.Box1.Refresh()
            form.PoligoniGrid.CurrentCell = form.PoligoniGrid(15, 0)
            form.BindingNavigatorAddNewItem.PerformClick()
            Application.DoEvents()
            form.Refresh()
        Finally
            RemoveHandler Application.ThreadException, gestore
        End Try
        Assert.Empty(errori)
        Assert.Equal(2, POLIGONI.Count)
        Assert.Equal(210000, POLIGONI(0).ModuloElastico)
        Assert.Equal(1, POLIGONI(0).Vertici.Count)
        Assert.Same(POLIGONI(1), form.PoligoniBindingSource.Current)
    End Sub

    <Fact>
    Public Sub Trascinare_un_vertice_lo_sposta()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50))
        Ridisegna()
        Mouse("OnMouseDown", Pixel(30, 50))
        Mouse("OnMouseMove", Pixel(40, 60))
        Mouse("OnMouseUp", Pixel(40, 60))
        Assert.Equal(40, POLIGONI(0).Vertici(2).X, 0)
        Assert.Equal(60, POLIGONI(0).Vertici(2).Y, 0)
    End Sub

    Private Sub Chiama(metodo As String, ParamArray argomenti() As Object)
        GetType(BARICENTRI).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, argomenti)
    End Sub

    <Fact>
    Public Sub Salva_e_riapri_ridanno_gli_stessi_poligoni()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50, E:=30000))
        POLIGONI.Add(Rettangolo(5.5, 10, 10, 10, foro:=True))
        POLIGONI(0).Color = Color.Orange
        Ridisegna()
        Dim A As Single = Campo("A_N"), I As Single = Campo("Ixg_N")
        Dim nome As String = IO.Path.GetTempFileName()
        Chiama("Salva_sezione", nome)
        POLIGONI.Clear()
        Chiama("Apri_sezione", nome)
        Ridisegna()
        Assert.Equal(2, POLIGONI.Count)
        Assert.True(POLIGONI(1).Foro)
        Assert.Equal(30000, POLIGONI(0).ModuloElastico)
        Assert.Equal(Color.Orange.ToArgb, POLIGONI(0).Color.ToArgb)
        Assert.Equal(5.5, POLIGONI(1).Vertici(0).X, 3)
        Assert.Equal(A, Campo("A_N"), 2)
        Assert.Equal(I, Campo("Ixg_N"), 0)
    End Sub

    <Fact>
    Public Sub Dxf_con_un_rettangolo_diventa_un_poligono()
        Dim nome As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(nome, String.Join(vbLf, {"0", "SECTION", "2", "ENTITIES", "0", "LWPOLYLINE", "90", "4", "70", "1",
            "10", "0.0", "20", "0.0", "10", "30.0", "20", "0.0", "10", "30.0", "20", "50.0", "10", "0.0", "20", "50.0",
            "0", "ENDSEC", "0", "EOF"}))
        Chiama("Importa_poligono_dxf", nome)
        Ridisegna()
        Assert.Equal(1, POLIGONI.Count)
        Assert.Equal(4, POLIGONI(0).Vertici.Count)
        Assert.Equal(1500, Campo("A_N"), 1)
        Assert.Equal(312500, Campo("Ixg_N"), 0)
    End Sub

    <Fact>
    Public Sub Esci_chiude_la_finestra()
        form.btnESCI.PerformClick()
        Assert.True(form.IsDisposed OrElse Not form.Visible)
    End Sub

    <Fact>
    Public Sub Lettere_in_una_coordinata_sono_rifiutate_senza_errore()
        POLIGONI.Add(Rettangolo(0, 0, 30, 50))
        Aggiorna_griglie()
        Application.DoEvents()
        form.GrigliaCoordinate.CurrentCell = form.GrigliaCoordinate(1, 0)
        form.GrigliaCoordinate.BeginEdit(True)
        form.GrigliaCoordinate.EditingControl.Text = "abc"
        form.GrigliaCoordinate.EndEdit()
        Assert.Equal(0, POLIGONI(0).Vertici(0).X)
    End Sub
End Class
