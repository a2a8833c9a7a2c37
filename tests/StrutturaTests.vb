Imports System.IO
Imports CALNEVEX

Public Class StrutturaTests

    ''' <summary>
    ''' The project's data/ folder (material archives and SEZIONI.xml), set as Cartella_dati.
    ''' </summary>
    Private Shared Sub Usa_cartella_dati()
        Cartella_dati = Cartella_dati_progetto()
    End Sub

    ''' <summary>
    ''' Shows the structure wizard on section 1 (30x50) and concrete C25/30.
    ''' </summary>
    Private Shared Function Apri_wizard() As wizard_strutture
        Usa_cartella_dati()
        Sezione_selezionata = 1
        Dim W As New wizard_strutture
        W.Show()
        W.RdbCLS.Checked = True
        Return W
    End Function

    Private Shared Function Calcola(ByVal condizione As Integer) As Integer
        Dim combo As Integer = 1
        RISOLVI(NODI, ASTE, combo, condizione, CONCENTRATI, RIPARTITI)
        Return NREST
    End Function

    Private Shared Sub Pulisci()
        NODI.Clear() : ASTE.Clear() : CONDIZIONI.Clear() : CONCENTRATI.Clear() : RIPARTITI.Clear() : SezioneList.Clear()
    End Sub

    <Fact>
    Public Sub Trave_appoggiata_q10_L5_reazioni_25_e_rotazioni_qL3_24EI()
        Dim W = Apri_wizard()
        Try
            W.txtIso1G1.Text = "0" : W.txtIso1G2.Text = "0" : W.txtIso1Q1k.Text = "10" : W.txtIso1L.Text = "5"
            W.btnIsostatica.PerformClick()
            W.btnGeneraIsostatica1.PerformClick()
            Assert.Equal(2, Calcola(3))
            Assert.Equal(25, REST(1, 4), 2)
            Assert.Equal(25, REST(2, 4), 2)
            ' kN, cm: q = 0.1 kN/cm, L = 500 cm, E = Ecm/10 = 3147.6 kN/cm², I = 30·50³/12 cm⁴
            Dim teta As Double = 0.1 * 500 ^ 3 / (24 * 3147.6 * 312500)
            Assert.InRange(Math.Abs(SPOST(1, 3)) / teta, 0.999, 1.001)
            Assert.InRange(-SPOST(2, 3) / SPOST(1, 3), 0.999, 1.001)
        Finally
            W.Dispose() : Pulisci()
        End Try
    End Sub

    <Fact>
    Public Sub Generatori_disegnati_e_reazioni_uguali_ai_carichi()
        Dim F As Form3D = CALNEVEX.My.MyProject.Forms.Form3D
        F.Show()
        Try
            Dim W = Apri_wizard()
            W.txtIper1G1.Text = "0" : W.txtIper1G2.Text = "0" : W.txtIper1Q1k.Text = "10" : W.txtIper1L.Text = "6" : W.txtIper1H.Text = "3"
            W.Button3.PerformClick()
            W.Button8.PerformClick()
            Verifica(F, 3, 60)

            W = Apri_wizard()
            W.txtTR1_P.Text = "10" : W.txtTR1_L.Text = "12" : W.txtTR1_H.Text = "3"
            W.btnReticolare.PerformClick()
            W.btnGeneraReticolareInglese.PerformClick()
            Verifica(F, 3, 60)

            W = Apri_wizard()
            W.txtCont1G1.Text = "4"
            W.txtCont1L1.Text = "1" : W.txtCont1L2.Text = "4" : W.txtCont1L3.Text = "4" : W.txtCont1L4.Text = "2"
            W.Button2.PerformClick()
            W.btnGeneraContinua1.PerformClick()
            Verifica(F, 1, 44)
        Finally
            F.Close() : Pulisci()
        End Try
    End Sub

    ''' <summary>
    ''' The generated model is in the grids' sources and drawn in blue in Form3D, and the
    ''' reactions of condizione balance its vertical load Carico.
    ''' </summary>
    Private Shared Sub Verifica(ByVal F As Form3D, ByVal condizione As Integer, ByVal Carico As Single)
        Assert.Equal(NODI.Count, NodiBindingSource.Count)
        Assert.Equal(ASTE.Count, AsteBindingSource.Count)
        Dim blu As Integer = 0
        Using bmp As Bitmap = F.CtlGL1.GrabImage()
            For x = 0 To bmp.Width - 1 Step 2
                For y = 0 To bmp.Height - 1 Step 2
                    If bmp.GetPixel(x, y).B > 200 And bmp.GetPixel(x, y).R < 60 Then blu += 1
                Next
            Next
        End Using
        Assert.True(blu > 100, "aste non disegnate: " & blu)

        Dim Rx, Rz As Single
        For i = 1 To Calcola(condizione)
            Rx += REST(i, 3) : Rz += REST(i, 4)
        Next
        Assert.Equal(0, Rx, 2)
        Assert.Equal(Carico, Rz, 2)
        Pulisci()
    End Sub

    <Fact>
    Public Sub Due_carichi_nodali_sullo_stesso_nodo_si_sommano()
        Usa_cartella_dati()
        CALNEVEX.My.MyProject.Forms.Form_sezioni.Apri_archivio()
        Try
            NODI.Add(New Nodo(1, 0, 0, 123, 0, 0, 0))
            NODI.Add(New Nodo(2, 3, 0, 0, 0, 0, 0))
            ASTE.Add(New Asta(1, 1, 2, 1, 1, "Acciaio", 1))
            CONCENTRATI.Add(New NLOAD(2, "G1", 1, 0, -10, 0))
            CONCENTRATI.Add(New NLOAD(2, "G1", 1, 0, -10, 0))
            Calcola(1)
            Assert.Equal(20, REST(1, 4), 3)
            Assert.Equal(6000, REST(1, 5), 1)
        Finally
            Pulisci()
        End Try
    End Sub

    <Fact>
    Public Sub Asta_percorsa_a_ritroso_e_molla_al_nodo_comune()
        Usa_cartella_dati()
        CALNEVEX.My.MyProject.Forms.Form_sezioni.Apri_archivio()
        Try
            ' A 6 m cantilever in two members, the second drawn from its tip back to node 2.
            NODI.Add(New Nodo(1, 0, 0, 123, 0, 0, 0))
            NODI.Add(New Nodo(2, 3, 0, 0, 0, 0, 0))
            NODI.Add(New Nodo(3, 6, 0, 0, 0, 0, 0))
            ASTE.Add(New Asta(1, 1, 2, 1, 1, "Acciaio", 1))
            ASTE.Add(New Asta(2, 3, 2, 1, 1, "Acciaio", 1))
            CONCENTRATI.Add(New NLOAD(3, "G1", 1, 0, -10, 0))
            Calcola(1)
            Assert.Equal(10, REST(1, 4), 3)
            Assert.Equal(6000, REST(1, 5), 1)
            ' A spring at node 2, where both members meet, carries k·v of the load, and the
            ' support the rest.
            NODI(1).Ky = 1
            Calcola(1)
            Assert.Equal(10, REST(1, 4) - NODI(1).Ky * SPOST(2, 2), 3)
        Finally
            Pulisci()
        End Try
    End Sub

    <Fact>
    Public Sub Sezione_e_materiale_ripristinati_e_cambio_famiglia_dal_primo()
        Usa_cartella_dati()
        Sezione_selezionata = 1
        Materiale_selezionato = 3
        Using W As New wizard_strutture
            W.Show()
            Assert.Equal(0, W.ComboSezione.SelectedIndex)
            Assert.Equal("S355", W.ComboMateriale.Text)
            W.RdbCLS.Checked = True
            Assert.Equal("C25/30", W.ComboMateriale.Text)
            Assert.Equal(1, Materiale_selezionato)
        End Using
        Pulisci()
    End Sub

    <Fact>
    Public Sub Combinazione_aggiunta_resta_dopo_OK()
        Usa_cartella_dati()
        For h = 1 To 3
            CONDIZIONI.Add(New CONDIZIONE(h, "G1", "C" & h))
        Next
        NumCOMB = 2
        ReDim COMBINAZIONE(NumCOMB, CONDIZIONI.Count)
        COMBOnome(1) = "C1-SLU" : COMBOnome(2) = "C2-SLE"
        COMBINAZIONE(1, 1) = 1.3
        Try
            Dim F As New Form_combinazioni
            F.Show()
            F.btnAggiungi.PerformClick()
            F.Griglia.Rows(2).Cells(2).Value = "abc"
            Assert.Equal(1, Messaggi_chiusi(Sub() F.btnOk.PerformClick()))
            Assert.False(F.IsDisposed)
            Assert.Equal("C1-SLU", COMBOnome(1))
            F.Griglia.Rows(2).Cells(2).Value = 1.5
            F.btnOk.PerformClick()
            Assert.True(F.IsDisposed)
            Assert.Equal(3, NumCOMB)
            Assert.Equal(1.3F, COMBINAZIONE(1, 1))
            Assert.Equal(1.5F, COMBINAZIONE(3, 3))
            Assert.Equal("COMBO3", COMBOnome(3))
            Dim Combo = CALNEVEX.My.MyProject.Forms.Form3D.comboCOMBINAZIONE
            Assert.Equal(3, Combo.Items.Count)
            Combo.SelectedIndex = 2
            Assert.Equal(3, COMB_cor)
        Finally
            Pulisci()
        End Try
    End Sub

    <Fact>
    Public Sub Limite_vuoto_lascia_lo_slider_e_un_numero_lo_sposta()
        Inizializzazione.Inizializzazione_dati()
        Using f As New Impostazioni
            f.Show()
            Dim Esci = GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim massimo = f.TrackFORZE.Maximum
            f.FORZEmax.Text = ""
            Esci.Invoke(f.FORZEmax, {EventArgs.Empty})
            Assert.Equal(massimo, f.TrackFORZE.Maximum)
            f.FORZEmax.Text = "40"
            Esci.Invoke(f.FORZEmax, {EventArgs.Empty})
            Assert.Equal(40, f.TrackFORZE.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub Archivi_dei_materiali_nelle_griglie()
        Usa_cartella_dati()
        Dim Righe() As Integer = {3, 1, 3}
        Dim Archivi() As Form = {New Form_calcestruzzi, New Form_acciaio, New Form_profili}
        For k = 0 To 2
            Archivi(k).Show()
            Assert.Equal(Righe(k), CType(Archivi(k).Controls("DataGridView1"), DataGridView).Rows.Count)
            Archivi(k).Close()
        Next
    End Sub

End Class
