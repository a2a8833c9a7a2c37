Partial Public Class wizard_strutture
    Inherits System.Windows.Forms.Form

    Private Sub Wizard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        NumericBox.TextBoxToNumeric(txtTR1_H, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtTR1_P, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtTR1_L, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1G1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1G2, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1Q1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1Q2, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1Q3, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1Q4, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1L1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1L2, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1L3, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtCont1L4, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIso1G1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIso1G2, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIso1Q1k, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIso1L, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIper1G1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIper1G2, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIper1Q1k, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIper1L, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtIper1H, True, True, "", True)
        ' SelectTab throws if the control has fewer than five tabs.
        TabControl1.SelectTab(4)

        lblstruttura.Text = "Trave reticolare"

        'Lettura dei dati della sezione selezionata

        Form_sezioni.Apri_archivio()
        ComboSezione.Items.Clear()
        For Each sez_temp As Sezione In SezioneList
            ComboSezione.Items.Add(sez_temp.NUMERO & "-" & sez_temp.DESCRIZIONE)
        Next
        ' Restores the 1-based Sezione_selezionata of the last generation or exit, kept within the
        ' list (no selection when the list is empty).
        ComboSezione.SelectedIndex = Math.Min(Math.Max(Sezione_selezionata, 1), ComboSezione.Items.Count) - 1

        'Lettura elenco dei materiali 

        AggiornaArchivioMateriali()

        'Scrivo le dichiarazioni usate per la costruzione di travi continue
        txtCont1G1.Text = Cont1G1
        txtCont1G2.Text = Cont1G2
        txtCont1Q1.Text = Cont1Q1
        txtCont1Q2.Text = Cont1Q2
        txtCont1Q3.Text = Cont1Q3
        txtCont1Q4.Text = Cont1Q4
        txtCont1L1.Text = Cont1L1
        txtCont1L2.Text = Cont1L2
        txtCont1L3.Text = Cont1L3
        txtCont1L4.Text = Cont1L4

        'Scrivo le dichiarazioni usate per la costruzione di travi Isostatiche
        txtIso1G1.Text = Iso1G1
        txtIso1G2.Text = Iso1G2
        txtIso1Q1k.Text = Iso1Q1k
        txtIso1L.Text = Iso1L

        'Scrivo le dichiarazioni usate per la costruzione di strutture Iperstatiche ad 1 campata
        txtIper1G1.Text = Iper1G1
        txtIper1G2.Text = Iper1G2
        txtIper1Q1k.Text = Iper1Q1k
        txtIper1L.Text = Iper1L
        txtIper1H.Text = Iper1H

        'Scrivo le variabili associate a travi reticolari piane
        txtTR1_P.Text = TR1_P
        txtTR1_L.Text = TR1_L
        txtTR1_H.Text = TR1_H

    End Sub

    Public Sub AggiornaArchivioMateriali()

        ' Both files are read on every call, whichever material is checked, so both must load.
        CLSBook = SerializableData.Load(Form_calcestruzzi.DataFilename, GetType(CLSBook)) 'Apertura del book calcestruzzi
        STEEL2Book = SerializableData.Load(Form_profili.DataFilename, GetType(STEEL2Book)) 'Apertura del book degli acciai

        Dim Materiale As Integer = Materiale_selezionato
        ComboMateriale.Items.Clear()

        'Cls Serie 
        If RdbCLS.Checked = True Then
            ' sh is typed Object, so CLSName is resolved only at run time.
            For Each sh As Object In CLSBook.Items
                ComboMateriale.Items.Add(sh.CLSName)
            Next
        End If
        'AISC Serie
        If RdbACCIAIO.Checked = True Then
            For Each sh As Object In STEEL2Book.Items
                ComboMateriale.Items.Add(sh.STEEL2Name)
            Next
        End If
        If RdbLEGNO.Checked = True Then
        End If

        ' Materiale_selezionato is 1-based and counts within the family listed last, so a switch of
        ' family starts again from the first material of the new one. 0 clears the selection.
        Dim Famiglia As RadioButton = If(RdbCLS.Checked, RdbCLS, If(RdbACCIAIO.Checked, RdbACCIAIO, RdbLEGNO))
        If Famiglia_listata IsNot Nothing AndAlso Famiglia IsNot Famiglia_listata Then Materiale = 1
        Famiglia_listata = Famiglia
        ComboMateriale.SelectedIndex = Math.Min(Materiale, ComboMateriale.Items.Count) - 1


    End Sub

    ''' <summary>
    ''' Copies every tab's fields back into the shared variables that Wizard_Load reads, so the next
    ''' opening shows the same values. CSng throws on empty or non-numeric text. In that case the
    ''' assignments already done stay, the rest are skipped and the form stays open.
    ''' </summary>
    Private Sub btnEsci_Click(sender As System.Object, e As System.EventArgs) Handles btnEsci.Click

        TR1_P = CSng(txtTR1_P.Text) 'Passo dei nodi in pianta
        TR1_L = CSng(txtTR1_L.Text) 'Larghezza trave in pianta
        TR1_H = CSng(txtTR1_H.Text)

        Iso1G1 = CSng(txtIso1G1.Text) 'Carichi verticali permanenti Ng da elementi strutturali CON coefficiente gG già inserito
        Iso1G2 = CSng(txtIso1G2.Text) 'Carichi verticali permanenti Ng da elementi NON strutturali CON coefficiente gG già inserito
        Iso1Q1k = CSng(txtIso1Q1k.Text) 'Carichi verticali variabili Qk
        Iso1L = CSng(txtIso1L.Text) 'Luce della trave 

        Iper1G1 = CSng(txtIper1G1.Text) 'Carichi verticali permanenti Ng da elementi strutturali CON coefficiente gG già inserito
        Iper1G2 = CSng(txtIper1G2.Text) 'Carichi verticali permanenti Ng da elementi NON strutturali CON coefficiente gG già inserito
        Iper1Q1k = CSng(txtIper1Q1k.Text) 'Carichi verticali variabili Qk
        Iper1L = CSng(txtIper1L.Text) 'Luce della trave iperstatica 
        Iper1H = CSng(txtIper1H.Text) 'altezza della trave iperstatica 

        Cont1G1 = CSng(txtCont1G1.Text) 'Carichi verticali permanenti Ng da elementi strutturali CON coefficiente gG già inserito
        Cont1G2 = CSng(txtCont1G2.Text) 'Carichi verticali permanenti Ng da elementi NON strutturali CON coefficiente gG già inserito
        Cont1Q1 = CSng(txtCont1Q1.Text) 'Carichi verticali variabili Qk gruppo 1
        Cont1Q2 = CSng(txtCont1Q2.Text) 'Carichi verticali variabili Qk gruppo 2
        Cont1Q3 = CSng(txtCont1Q3.Text) 'Carichi verticali variabili Qk gruppo 3
        Cont1Q4 = CSng(txtCont1Q4.Text) 'Carichi verticali variabili Qk gruppo 4
        Cont1L1 = CSng(txtCont1L1.Text) 'Luce della campata 1
        Cont1L2 = CSng(txtCont1L2.Text) 'Luce della campata 2
        Cont1L3 = CSng(txtCont1L3.Text) 'Luce della campata 3
        Cont1L4 = CSng(txtCont1L4.Text) 'Luce della campata 4


        ' Stored 1-based. No selection (-1) is stored as 0.
        Sezione_selezionata = ComboSezione.SelectedIndex + 1
        Materiale_selezionato = ComboMateriale.SelectedIndex + 1

        Me.Close()

    End Sub
    Private Sub btnSezioni_Click(sender As System.Object, e As System.EventArgs) Handles btnSezioni.Click
        Form_sezioni.ShowDialog(Me)
    End Sub

#Region "SUBROUTINE TIPO"

    ''' <summary>
    ''' Empties the shared model lists, which the Genera* subs only append to. It must run before
    ''' each of them, or the old and new nodes, members and loads pile up. It also sets
    ''' Sezione_selezionata, which GeneraPortale1 reads directly.
    ''' </summary>
    Sub Genera_struttura()
        AZZERAMENTO_RISULTATI() 'AZZERO i risultati della precedente analisi
        NODI.Clear()
        ASTE.Clear()
        CONDIZIONI.Clear()
        CONCENTRATI.Clear()
        RIPARTITI.Clear()

        'Leggo il tipo di materiale selezionato
        If RdbCLS.Checked = True Then
            ' If none of the three buttons is checked, Tipo_materiale keeps its earlier value.
            Tipo_materiale = "Calcestruzzo"
        End If
        If RdbACCIAIO.Checked = True Then
            Tipo_materiale = "Acciaio"
        End If
        If RdbLEGNO.Checked = True Then
            Tipo_materiale = "Legno"
        End If

        'Dati generali relativi alla scelta della Sezione e del Materiale 
        Sezione_selezionata = ComboSezione.SelectedIndex + 1
        Materiale_selezionato = ComboMateriale.SelectedIndex + 1

    End Sub

    Private Sub btnGeneraContinua1_Click(sender As System.Object, e As System.EventArgs) Handles btnGeneraContinua1.Click

        ' Only this tab's fields are read, so invalid text on other tabs does not stop this build.
        Cont1G1 = CSng(txtCont1G1.Text) 'Carichi verticali permanenti Ng da elementi strutturali CON coefficiente gG già inserito
        Cont1G2 = CSng(txtCont1G2.Text) 'Carichi verticali permanenti Ng da elementi NON strutturali CON coefficiente gG già inserito
        Cont1Q1 = CSng(txtCont1Q1.Text) 'Carichi verticali variabili Qk gruppo 1
        Cont1Q2 = CSng(txtCont1Q2.Text) 'Carichi verticali variabili Qk gruppo 2
        Cont1Q3 = CSng(txtCont1Q3.Text) 'Carichi verticali variabili Qk gruppo 3
        Cont1Q4 = CSng(txtCont1Q4.Text) 'Carichi verticali variabili Qk gruppo 4
        Cont1L1 = CSng(txtCont1L1.Text) 'Luce della campata 1
        Cont1L2 = CSng(txtCont1L2.Text) 'Luce della campata 2
        Cont1L3 = CSng(txtCont1L3.Text) 'Luce della campata 3
        Cont1L4 = CSng(txtCont1L4.Text) 'Luce della campata 4

        Genera_struttura()

        GeneraContinua1(Cont1G1, Cont1G2, Cont1Q1, Cont1Q2, Cont1Q3, Cont1Q4, Cont1L1, Cont1L2, Cont1L3, Cont1L4, Tipo_materiale, Materiale_selezionato)
        ' Code after Close still runs, so the 3D view is redrawn from the model just built.
        Me.Close()
        Form3D.Disegna()
        Form3D.Aggiorna_griglie()
    End Sub
    Private Sub btnGeneraReticolareInglese_Click(sender As System.Object, e As System.EventArgs) Handles btnGeneraReticolareInglese.Click
        TR1_P = CSng(txtTR1_P.Text)
        TR1_L = CSng(txtTR1_L.Text)
        TR1_H = CSng(txtTR1_H.Text)

        Genera_struttura()
        GeneraReticolareInglese(TR1_P, TR1_L, TR1_H, Tipo_materiale, Materiale_selezionato)
        Me.Close()
        Form3D.Disegna()
        Form3D.Aggiorna_griglie()
    End Sub

    Private Sub GeneraIsostatica1_Click(sender As System.Object, e As System.EventArgs) Handles btnGeneraIsostatica1.Click
        Iso1G1 = CSng(txtIso1G1.Text) 'Carichi verticali permanenti Ng da elementi strutturali CON coefficiente gG già inserito
        Iso1G2 = CSng(txtIso1G2.Text) 'Carichi verticali permanenti Ng da elementi NON strutturali CON coefficiente gG già inserito
        Iso1Q1k = CSng(txtIso1Q1k.Text) 'Carichi verticali variabili Qk
        Iso1L = CSng(txtIso1L.Text) 'Luce della trave 
        Genera_struttura()
        GeneraIsostatica1(Iso1G1, Iso1G2, Iso1Q1k, Iso1L, Tipo_materiale, Materiale_selezionato)
        Me.Close()
        Form3D.Disegna()
        Form3D.Aggiorna_griglie()
    End Sub
    Private Sub GeneraPortale1_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Iper1G1 = CSng(txtIper1G1.Text) 'Carichi verticali permanenti Ng da elementi strutturali CON coefficiente gG già inserito
        Iper1G2 = CSng(txtIper1G2.Text) 'Carichi verticali permanenti Ng da elementi NON strutturali CON coefficiente gG già inserito
        Iper1Q1k = CSng(txtIper1Q1k.Text) 'Carichi verticali variabili Qk
        Iper1L = CSng(txtIper1L.Text) 'Luce della trave iperstatica
        Iper1H = CSng(txtIper1H.Text) 'altezza della trave iperstatica
        Genera_struttura()
        GeneraPortale1(Iper1G1, Iper1G2, Iper1Q1k, Iper1L, Iper1H, Tipo_materiale, Materiale_selezionato)
        Me.Close()
        Form3D.Disegna()
        Form3D.Aggiorna_griglie()
    End Sub


#End Region

#Region "SUBROUTINE SPECIFICHE PER OGNI STRUTTURA"

    ''' <summary>
    ''' Builds a portal frame: two columns of height HH and a beam of span LL centred on X = 0. For
    ''' example, LL = 6 and HH = 3 give nodes (-3,0), (-3,3), (3,3), (3,0). Inside this sub the
    ''' parameter Tipo_materiale hides the form field of the same name.
    ''' </summary>
    Public Sub GeneraPortale1(ByRef GG1 As Single, ByRef GG2 As Single, ByRef QQ1 As Single, ByRef LL As Single, ByRef HH As Single, ByRef Tipo_materiale As String, ByRef N_materiale As Integer)

        Dim NODOTEMP As New Nodo
        NODOTEMP.j = 1
        NODOTEMP.X = -LL / 2
        NODOTEMP.Y = 0
        ' Only the two base nodes (Y = 0) get Codice 123. The top nodes get 0.
        NODOTEMP.Codice = 123
        NODI.Add(NODOTEMP)

        NODOTEMP = New Nodo
        NODOTEMP.j = 2
        NODOTEMP.X = -LL / 2
        NODOTEMP.Y = HH
        NODOTEMP.Codice = 0
        NODI.Add(NODOTEMP)

        NODOTEMP = New Nodo
        NODOTEMP.j = 3
        NODOTEMP.X = LL / 2
        NODOTEMP.Y = HH
        NODOTEMP.Codice = 0
        NODI.Add(NODOTEMP)

        NODOTEMP = New Nodo
        NODOTEMP.j = 4
        NODOTEMP.X = LL / 2
        NODOTEMP.Y = 0
        NODOTEMP.Codice = 123
        NODI.Add(NODOTEMP)

        ' Chains the nodes in numbering order: member 1 joins nodes 1-2 (left column), member 2
        ' joins nodes 2-3 (beam), member 3 joins nodes 3-4 (right column). Renumbering the nodes
        ' changes the frame.
        For IM As Integer = 1 To 3
            Dim ASTATEMP As New Asta
            ASTATEMP.i = IM
            ASTATEMP.Nodo_i = IM
            ASTATEMP.Nodo_j = IM + 1
            ASTATEMP.Sezione = Sezione_selezionata
            ASTATEMP.Codice = 1
            ASTATEMP.TipoMateriale = Tipo_materiale
            ASTATEMP.NumMateriale = N_materiale
            ASTE.Add(ASTATEMP)
        Next

        CONDIZIONI.Add(New CONDIZIONE(1, TipoCARICO(0), "Permanente strutturale"))
        CONDIZIONI.Add(New CONDIZIONE(2, TipoCARICO(1), "Permanente non strutturale"))
        ' The loop runs once, so there is a single variable condition, numbered 3.
        For I2 As Integer = 1 To 1
            CONDIZIONI.Add(New CONDIZIONE(2 + I2, TipoCARICO(2), "Variabile Q1k"))
        Next

        'Definizione dei carichi ripartiti RIPARTITO 1
        '--------------------------------------------
        Dim RIPARTITO1 As New MLOAD
        ' All three distributed loads sit on member 2, the beam, so the columns carry no span
        ' load. The negative value points the load toward -Y, and q1 = q2 makes it uniform.
        RIPARTITO1.MLOADAsta = 2
        RIPARTITO1.MLOADNcond = 1
        ' Condition numbers are 1-based and CONDIZIONI is 0-based. This lookup only holds while
        ' the conditions are added in the order 1, 2, 3 above.
        RIPARTITO1.MLOADcondizione = CONDIZIONI(RIPARTITO1.MLOADNcond - 1).CONDNOME
        RIPARTITO1.MLOADq1 = -GG1
        RIPARTITO1.MLOADq2 = -GG1
        RIPARTITO1.MLOADd1 = 0
        RIPARTITO1.MLOADd2 = 0
        RIPARTITI.Add(RIPARTITO1)

        'Definizione dei carichi ripartiti RIPARTITO 2
        '--------------------------------------------
        Dim RIPARTITO2 As New MLOAD
        RIPARTITO2.MLOADAsta = 2
        RIPARTITO2.MLOADNcond = 2
        RIPARTITO2.MLOADcondizione = CONDIZIONI(RIPARTITO2.MLOADNcond - 1).CONDNOME
        RIPARTITO2.MLOADq1 = -GG2
        RIPARTITO2.MLOADq2 = -GG2
        RIPARTITO2.MLOADd1 = 0
        RIPARTITO2.MLOADd2 = 0
        RIPARTITI.Add(RIPARTITO2)

        'Definizione dei carichi ripartiti RIPARTITO 3
        '--------------------------------------------
        Dim RIPARTITO3 As New MLOAD
        RIPARTITO3.MLOADAsta = 2
        RIPARTITO3.MLOADNcond = 3
        RIPARTITO3.MLOADcondizione = CONDIZIONI(RIPARTITO3.MLOADNcond - 1).CONDNOME
        RIPARTITO3.MLOADq1 = -QQ1
        RIPARTITO3.MLOADq2 = -QQ1
        RIPARTITO3.MLOADd1 = 0
        RIPARTITO3.MLOADd2 = 0
        RIPARTITI.Add(RIPARTITO3)

        NumCOMB = 2
        ' ReDim clears any earlier factors. Rows and columns start at index 1, so row 0 and column
        ' 0 stay unused. The second size follows the number of conditions (3 here).
        ReDim COMBINAZIONE(NumCOMB, CONDIZIONI.Count)
        COMB_cor = 1
        COMBOnome(1) = "C1-SLU"
        COMBOnome(2) = "C2-SLE"

        'Coeffienti moltiplicativi delle condizioni elementari per COMBINAZIONI
        '-----------------------------------------------------------------------
        COMBINAZIONE(1, 1) = 1.3
        COMBINAZIONE(1, 2) = 1.5
        COMBINAZIONE(1, 3) = 1.5

        COMBINAZIONE(2, 1) = 1
        COMBINAZIONE(2, 2) = 1
        COMBINAZIONE(2, 3) = 1

    End Sub

#End Region

End Class
