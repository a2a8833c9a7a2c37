Imports System.IO
Imports CALNEVEX

Public Class SezioniTests

    ''' <summary>Form_sezioni (default instance, as Wizard and DXF use it) on the shipped archive.</summary>
    Private Shared Function Apri() As Form_sezioni
        DICHIARAZIONE_VARIABILI.Cartella_dati = Cartella_dati_progetto()
        Dim f As Form_sezioni = CALNEVEX.My.MyProject.Forms.Form_sezioni
        f.Apri_archivio()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Chiudi(ByVal f As Form_sezioni)
        f.Close()
        DICHIARAZIONE_VARIABILI.SezioneList.Clear()
        DICHIARAZIONE_VARIABILI.ModalitàMODIFICA = False
    End Sub

    ''' <summary>
    ''' Runs apri, which opens a modal dialog, and acts on the dialog from a timer. Any other modal
    ''' window (a message box) is closed and reported, so a test never blocks.
    ''' </summary>
    Private Shared Sub Nel_dialogo(ByVal apri As Action, ByVal azione As Action(Of Form))
        Dim errore As Exception = Nothing
        Dim altri As String = ""
        Dim fatto As Boolean = False
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToArray
                                   If Not d.Modal OrElse Not d.Visible Then Continue For
                                   If fatto Then
                                       altri &= d.Text & " "
                                       d.Close()
                                   Else
                                       fatto = True
                                       Try
                                           azione(d)
                                       Catch ex As Exception
                                           errore = ex
                                           d.Close()
                                       End Try
                                   End If
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Try
            apri()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        If errore IsNot Nothing Then Throw errore
        Assert.True(fatto, "nessun dialogo")
        Assert.Equal("", altri)
    End Sub

    ''' <summary>Fills the file name of a Mono file dialog and presses its Open/Save button.</summary>
    Private Shared Sub Scegli_file(ByVal d As Form, ByVal nome As String)
        Dim tutti = Tutti_i_controlli(d)
        tutti.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = nome
        tutti.OfType(Of Button).First(Function(b) b.Text.Contains("Open") Or b.Text.Contains("Save")).PerformClick()
    End Sub

    Private Shared Sub Annulla(ByVal d As Form)
        Tutti_i_controlli(d).OfType(Of Button).First(Function(b) b.Text.Contains("Cancel")).PerformClick()
    End Sub

    Private Shared Function Tutti_i_controlli(ByVal c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each figlio As Control In c.Controls
            l.Add(figlio)
            l.AddRange(Tutti_i_controlli(figlio))
        Next
        Return l
    End Function

    Private Shared Function Testo(ByVal f As Form_sezioni) As String
        Return f.TXTPAD.Text.Replace(".", ",")
    End Function

    <Fact>
    Public Sub Elenca_l_archivio_e_ricalcola_alla_riga_corrente()
        Dim f = Apri()
        Try
            Assert.Equal(2, f.GrigliaSezioni.Rows.Count)
            Assert.Equal(4, f.GrigliaCoordinate.RowCount)
            Assert.Contains("Ac  = 1500,00", Testo(f))
            f.SezioniBindingSource.Position = 1
            Application.DoEvents()
            Assert.Equal(8, f.GrigliaCoordinate.RowCount)
            Assert.Contains("Ac  = 1400,00", Testo(f))
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Nuova_standard_rettangolare_poi_modifica_H()
        Dim f = Apri()
        Try
            Dim rossi As Integer = 0
            Nel_dialogo(Sub() f.Aggiungi.PerformClick(),
                        Sub(d)
                            Dim w = CType(d, Wizard)
                            w.ToolStripButton9.PerformClick()
                            w.RB.Text = "30" : w.RH.Text = "50" : w.txtSEZ.Text = "R 30x50"
                            w.btnAggiorna.PerformClick()
                            Using bmp As New Bitmap(w.Box1.Width, w.Box1.Height)
                                w.Box1.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                                For x = 0 To bmp.Width - 1 Step 2
                                    For y = 0 To bmp.Height - 1 Step 2
                                        Dim c = bmp.GetPixel(x, y)
                                        If c.R > 200 And c.G < 80 And c.B < 80 Then rossi += 1
                                    Next
                                Next
                            End Using
                            w.btnOK.PerformClick()
                        End Sub)
            Assert.True(rossi > 10, "Aggiorna non disegna i vertici: " & rossi)
            Assert.Equal(3, DICHIARAZIONE_VARIABILI.SezioneList.Count)
            Assert.Equal("RETTANGOLARE", DICHIARAZIONE_VARIABILI.SezioneList(2).FORMA)
            Assert.Equal(2, f.SezioniBindingSource.Position)
            Assert.Contains("Ac  = 1500,00", Testo(f))
            Assert.Contains("IxG = 312500,00", Testo(f))
            Assert.Contains("SEZIONE N°3", Testo(f))

            ' The boxes must be filled from the section, not kept from the last use.
            CALNEVEX.My.MyProject.Forms.Wizard.RH.Text = "1"
            Nel_dialogo(Sub() f.btnModifica.PerformClick(),
                        Sub(d)
                            Dim w = CType(d, Wizard)
                            Assert.Equal(0, w.TabControl1.SelectedIndex)
                            Assert.Equal("50", w.RH.Text)
                            Assert.Equal("R 30x50", w.txtSEZ.Text)
                            w.RH.Text = "60"
                            w.btnOK.PerformClick()
                        End Sub)
            Assert.Equal(3, DICHIARAZIONE_VARIABILI.SezioneList.Count)
            Assert.Equal(60, DICHIARAZIONE_VARIABILI.SezioneList(2).H)
            Assert.Contains("Ac  = 1800,00", Testo(f))
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Nuova_generica_con_i_vertici_in_griglia()
        Dim f = Apri()
        Try
            f.btnAggiungi.PerformClick()
            For i = 1 To 4
                f.BindingNavigatorAddNewItem1.PerformClick()
            Next
            Application.DoEvents()
            Dim Sez = DICHIARAZIONE_VARIABILI.SezioneList(2)
            Assert.Equal(3, Sez.NUMERO)
            Assert.Equal("GENERICA", Sez.FORMA)
            Assert.Equal({1, 2, 3, 4}, Sez.Vertici.Select(Function(v) v.N_ro).ToArray)
            Dim xy = {0, 0, 20, 0, 20, 10, 0, 10}
            For i = 0 To 3
                f.GrigliaCoordinate.Item(1, i).Value = xy(2 * i)
                f.GrigliaCoordinate.Item(2, i).Value = xy(2 * i + 1)
            Next
            f.GrigliaCoordinate.CurrentCell = f.GrigliaCoordinate.Item(2, 3)
            f.GrigliaCoordinate.BeginEdit(True)
            f.GrigliaCoordinate.EditingControl.Text = "12"
            f.GrigliaCoordinate.EndEdit()
            Application.DoEvents()
            Assert.Contains("Ac  = 220,00", Testo(f))
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Salva_poi_Apri_riporta_le_stesse_sezioni()
        Dim f = Apri()
        Dim dir = Environment.CurrentDirectory
        Dim nome = Path.Combine(Path.GetTempPath(), "sezioni_" & Guid.NewGuid.ToString("N") & ".xml")
        Try
            DICHIARAZIONE_VARIABILI.SezioneList(1).DESCRIZIONE = "cambiata"
            Nel_dialogo(Sub() f.btnSave.PerformClick(), Sub(d) Scegli_file(d, nome))
            Assert.True(File.Exists(nome))
            f.Apri_archivio()
            Assert.Equal("Trave a T 60x50", DICHIARAZIONE_VARIABILI.SezioneList(1).DESCRIZIONE)
            Nel_dialogo(Sub() f.btnLoad.PerformClick(), Sub(d) Scegli_file(d, nome))
            Assert.Equal(2, f.GrigliaSezioni.Rows.Count)
            Dim Sez = DICHIARAZIONE_VARIABILI.SezioneList(1)
            Assert.Equal("cambiata", Sez.DESCRIZIONE)
            Assert.Equal("A T ROVESCIO", Sez.FORMA)
            Assert.Equal(40, Sez.s2)
            Assert.Equal(8, Sez.Vertici.Count)
            Assert.Equal(-30, Sez.Vertici(7).X)
        Finally
            Environment.CurrentDirectory = dir
            File.Delete(nome)
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Annullare_apri_o_salva_non_cambia_nulla()
        Dim f = Apri()
        Dim dir = Environment.CurrentDirectory
        Try
            Dim prima = Directory.GetFiles(Cartella_dati_progetto()).Length
            Nel_dialogo(Sub() f.btnSave.PerformClick(), AddressOf Annulla)
            Nel_dialogo(Sub() f.btnLoad.PerformClick(), AddressOf Annulla)
            Nel_dialogo(Sub() f.btnDXFin.PerformClick(), AddressOf Annulla)
            Assert.Equal(prima, Directory.GetFiles(Cartella_dati_progetto()).Length)
            Assert.Equal(2, DICHIARAZIONE_VARIABILI.SezioneList.Count)
            Assert.Equal(2, f.GrigliaSezioni.Rows.Count)
        Finally
            Environment.CurrentDirectory = dir
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub DXF_IN_di_una_polilinea_chiusa_aggiunge_una_sezione()
        Dim f = Apri()
        Dim nome = Path.Combine(Path.GetTempPath(), "sezione_" & Guid.NewGuid.ToString("N") & ".dxf")
        File.WriteAllLines(nome, {"0", "SECTION", "2", "ENTITIES", "0", "LWPOLYLINE", "8", "0", "90", "4", "70", "1",
                                  "10", "0.0", "20", "0.0", "10", "30.0", "20", "0.0", "10", "30.0", "20", "50.0", "10", "0.0", "20", "50.0",
                                  "0", "ENDSEC", "0", "EOF"})
        Try
            Nel_dialogo(Sub() f.btnDXFin.PerformClick(), Sub(d) Scegli_file(d, nome))
            Assert.Equal(3, DICHIARAZIONE_VARIABILI.SezioneList.Count)
            Assert.Equal(4, DICHIARAZIONE_VARIABILI.SezioneList(2).Vertici.Count)
            Assert.Equal(2, f.SezioniBindingSource.Position)
            Assert.Contains("Ac  = 1500,00", Testo(f))

            ' A POLYLINE takes its VERTEX points only: not the header's point, nor the entity after SEQEND.
            Dim vertici As New List(Of String)
            For Each p In {"10.0 10.0", "40.0 10.0", "40.0 60.0", "10.0 60.0"}
                vertici.AddRange({"0", "VERTEX", "8", "0", "10", p.Split(" "c)(0), "20", p.Split(" "c)(1)})
            Next
            File.WriteAllLines(nome, {"0", "SECTION", "2", "ENTITIES", "0", "POLYLINE", "8", "0", "66", "1", "10", "0.0", "20", "0.0"}.Concat(vertici) _
                .Concat({"0", "SEQEND", "8", "0", "0", "CIRCLE", "8", "0", "10", "99.0", "20", "99.0", "40", "1.0", "0", "ENDSEC", "0", "EOF"}))
            Nel_dialogo(Sub() f.btnDXFin.PerformClick(), Sub(d) Scegli_file(d, nome))
            Assert.Equal(4, DICHIARAZIONE_VARIABILI.SezioneList(3).Vertici.Count)
            Assert.Contains("Ac  = 1500,00", Testo(f))
        Finally
            File.Delete(nome)
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Archivio_vuoto_si_apre_e_si_conferma()
        Dim vuoto = Path.Combine(Path.GetTempPath(), "sezioni_" & Guid.NewGuid.ToString("N") & ".xml")
        File.WriteAllText(vuoto, "<NewDataSet />")
        Dim f As Form_sezioni = CALNEVEX.My.MyProject.Forms.Form_sezioni
        Try
            f.Leggi_archivio(vuoto)
            f.Show()
            f.Button3.PerformClick()
            Assert.True(f.IsDisposed)
        Finally
            File.Delete(vuoto)
            DICHIARAZIONE_VARIABILI.SezioneList.Clear()
        End Try
    End Sub
End Class
