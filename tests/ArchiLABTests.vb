Imports System.IO
Imports System.Reflection
Imports CALNEVEX

''' <summary>
''' ArchiLAB opened as the program opens it (its default instance), with Cartella_dati in a temporary
''' folder holding ARCHILAB\AMBIENTI; rooms are drawn with the mouse handlers of Box1.
''' </summary>
Public Class ArchiLABTests
    Implements IDisposable

    Private ReadOnly vecchia As String = DICHIARAZIONE_VARIABILI.Cartella_dati
    Private ReadOnly vecchia_cartella_di_lavoro As String = Environment.CurrentDirectory
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "archilab_" & Guid.NewGuid().ToString("N"))
    ' Files chosen in a file dialog stay in the temporary folder itself, which Mono's dialog remembers.
    Private ReadOnly schema As String = cartella & ".xml"
    Private ReadOnly dxf As String = cartella & ".dxf"
    Private frm As ArchiLAB

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(cartella, "ARCHILAB", "AMBIENTI"))
        DICHIARAZIONE_VARIABILI.Cartella_dati = cartella
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then frm.Close()
        DICHIARAZIONE_VARIABILI.Cartella_dati = vecchia
        Environment.CurrentDirectory = vecchia_cartella_di_lavoro
        Directory.Delete(cartella, True)
        File.Delete(schema)
        File.Delete(dxf)
    End Sub

    ''' <summary>Shows the window, then sets the view to one pixel per cm, world Y = 500 - pixel Y.</summary>
    Private Sub Apri()
        frm = CALNEVEX.My.MyProject.Forms.ArchiLAB
        frm.Show()
        Application.DoEvents()
        Vista().Reset()
        Vista().Translate(0, 500)
    End Sub

    Private Function Vista() As Drawing2D.Matrix
        Return CType(GetType(ArchiLAB).GetField("_Tranform", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Drawing2D.Matrix)
    End Function

    Private Sub Mouse(evento As String, x As Single, y As Single, Optional clicks As Integer = 1)
        Dim p = {New PointF(x, -y)}
        Vista().TransformPoints(p)
        Mouse_su(frm.Box1, evento, New Point(CInt(p(0).X), CInt(p(0).Y)), clicks)
    End Sub

    ''' <summary>A b x h room (cm) with its corner at x, y: one click per corner, a double-click to close.</summary>
    Private Sub Ambiente(x As Single, y As Single, b As Single, h As Single)
        frm.btnPoligono.PerformClick()
        For Each v In {New PointF(x, y), New PointF(x + b, y), New PointF(x + b, y + h), New PointF(x, y + h)}
            Mouse("OnMouseDown", v.X, v.Y)
            Mouse("OnMouseClick", v.X, v.Y)
        Next
        Mouse("OnMouseDoubleClick", x, y + h, 2)
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the wall point x, y after moving the pointer there.</summary>
    Private Sub Clic(x As Single, y As Single)
        Mouse("OnMouseMove", x, y)
        Mouse("OnMouseDown", x, y)
        Mouse("OnMouseClick", x, y)
    End Sub

    ''' <summary>
    ''' Answers the file dialog opened by the form with the given file name, from a timer tick
    ''' inside the dialog's modal loop; the file's folder is set too, as the folder Mono remembers may be gone.
    ''' </summary>
    Private Shared Function Rispondi_al_dialogo(ByVal nomeFile As String) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   Dim campo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   If campo Is Nothing OrElse Not TypeOf campo.GetValue(f) Is FileDialog Then Continue For
                                   Dim dlg As Object = campo.GetValue(f)
                                   t.Stop()
                                   Dim tipo As Type = GetType(FileDialog)
                                   tipo.GetMethod("SetFileAndDirectory", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dlg, {nomeFile})
                                   CType(tipo.GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), Button).PerformClick()
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub Salva_ambiente_lo_elenca_nel_sommario_e_DXF_scrive_lo_schema()
        Apri()
        Ambiente(0, 100, 300, 300)
        frm.btnSalvaAmbiente.PerformClick()
        Assert.True(File.Exists(Path.Combine(cartella, "ARCHILAB", "AMBIENTI", "Ambiente 1.xml")))
        Assert.Contains("Ambiente 1", frm.Sommario_AMBIENTI.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

        Dim t As Timer = Rispondi_al_dialogo(dxf)
        frm.BTNdxfOUT.PerformClick()
        t.Dispose()
        Dim righe As String() = File.ReadAllLines(dxf).Select(Function(r) r.Trim()).ToArray()
        Assert.Equal(1, righe.Count(Function(r) r = "POLYLINE"))
        Assert.Equal(5, righe.Count(Function(r) r = "VERTEX"))
        Assert.Equal(1, righe.Count(Function(r) r = "SEQEND"))
        Assert.Equal("EOF", righe.Last(Function(r) r <> ""))
    End Sub

    <Fact>
    Public Sub All_apertura_mostra_le_proprietà_e_gli_ambienti_in_archivio()
        File.WriteAllText(Path.Combine(cartella, "ARCHILAB", "AMBIENTI", "Salotto.xml"), "<INPUT />")
        Apri()
        Assert.True(CALNEVEX.My.MyProject.Forms.ProprietàVani.Visible)
        Assert.Contains("Salotto", frm.Sommario_AMBIENTI.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub Esci_chiude_la_finestra_senza_anteprima_di_arredo()
        ' btnEsci carries ToolStripButton3_Click; FormClosed once threw with no furniture preview.
        Apri()
        Ambiente(0, 100, 200, 200)
        frm.btnEsci.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Empty(frm.SCHEMA)
    End Sub

    <Fact>
    Public Sub Nuovo_ambiente_e_porte_finestre_si_escludono()
        Apri()
        frm.btnPoligono.PerformClick()
        Assert.Equal("Doppio click per creare l'ambiente.", frm.LblMsg.Text)
        frm.btnPorte.PerformClick()
        frm.btnFinestre.PerformClick()
        Assert.True(frm.btnFinestre.Checked)
        Assert.False(frm.btnPorte.Checked)
    End Sub

    <Fact>
    Public Sub Mouse_ed_Esc_sul_disegno_vuoto_non_danno_errori()
        Apri()
        Dim tipo As Type = GetType(Control)
        tipo.GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.Box1, {New MouseEventArgs(MouseButtons.None, 0, 50, 50, 0)})
        tipo.GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.Box1, {New KeyEventArgs(Keys.Escape)})
        Assert.Null(DICHIARAZIONE_VARIABILI._topVano)
    End Sub

    <Fact>
    Public Sub Due_ambienti_disegnati_col_mouse_nel_sommario_schede()
        Apri()
        Ambiente(0, 100, 300, 300)
        Ambiente(300, 100, 200, 300)
        frm.SCHEMA(0).Arredi.Add(New PoliARREDO With {.Nome = "Scrivania"})
        Assert.Equal("2", frm.lblAmbienti.Text)
        frm.btnSchede.PerformClick()
        Assert.Equal({"Ambiente 1 - 9 mq", "Ambiente 2 - 6 mq"}, frm.Sommario_schede.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal("Scrivania", frm.Sommario_schede.Nodes(0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub Porta_messa_su_un_muro_disegnata_ed_elencata()
        Apri()
        Ambiente(0, 100, 300, 300)
        frm.btnPorte.PerformClick()
        Dim t As New Timer With {.Interval = 200}
        Dim aperta As Boolean
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim m As mascheraPorte = CALNEVEX.My.MyProject.Forms.mascheraPorte
                               Dim distanza As String = m.txtDist.Text
                               m.txtDist.Text = ""
                               Try
                                   m.OK_Button.PerformClick()
                                   aperta = m.Visible
                               Catch
                               End Try
                               m.txtDist.Text = distanza
                               m.OK_Button.PerformClick()
                           End Sub
        t.Start()
        Clic(150, 100)
        t.Dispose()
        Assert.True(aperta, "an empty distance closed the dialog")
        Dim porta As Infisso = Assert.Single(frm.SCHEMA(0).Infissi)
        Assert.Equal(1.5, porta.Posizione, 2)
        Assert.NotEmpty(porta.Ingombro.Vertici)
        Assert.False(frm.btnPorte.Checked)
        frm.btnSchede.PerformClick()
        Assert.StartsWith("Porta", frm.Sommario_schede.Nodes(0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub Ruota_di_90_gradi_attorno_al_centro_dell_ambiente()
        Apri()
        Ambiente(0, 100, 200, 300)
        Clic(200, 250)
        frm.btnRuotaA.PerformClick()
        Dim v = frm.SCHEMA(0).Vertici
        Assert.Equal({-50.0, 250.0, 150.0, 350.0}, {v.Min(Function(p) p.X), v.Max(Function(p) p.X), v.Min(Function(p) p.Y), v.Max(Function(p) p.Y)}.Select(Function(d) Math.Round(CDbl(d), 2)))
        ' An emptied angle box turns nothing.
        frm.txtAngolo.Text = ""
        frm.btnRuotaA.PerformClick()
        Assert.Equal(250.0F, v.Max(Function(p) p.X), 2)
    End Sub

    <Fact>
    Public Sub Apri_riporta_gli_ambienti_salvati()
        Apri()
        Ambiente(0, 100, 300, 300)
        Ambiente(300, 100, 200, 300)
        Dim tavolo As New Polilinea
        For Each v In {New Vertice(1, 50, 150), New Vertice(2, 100, 150), New Vertice(3, 100, 200)}
            tavolo.Vertici.Add(v)
        Next
        frm.SCHEMA(0).Arredi.Add(New PoliARREDO With {.Nome = "Tavolo"})
        frm.SCHEMA(0).Arredi(0).Polilinee.Add(tavolo)
        Using t As Timer = Rispondi_al_dialogo(schema)
            frm.btnSalva.PerformClick()
        End Using
        Ambiente(0, 500, 100, 100)
        Using t As Timer = Rispondi_al_dialogo(schema)
            frm.btnApri.PerformClick()
        End Using
        Application.DoEvents()
        Assert.Equal({"Ambiente 1", "Ambiente 2"}, frm.SCHEMA.Select(Function(v) v.Nome).ToArray())
        Assert.Equal({9.0F, 6.0F}, frm.SCHEMA.Select(Function(v) v.Area).ToArray())
        ' The furniture goes back into its room, so a later save keeps it.
        Assert.Equal("Tavolo", Assert.Single(frm.SCHEMA(0).Arredi).Nome)
    End Sub

    <Fact>
    Public Sub Zoom_tutto_inquadra_gli_ambienti()
        Apri()
        ' On an empty drawing zoom all shows a 10 m square, where a room can be drawn.
        frm.btnZoomTutto.PerformClick()
        Ambiente(0, 100, 300, 300)
        frm.btnZoomTutto.PerformClick()
        Dim p = frm.SCHEMA(0).Vertici.Select(Function(v) New PointF(v.X, -v.Y)).ToArray()
        Vista().TransformPoints(p)
        Assert.All(p, Sub(q) Assert.True(frm.Box1.ClientRectangle.Contains(Point.Round(q))))
        Assert.InRange(p.Max(Function(q) q.X) - p.Min(Function(q) q.X), 0.8 * Math.Min(frm.Box1.Width, frm.Box1.Height), frm.Box1.Width)
    End Sub

    <Fact>
    Public Sub Arredo_da_un_DXF_troncato_tiene_ogni_polilinea_per_se()
        Apri()
        ' A POLYLINE of 2 vertices, then an LWPOLYLINE that announces 3 and is cut after 2.
        File.WriteAllText(dxf, String.Join(vbLf, {"0", "SECTION", "2", "ENTITIES",
            "0", "POLYLINE", "5", "1", "100", "AcDbEntity", "8", "0", "100", "AcDb2dPolyline",
            "0", "VERTEX", "8", "0", "10", "0", "20", "0", "0", "VERTEX", "8", "0", "10", "50", "20", "0", "0", "SEQEND",
            "0", "LWPOLYLINE", "5", "2", "100", "AcDbEntity", "8", "0", "100", "AcDbPolyline",
            "90", "3", "10", "0", "20", "40", "10", "50", "20", "40"}))
        Dim importa = GetType(ArchiLAB).GetMethod("Importa_dxf", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.True(Task.Run(Sub() importa.Invoke(frm, {dxf})).Wait(5000), "the read never ends")
        Dim arredo = Assert.Single(frm.ARREDAMENTO)
        Assert.Equal({2, 2}, arredo.Polilinee.Select(Function(p) p.Vertici.Count).ToArray())
        Assert.Equal(40.0F, arredo.Polilinee(1).Vertici(0).Y)
    End Sub

    <Fact>
    Public Sub Cancella_toglie_la_finestra_cliccata_poi_l_ambiente()
        DICHIARAZIONE_VARIABILI.Cursore_quadrato = Path.Combine(Cartella_dati_progetto(), "quadrato1.cur")
        Apri()
        Ambiente(0, 100, 300, 300)
        frm.btnFinestre.PerformClick()
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim m As mascheraFinistre = CALNEVEX.My.MyProject.Forms.mascheraFinistre
                               m.txtH1.Text = "1" : m.txtB1.Text = "1.06" : m.txtD1.Text = "0"
                               m.OK_Button.PerformClick()
                           End Sub
        t.Start()
        Clic(150, 100)
        t.Dispose()
        ' 9 mq of floor over 1.06 mq of window is 8.5, under one eighth.
        Clic(150, 250)
        Assert.StartsWith("1/9 <", CALNEVEX.My.MyProject.Forms.ProprietàVani.lblRAI.Text)
        ' In delete mode a click on the wall, inside the sweep of the window with no sill, takes
        ' only the window; the next one, on the bare wall, takes the room.
        frm.btnCancella.PerformClick()
        Clic(175, 97)
        Assert.Empty(Assert.Single(frm.SCHEMA).Infissi)
        Clic(150, 100)
        Assert.Empty(frm.SCHEMA)
    End Sub
End Class
