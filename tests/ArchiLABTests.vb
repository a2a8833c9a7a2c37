Imports System.IO
Imports System.Reflection
Imports CALNEVEX

Public Class ArchiLABTests

    ''' <summary>Cartella_dati in una cartella temporanea con ARCHILAB\AMBIENTI.</summary>
    Private Shared Function Cartella_temporanea() As String
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "archilab_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(cartella, "ARCHILAB", "AMBIENTI"))
        DICHIARAZIONE_VARIABILI.Cartella_dati = cartella
        Return cartella
    End Function

    Private Shared Function Stanza(ByVal nome As String, ByVal lato As Single) As PoliVANO
        Dim vano As New PoliVANO
        vano.Nome = nome
        vano.Colore = Color.Blue
        vano.Spessore = 1
        vano.Tipolinea = "Solid"
        vano.Vertici.Add(New Vertice(1, 0, 0))
        vano.Vertici.Add(New Vertice(2, lato, 0))
        vano.Vertici.Add(New Vertice(3, lato, lato))
        vano.Vertici.Add(New Vertice(4, 0, lato))
        Return vano
    End Function

    ''' <summary>
    ''' Answers the SaveFileDialog opened by the form with the given file name, from a timer tick
    ''' inside the dialog's modal loop.
    ''' </summary>
    Private Shared Function Rispondi_al_dialogo(ByVal nomeFile As String) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   Dim campo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   If campo Is Nothing OrElse Not TypeOf campo.GetValue(f) Is SaveFileDialog Then Continue For
                                   Dim dlg As Object = campo.GetValue(f)
                                   t.Stop()
                                   Dim tipo As Type = GetType(FileDialog)
                                   CType(tipo.GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), ComboBox).Text = nomeFile
                                   CType(tipo.GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), Button).PerformClick()
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub Salva_ambiente_lo_elenca_nel_sommario_e_DXF_scrive_lo_schema()
        Dim vecchia As String = DICHIARAZIONE_VARIABILI.Cartella_dati
        Dim cartella As String = Cartella_temporanea()
        Dim frm As ArchiLAB = CALNEVEX.My.MyProject.Forms.ArchiLAB
        Try
            frm.Show()
            Application.DoEvents()
            Assert.True(frm.Visible)

            frm.SCHEMA.Add(Stanza("Cucina", 300))
            frm.btnSalvaAmbiente.PerformClick()
            Assert.True(File.Exists(Path.Combine(cartella, "ARCHILAB", "AMBIENTI", "Cucina.xml")))
            Assert.Contains("Cucina", frm.Sommario_AMBIENTI.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

            Dim dxf As String = Path.Combine(cartella, "schema.dxf")
            Dim t As Timer = Rispondi_al_dialogo(dxf)
            frm.BTNdxfOUT.PerformClick()
            t.Dispose()
            Dim righe As String() = File.ReadAllLines(dxf).Select(Function(r) r.Trim()).ToArray()
            Assert.Equal(1, righe.Count(Function(r) r = "POLYLINE"))
            Assert.Equal(5, righe.Count(Function(r) r = "VERTEX"))
            Assert.Equal(1, righe.Count(Function(r) r = "SEQEND"))
            Assert.Equal("EOF", righe.Last(Function(r) r <> ""))
        Finally
            frm.Close()
            DICHIARAZIONE_VARIABILI.Cartella_dati = vecchia
            Directory.Delete(cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub Esci_chiude_la_finestra_senza_anteprima_di_arredo()
        ' btnEsci carries ToolStripButton3_Click; FormClosed once threw with no furniture preview.
        Dim frm As ArchiLAB = CALNEVEX.My.MyProject.Forms.ArchiLAB
        frm.Show()
        Application.DoEvents()
        frm.SCHEMA.Add(Stanza("Bagno", 200))
        frm.btnEsci.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Empty(frm.SCHEMA)
    End Sub

    <Fact>
    Public Sub Nuovo_ambiente_e_porte_finestre_si_escludono()
        Dim frm As ArchiLAB = CALNEVEX.My.MyProject.Forms.ArchiLAB
        Try
            frm.Show()
            frm.btnPoligono.PerformClick()
            Assert.Equal("Doppio click per creare l'ambiente.", frm.LblMsg.Text)
            frm.btnPorte.PerformClick()
            frm.btnFinestre.PerformClick()
            Assert.True(frm.btnFinestre.Checked)
            Assert.False(frm.btnPorte.Checked)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Mouse_ed_Esc_sul_disegno_vuoto_non_danno_errori()
        Dim frm As ArchiLAB = CALNEVEX.My.MyProject.Forms.ArchiLAB
        Try
            frm.Show()
            Dim tipo As Type = GetType(Control)
            tipo.GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.Box1, {New MouseEventArgs(MouseButtons.None, 0, 50, 50, 0)})
            tipo.GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm.Box1, {New KeyEventArgs(Keys.Escape)})
            Assert.Null(DICHIARAZIONE_VARIABILI._topVano)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sommario_schede_elenca_infissi_e_arredi_del_vano()
        Dim frm As ArchiLAB = CALNEVEX.My.MyProject.Forms.ArchiLAB
        Try
            frm.Show()
            Dim vano As PoliVANO = Stanza("Studio", 400)
            vano.Infissi.Add(New Infisso With {.Nome = "Finestra 1.2x1.4"})
            vano.Arredi.Add(New PoliARREDO With {.Nome = "Scrivania"})
            frm.SCHEMA.Add(vano)
            GetType(ArchiLAB).GetMethod("Crea_sommario_SCHEDE", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
            Dim nodo As TreeNode = frm.Sommario_schede.Nodes(0)
            Assert.StartsWith("Studio", nodo.Text)
            Assert.Equal({"Finestra 1.2x1.4", "Scrivania"}, nodo.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Finally
            frm.Close()
        End Try
    End Sub
End Class
