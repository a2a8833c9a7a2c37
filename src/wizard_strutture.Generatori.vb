Imports System.Windows.Forms
Imports System.Math

Partial Public Class wizard_strutture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a four-span continuous beam along X: five nodes, four members, six load conditions
    ''' and five ultimate combinations. Everything is appended to NODI, ASTE, CONDIZIONI and
    ''' RIPARTITI. The numbers given to nodes, members and conditions start at 1, so they match list
    ''' positions only if those lists are empty on entry. The ByRef arguments are only read here.
    ''' </summary>
    Public Sub GeneraContinua1(ByRef GG1 As Single, ByRef GG2 As Single, ByRef QQ1 As Single, ByRef QQ2 As Single, ByRef QQ3 As Single, ByRef QQ4 As Single, ByRef LL1 As Single, ByRef LL2 As Single, ByRef LL3 As Single, ByRef LL4 As Single, ByRef Tipo_materiale As String, ByRef N_materiale As Integer)

        Dim Lunghezza As Single, QQ(3) As Single
        Dim CONDPG As CONDIZIONE, CONDPNG As CONDIZIONE, CONDQ As CONDIZIONE

        Lunghezza = LL1 + LL2 + LL3 + LL4
        ' QQ gathers the four variable loads in an array, so span k can take QQ(k-1) in the load
        ' loop.
        QQ(0) = QQ1
        QQ(1) = QQ2
        QQ(2) = QQ3
        QQ(3) = QQ4

        '*****************NODI*************************************************

        Dim CurrentNODO As New Nodo
        ' Node X values are running sums of the span lengths. With LL1..LL4 = 5, 6, 6, 5 the nodes
        ' sit at X = 0, 5, 11, 17, 22.
        CurrentNODO.j = 1 ' num nodo
        CurrentNODO.X = 0 ' XX nodo
        CurrentNODO.Y = 0 ' YY nodo
        CurrentNODO.Codice = 0 ' codice nodo  (1=appoggio cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO)

        Dim CurrentNODO2 As New Nodo
        CurrentNODO2.j = 2 ' num nodo
        CurrentNODO2.X = LL1 ' XX nodo
        CurrentNODO2.Y = 0 ' YY nodo
        ' Supports are given by Codice alone. Node 2 gets 12, nodes 3 and 4 get 2, and both end
        ' nodes get 0.
        CurrentNODO2.Codice = 12 ' codice nodo  (1=appoggio cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO2)

        Dim CurrentNODO3 As New Nodo
        CurrentNODO3.j = 3 ' num nodo
        CurrentNODO3.X = LL1 + LL2
        CurrentNODO3.Y = 0
        CurrentNODO3.Codice = 2 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO3)


        Dim CurrentNODO4 As New Nodo
        CurrentNODO4.j = 4 ' num nodo
        CurrentNODO4.X = LL1 + LL2 + LL3
        CurrentNODO4.Y = 0
        CurrentNODO4.Codice = 2 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO4)

        Dim CurrentNODO5 As New Nodo
        CurrentNODO5.j = 5 ' num nodo
        CurrentNODO5.X = LL1 + LL2 + LL3 + LL4
        CurrentNODO5.Y = 0
        CurrentNODO5.Codice = 0 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO5)


        '********************ASTE**********************************************

        Dim CurrentASTA As Asta

        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA

        For count = 1 To 4

            ' Member k runs from node k to node k+1, so members 1 to 4 are the spans LL1 to LL4 in
            ' order.
            CurrentASTA = New Asta()

            CurrentASTA.i = count 'INDICE DELL'ASTA
            CurrentASTA.Nodo_i = count 'NODO INIZIALE DELL'ASTA
            CurrentASTA.Nodo_j = count + 1 'NODO FINALE DELL'ASTA
            ' Every member shares the section chosen in the wizard and the material passed in.
            CurrentASTA.Sezione = Sezione_selezionata

            CurrentASTA.Codice = 1

            CurrentASTA.TipoMateriale = Tipo_materiale
            CurrentASTA.NumMateriale = N_materiale
            ASTE.Add(CurrentASTA)
        Next

        '********************ASTE**********************************************


        ' DICHIARAZIONE DELLE CONDIZIONI E DELLE COMBINAZIONI

        ' CONDIZIONI


        CONDPG = New CONDIZIONE()
        ' Condition numbers are used as the column index of COMBINAZIONE and as MLOADNcond, so
        ' conditions must stay in this order.
        CONDPG.CONDnumero = 1
        CONDPG.CONDTIPO = TipoCARICO(0)
        CONDPG.CONDNOME = "Permanente strutturale"
        CONDIZIONI.Add(CONDPG)

        CONDPNG = New CONDIZIONE()
        CONDPNG.CONDnumero = 2
        CONDPNG.CONDTIPO = TipoCARICO(1)
        CONDPNG.CONDNOME = "Permanente non strutturale"
        CONDIZIONI.Add(CONDPNG)

        ' Conditions 3 to 6 are the variable loads, one per span: Q1k acts on span 1, through to
        ' Q4k on span 4.
        For count = 0 To 3
            CONDQ = New CONDIZIONE()
            CONDQ.CONDnumero = 3 + count
            CONDQ.CONDTIPO = TipoCARICO(2)
            CONDQ.CONDNOME = "Variabile Q" & count + 1 & "k"
            CONDIZIONI.Add(CONDQ)
        Next


        '********************LOAD**********************************************

        'AGGIUNGO I CARICHI RIPARTITI ALLE LORO DICHIARAZIONI CONDIZIONI

        '#########ELEMENTI MLOAD (CARICHI RIPARTITI)########

        For cont = 1 To 4
            'ASSEGNO LE PROPRIETA'AGLI ELEMENTI MLOAD
            Dim CurrentMLOAD As New MLOAD
            ' Each span receives three uniform loads: GG1 in condition 1, GG2 in condition 2, and
            ' its own variable load in condition 2 + span number.
            CurrentMLOAD.MLOADAsta = cont 'ASTA DOVE AGISCE IL CARICO
            CurrentMLOAD.MLOADNcond = 1 'INDICE DELLA CONDIZIONE 
            ' The name is looked up by position (number - 1). This works only because CONDIZIONI
            ' was filled in number order above and held nothing before.
            CurrentMLOAD.MLOADcondizione = CONDIZIONI(CurrentMLOAD.MLOADNcond - 1).CONDNOME
            ' The input value is stored with its sign inverted. Equal q1 and q2 give a constant
            ' intensity along the whole member.
            CurrentMLOAD.MLOADq1 = -GG1 'VALORE DEL CARICO SULLA METÁ SINISTRA DELL'ASTA (X-projection)
            CurrentMLOAD.MLOADq2 = -GG1 'VALORE DEL CARICO SULLA METÁ DESTRA DELL'ASTA (X-projection)
            CurrentMLOAD.MLOADd1 = 0
            CurrentMLOAD.MLOADd2 = 0
            'AGGIUNGO L'ELEMENTO CARICO MLOAD ALLE CONDIZIONI
            RIPARTITI.Add(CurrentMLOAD)

            Dim CurrentMLOAD2 As New MLOAD
            CurrentMLOAD2.MLOADAsta = cont 'ASTA DOVE AGISCE IL CARICO
            CurrentMLOAD2.MLOADNcond = 2 'INDICE DELLA CONDIZIONE
            CurrentMLOAD2.MLOADcondizione = CONDIZIONI(CurrentMLOAD2.MLOADNcond - 1).CONDNOME
            CurrentMLOAD2.MLOADq1 = -GG2  'VALORE DEL CARICO SULLA METÁ SINISTRA DELL'ASTA (X-projection)
            CurrentMLOAD2.MLOADq2 = -GG2  'VALORE DEL CARICO SULLA METÁ DESTRA DELL'ASTA (X-projection)
            CurrentMLOAD2.MLOADd1 = 0
            CurrentMLOAD2.MLOADd2 = 0
            'AGGIUNGO L'ELEMENTO CARICO MLOAD ALLE CONDIZIONI
            RIPARTITI.Add(CurrentMLOAD2)

            Dim CurrentMLOAD3 As New MLOAD
            CurrentMLOAD3.MLOADAsta = cont 'ASTA DOVE AGISCE IL CARICO
            CurrentMLOAD3.MLOADNcond = 2 + cont  'INDICE DELLA CONDIZIONE
            CurrentMLOAD3.MLOADcondizione = CONDIZIONI(CurrentMLOAD3.MLOADNcond - 1).CONDNOME
            ' With cont = 3 the load is QQ3, and it goes to condition 5, "Variabile Q3k".
            CurrentMLOAD3.MLOADq1 = -QQ(cont - 1)  'VALORE DEL CARICO SULLA METÁ SINISTRA DELL'ASTA (X-projection)
            CurrentMLOAD3.MLOADq2 = -QQ(cont - 1)  'VALORE DEL CARICO SULLA METÁ DESTRA DELL'ASTA (X-projection)
            CurrentMLOAD3.MLOADd1 = 0
            CurrentMLOAD3.MLOADd2 = 0
            'AGGIUNGO L'ELEMENTO CARICO MLOAD ALLE CONDIZIONI
            RIPARTITI.Add(CurrentMLOAD3)
        Next


        ' COMBINAZIONI

        NumCOMB = 5
        ' ReDim without Preserve drops any earlier factors. The bounds (5, 6) allow indices 1 to 5
        ' and 1 to 6, and row 0 and column 0 stay unused.
        ReDim COMBINAZIONE(NumCOMB, CONDIZIONI.Count)

        COMB_cor = 1


        COMBOnome(1) = "C1-SLU"
        COMBOnome(2) = "C2-SLU"
        COMBOnome(3) = "C3-SLU"
        COMBOnome(4) = "C4-SLU"
        COMBOnome(5) = "C5-SLU"

        ' Rows are combinations and columns are condition numbers. Every row uses 1.3 on the
        ' structural permanent load and 1.5 on the non-structural one; only the variable columns
        ' change.
        COMBINAZIONE(1, 1) = 1.3
        COMBINAZIONE(1, 2) = 1.5
        ' C1 and C2 load alternate spans (1 and 3, then 2 and 4). This is the pattern that gives
        ' the largest sagging moments in the loaded spans.
        COMBINAZIONE(1, 3) = 1.5
        COMBINAZIONE(1, 4) = 0.0
        COMBINAZIONE(1, 5) = 1.5
        COMBINAZIONE(1, 6) = 0.0

        COMBINAZIONE(2, 1) = 1.3
        COMBINAZIONE(2, 2) = 1.5
        COMBINAZIONE(2, 3) = 0.0
        COMBINAZIONE(2, 4) = 1.5
        COMBINAZIONE(2, 5) = 0.0
        COMBINAZIONE(2, 6) = 1.5

        COMBINAZIONE(3, 1) = 1.3
        COMBINAZIONE(3, 2) = 1.5
        ' C3, C4 and C5 load pairs of adjacent spans (1-2, 3-4, 2-3). This is the pattern that
        ' gives the largest hogging moment over the support between them.
        COMBINAZIONE(3, 3) = 1.5
        COMBINAZIONE(3, 4) = 1.5
        COMBINAZIONE(3, 5) = 0.0
        COMBINAZIONE(3, 6) = 0.0

        COMBINAZIONE(4, 1) = 1.3
        COMBINAZIONE(4, 2) = 1.5
        COMBINAZIONE(4, 3) = 0.0
        COMBINAZIONE(4, 4) = 0.0
        COMBINAZIONE(4, 5) = 1.5
        COMBINAZIONE(4, 6) = 1.5

        COMBINAZIONE(5, 1) = 1.3
        COMBINAZIONE(5, 2) = 1.5
        COMBINAZIONE(5, 3) = 0.0
        COMBINAZIONE(5, 4) = 1.5
        COMBINAZIONE(5, 5) = 1.5
        COMBINAZIONE(5, 6) = 0.0


    End Sub

    ''' <summary>
    ''' Builds a single-span beam centred on X = 0, with three conditions and two combinations
    ''' (C1-SLU, C2-SLE). It appends to the lists and assumes numbering the same way GeneraContinua1
    ''' does.
    ''' </summary>
    Public Sub GeneraIsostatica1(ByRef GG1 As Single, ByRef GG2 As Single, ByRef QQ1 As Single, ByRef Lunghezza As Single, ByRef Tipo_materiale As String, ByRef N_materiale As Integer)

        '*****************NODI*************************************************

        Dim CurrentNODO As New Nodo

        CurrentNODO.j = 1 ' num nodo
        ' The span is centred on the origin: Lunghezza = 6 puts the nodes at X = -3 and X = 3.
        CurrentNODO.X = -Lunghezza / 2 ' XX nodo
        CurrentNODO.Y = 0 ' YY nodo
        CurrentNODO.Codice = 12 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO)

        Dim CurrentNODO2 As New Nodo
        CurrentNODO2.j = 2 ' num nodo
        CurrentNODO2.X = Lunghezza / 2 ' XX nodo
        CurrentNODO2.Y = 0 ' YY nodo
        CurrentNODO2.Codice = 2 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO2)


        '********************ELEMENTI Asta:

        Dim CurrentASTA As New Asta()

        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA

        CurrentASTA.i = 1 'INDICE DELL'ASTA
        CurrentASTA.Nodo_i = 1 'NODO INIZIALE DELL'ASTA
        CurrentASTA.Nodo_j = 2 'NODO FINALE DELL'ASTA
        CurrentASTA.Sezione = Sezione_selezionata


        CurrentASTA.TipoMateriale = Tipo_materiale
        CurrentASTA.NumMateriale = N_materiale

        CurrentASTA.Codice = 1

        ASTE.Add(CurrentASTA)


        '********************ASTE**********************************************


        ' DICHIARAZIONE DELLE CONDIZIONI E DELLE COMBINAZIONI

        Dim CONDPG As New CONDIZIONE()
        CONDPG.CONDnumero = 1
        CONDPG.CONDTIPO = TipoCARICO(0)
        CONDPG.CONDNOME = "Permanente strutturale"
        CONDIZIONI.Add(CONDPG)

        Dim CONDPNG As New CONDIZIONE()
        CONDPNG.CONDnumero = 2
        CONDPNG.CONDTIPO = TipoCARICO(1)
        CONDPNG.CONDNOME = "Permanente non strutturale"
        CONDIZIONI.Add(CONDPNG)

        ' This loop runs once, so there is exactly one variable condition, number 3.
        For count = 0 To 0
            Dim CONDQ As New CONDIZIONE()
            CONDQ.CONDnumero = 2 + count + 1
            CONDQ.CONDTIPO = TipoCARICO(2)
            CONDQ.CONDNOME = "Variabile Q1k"
            CONDIZIONI.Add(CONDQ)
        Next

        '********************LOAD**********************************************

        'AGGIUNGO I CARICHI RIPARTITI ALLE LORO DICHIARAZIONI CONDIZIONI

        '#########ELEMENTI MLOAD (CARICHI RIPARTITI)########

        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI MLOAD
        Dim CurrentMLOAD As New MLOAD
        CurrentMLOAD.MLOADAsta = 1 'ASTA DOVE AGISCE IL CARICO
        CurrentMLOAD.MLOADNcond = 1 'INDICE DELLA CONDIZIONE 
        ' The load is tied to its condition both by number and by name; both must point to the
        ' same entry.
        CurrentMLOAD.MLOADcondizione = CONDIZIONI(CurrentMLOAD.MLOADNcond - 1).CONDNOME
        CurrentMLOAD.MLOADq1 = -GG1 'VALORE DEL CARICO SULLA METÁ SINISTRA DELL'ASTA (X-projection)
        CurrentMLOAD.MLOADq2 = -GG1 'VALORE DEL CARICO SULLA METÁ DESTRA DELL'ASTA (X-projection)
        CurrentMLOAD.MLOADd1 = 0
        CurrentMLOAD.MLOADd2 = 0
        'AGGIUNGO L'ELEMENTO CARICO MLOAD ALLE CONDIZIONI
        RIPARTITI.Add(CurrentMLOAD)

        Dim CurrentMLOAD2 As New MLOAD
        CurrentMLOAD2.MLOADAsta = 1 'ASTA DOVE AGISCE IL CARICO
        CurrentMLOAD2.MLOADNcond = 2 'INDICE DELLA CONDIZIONE
        CurrentMLOAD2.MLOADcondizione = CONDIZIONI(CurrentMLOAD2.MLOADNcond - 1).CONDNOME
        CurrentMLOAD2.MLOADq1 = -GG2  'VALORE DEL CARICO SULLA METÁ SINISTRA DELL'ASTA (X-projection)
        CurrentMLOAD2.MLOADq2 = -GG2  'VALORE DEL CARICO SULLA METÁ DESTRA DELL'ASTA (X-projection)
        CurrentMLOAD2.MLOADd1 = 0
        CurrentMLOAD2.MLOADd2 = 0
        'AGGIUNGO L'ELEMENTO CARICO MLOAD ALLE CONDIZIONI
        RIPARTITI.Add(CurrentMLOAD2)


        Dim CurrentMLOAD3 As New MLOAD
        CurrentMLOAD3.MLOADAsta = 1 'ASTA DOVE AGISCE IL CARICO
        CurrentMLOAD3.MLOADNcond = 3 'INDICE DELLA CONDIZIONE
        CurrentMLOAD3.MLOADcondizione = CONDIZIONI(CurrentMLOAD3.MLOADNcond - 1).CONDNOME
        CurrentMLOAD3.MLOADq1 = -QQ1  'VALORE DEL CARICO SULLA METÁ SINISTRA DELL'ASTA (X-projection)
        CurrentMLOAD3.MLOADq2 = -QQ1  'VALORE DEL CARICO SULLA METÁ DESTRA DELL'ASTA (X-projection)
        CurrentMLOAD3.MLOADd1 = 0
        CurrentMLOAD3.MLOADd2 = 0
        'AGGIUNGO L'ELEMENTO CARICO MLOAD ALLE CONDIZIONI
        RIPARTITI.Add(CurrentMLOAD3)



        ' COMBINAZIONI

        NumCOMB = 2
        ReDim COMBINAZIONE(NumCOMB, CONDIZIONI.Count)

        COMB_cor = 1

        COMBOnome(1) = "C1-SLU"
        COMBOnome(2) = "C2-SLE"

        ' Ultimate combination 1.3 G1 + 1.5 G2 + 1.5 Q1. For example, G1 = 2, G2 = 1, Q1 = 3 gives
        ' 2.6 + 1.5 + 4.5 = 8.6.
        COMBINAZIONE(1, 1) = 1.3
        COMBINAZIONE(1, 2) = 1.5
        COMBINAZIONE(1, 3) = 1.5

        ' Unit factors make C2 the plain sum of the three conditions.
        COMBINAZIONE(2, 1) = 1
        COMBINAZIONE(2, 2) = 1
        COMBINAZIONE(2, 3) = 1


    End Sub

    ''' <summary>
    ''' Builds a six-panel triangular truss of span Lunghezza and height Altezza, centred on the
    ''' origin. It has 12 nodes and 21 members, and its only loads are nodal loads in condition 3.
    ''' </summary>
    Public Sub GeneraReticolareInglese(ByRef Carico As Single, ByRef Lunghezza As Single, ByRef Altezza As Single, ByRef Tipo_materiale As String, ByRef N_materiale As Integer)

        '*****************NODI*************************************************
        Dim AltezzaTraliccio As Single
        ' Every Y is shifted by -Altezza/2, which puts the bottom chord at -H/2 and the apex (node
        ' 7) at +H/2.
        AltezzaTraliccio = -Altezza / 2
        Dim CurrentNODO As New Nodo

        CurrentNODO.j = 1 ' num nodo
        CurrentNODO.X = -Lunghezza / 2 ' XX nodo
        CurrentNODO.Y = 0 + AltezzaTraliccio ' YY nodo
        CurrentNODO.Codice = 12 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO)


        ' Even nodes 2 to 10 form the bottom chord at a spacing of L/6. With L = 12 they sit at X
        ' = -4, -2, 0, 2, 4, between node 1 at -6 and node 12 at 6.
        For count = 2 To 10 Step 2
            Dim CurrentNODO3 As New Nodo
            CurrentNODO3.j = count ' num nodo
            CurrentNODO3.X = -2 * Lunghezza / 6 + ((count - 2) / 2 * (Lunghezza / 6)) ' XX nodo
            CurrentNODO3.Y = 0 + AltezzaTraliccio ' YY nodo
            CurrentNODO3.Codice = 0 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
            NODI.Add(CurrentNODO3)
        Next


        ' Nodes are added in the order 1, even 2-10, 12, 3, 5, 7, 11, 9. List position and j
        ' therefore do not match, and members refer to nodes only by j.
        Dim CurrentNODO2 As New Nodo
        CurrentNODO2.j = 12 ' num nodo
        CurrentNODO2.X = Lunghezza / 2 ' XX nodo
        CurrentNODO2.Y = 0 + AltezzaTraliccio ' YY nodo
        CurrentNODO2.Codice = 2 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
        NODI.Add(CurrentNODO2)


        ' Nodes 3, 5 and 7 stand directly above nodes 2, 4 and 6, each H/3 higher than the last.
        ' With H = 3 their Y values are -0.5, 0.5 and 1.5.
        For count = 3 To 7 Step 2
            Dim CurrentNODO3 As New Nodo
            CurrentNODO3.j = count ' num nodo
            CurrentNODO3.X = -2 * Lunghezza / 6 + ((count - 3) / 2 * (Lunghezza / 6)) ' XX nodo
            CurrentNODO3.Y = Altezza / 3 + ((count - 3) / 2 * Altezza / 3) + AltezzaTraliccio ' YY nodo
            CurrentNODO3.Codice = 0 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
            NODI.Add(CurrentNODO3)
        Next

        ' This mirrors the left side, counting down from the support: node 11 sits above node 10
        ' at the height of node 3, and node 9 sits above node 8 at the height of node 5.
        For count = 11 To 9 Step -2
            Dim CurrentNODO4 As New Nodo
            CurrentNODO4.j = count ' num nodo
            CurrentNODO4.X = 2 * Lunghezza / 6 - ((11 - count) / 2 * (Lunghezza / 6)) ' XX nodo
            CurrentNODO4.Y = Altezza / 3 + ((11 - count) / 2 * Altezza / 3) + AltezzaTraliccio ' YY nodo
            CurrentNODO4.Codice = 0 ' codice nodo  (1=cerniera  2=carrello  3=incastro  4=incastro scorrevole  5=molla   6=vincolo a torsione)
            NODI.Add(CurrentNODO4)

        Next


        '********************ELEMENTI Asta:

        Dim CurrentASTA As New Asta()


        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTA.i = 1 'INDICE DELL'ASTA
        CurrentASTA.Nodo_i = 1 'NODO INIZIALE DELL'ASTA
        CurrentASTA.Nodo_j = 2 'NODO FINALE DELL'ASTA
        CurrentASTA.Sezione = Sezione_selezionata

        CurrentASTA.Codice = 1

        CurrentASTA.TipoMateriale = Tipo_materiale
        CurrentASTA.NumMateriale = N_materiale
        ASTE.Add(CurrentASTA)


        ' Member 2 closes the right end of the bottom chord (10 to 12). The inner bottom panels
        ' follow as members 3 to 6.
        Dim CurrentASTA1 As New Asta()
        CurrentASTA1.i = 2 'INDICE DELL'ASTA
        CurrentASTA1.Nodo_i = 10 'NODO INIZIALE DELL'ASTA
        CurrentASTA1.Nodo_j = 12 'NODO FINALE DELL'ASTA
        CurrentASTA1.Sezione = Sezione_selezionata
        CurrentASTA1.Codice = 1
        CurrentASTA1.TipoMateriale = Tipo_materiale
        CurrentASTA1.NumMateriale = N_materiale
        ASTE.Add(CurrentASTA1)


        ' 2*count-4 and 2*count-2 join consecutive even nodes: count = 3 gives 2-4, and count = 6
        ' gives 8-10.
        For count = 3 To 6
            'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
            Dim CurrentASTAVERT1 As New Asta()
            CurrentASTAVERT1.i = count ' l'ASTA (numero)
            CurrentASTAVERT1.Nodo_i = 2 * count - 4 'NODO INIZIALE DELL'ASTA
            CurrentASTAVERT1.Nodo_j = 2 * count - 2 'NODO FINALE DELL'ASTA
            CurrentASTAVERT1.Sezione = Sezione_selezionata
            CurrentASTAVERT1.Codice = 1
            CurrentASTAVERT1.TipoMateriale = Tipo_materiale
            CurrentASTAVERT1.NumMateriale = N_materiale
            ASTE.Add(CurrentASTAVERT1)
        Next

        Dim CurrentASTA2 As New Asta()
        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTA2.i = 7 'INDICE DELL'ASTA
        ' Members 7 and 8 are the sloping end members from each support to the nearest top node
        ' (1-3 and 11-12).
        CurrentASTA2.Nodo_i = 1 'NODO INIZIALE DELL'ASTA
        CurrentASTA2.Nodo_j = 3 'NODO FINALE DELL'ASTA
        CurrentASTA2.Sezione = Sezione_selezionata

        CurrentASTA2.Codice = 1

        CurrentASTA2.TipoMateriale = Tipo_materiale
        CurrentASTA2.NumMateriale = N_materiale
        ASTE.Add(CurrentASTA2)


        Dim CurrentASTA3 As New Asta()
        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTA3.i = 8 'INDICE DELL'ASTA
        CurrentASTA3.Nodo_i = 11 'NODO INIZIALE DELL'ASTA
        CurrentASTA3.Nodo_j = 12 'NODO FINALE DELL'ASTA
        CurrentASTA3.Sezione = Sezione_selezionata
        CurrentASTA3.Codice = 1

        CurrentASTA3.TipoMateriale = Tipo_materiale
        CurrentASTA3.NumMateriale = N_materiale
        ASTE.Add(CurrentASTA3)

        ' Members 9 to 12 form the top chord: 2*count-15 and 2*count-13 give 3-5, 5-7, 7-9 and
        ' 9-11.
        For count = 9 To 12
            'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
            Dim CurrentASTAVERT1 As New Asta()

            CurrentASTAVERT1.i = count ' l'ASTA (numero)
            CurrentASTAVERT1.Nodo_i = 2 * count - 15  'NODO INIZIALE DELL'ASTA
            CurrentASTAVERT1.Nodo_j = 2 * count - 13  'NODO FINALE DELL'ASTA
            CurrentASTAVERT1.Sezione = Sezione_selezionata
            CurrentASTAVERT1.Codice = 1

            CurrentASTAVERT1.TipoMateriale = Tipo_materiale
            CurrentASTAVERT1.NumMateriale = N_materiale
            ASTE.Add(CurrentASTAVERT1)
        Next


        ' Members 13 to 17 are the verticals, each from bottom node 2k to top node 2k+1 directly
        ' above it.
        For count = 1 To 5
            'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
            Dim CurrentASTAVERT1 As New Asta()
            CurrentASTAVERT1.i = count + 12 ' l'ASTA (numero)
            CurrentASTAVERT1.Nodo_i = 2 * count 'NODO INIZIALE DELL'ASTA
            CurrentASTAVERT1.Nodo_j = 2 * count + 1 'NODO FINALE DELL'ASTA
            CurrentASTAVERT1.Sezione = Sezione_selezionata
            CurrentASTAVERT1.Codice = 1
            CurrentASTAVERT1.TipoMateriale = Tipo_materiale
            CurrentASTAVERT1.NumMateriale = N_materiale
            ASTE.Add(CurrentASTAVERT1)
        Next

        Dim CurrentASTAVERT11 As New Asta()
        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTAVERT11.i = 18 ' l'ASTA (numero)
        ' Members 18 to 21 are the diagonals. They slope down toward midspan on both halves, so
        ' 3-4 and 5-6 mirror 8-11 and 6-9.
        CurrentASTAVERT11.Nodo_i = 3 'NODO INIZIALE DELL'ASTA
        CurrentASTAVERT11.Nodo_j = 4 'NODO FINALE DELL'ASTA
        CurrentASTAVERT11.Sezione = Sezione_selezionata
        CurrentASTAVERT11.Codice = 1
        CurrentASTAVERT11.TipoMateriale = Tipo_materiale
        CurrentASTAVERT11.NumMateriale = N_materiale
        ASTE.Add(CurrentASTAVERT11)


        Dim CurrentASTAVERT12 As New Asta()
        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTAVERT12.i = 19 ' l'ASTA (numero)
        CurrentASTAVERT12.Nodo_i = 5 'NODO INIZIALE DELL'ASTA
        CurrentASTAVERT12.Nodo_j = 6 'NODO FINALE DELL'ASTA
        CurrentASTAVERT12.Sezione = Sezione_selezionata
        CurrentASTAVERT12.Codice = 1
        CurrentASTAVERT12.TipoMateriale = Tipo_materiale
        CurrentASTAVERT12.NumMateriale = N_materiale
        ASTE.Add(CurrentASTAVERT12)


        Dim CurrentASTAVERT13 As New Asta()
        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTAVERT13.i = 20 ' l'ASTA (numero)
        CurrentASTAVERT13.Nodo_i = 6 'NODO INIZIALE DELL'ASTA
        CurrentASTAVERT13.Nodo_j = 9 'NODO FINALE DELL'ASTA
        CurrentASTAVERT13.Sezione = Sezione_selezionata
        CurrentASTAVERT13.Codice = 1
        CurrentASTAVERT13.TipoMateriale = Tipo_materiale
        CurrentASTAVERT13.NumMateriale = N_materiale
        ASTE.Add(CurrentASTAVERT13)


        Dim CurrentASTAVERT14 As New Asta()
        'ASSEGNO LE PROPRIETA'AGLI ELEMENTI ASTA
        CurrentASTAVERT14.i = 21 ' l'ASTA (numero)
        CurrentASTAVERT14.Nodo_i = 8 'NODO INIZIALE DELL'ASTA
        CurrentASTAVERT14.Nodo_j = 11 'NODO FINALE DELL'ASTA
        CurrentASTAVERT14.Sezione = Sezione_selezionata
        CurrentASTAVERT14.Codice = 1
        CurrentASTAVERT14.TipoMateriale = Tipo_materiale
        CurrentASTAVERT14.NumMateriale = N_materiale
        ASTE.Add(CurrentASTAVERT14)


        ' DICHIARAZIONE DELLE CONDIZIONI E DELLE COMBINAZIONI

        Dim CONDPG As New CONDIZIONE()
        CONDPG.CONDnumero = 1
        CONDPG.CONDTIPO = TipoCARICO(0)
        CONDPG.CONDNOME = "Permanente strutturale"
        CONDIZIONI.Add(CONDPG)

        Dim CONDPNG As New CONDIZIONE()
        CONDPNG.CONDnumero = 2
        CONDPNG.CONDTIPO = TipoCARICO(1)
        CONDPNG.CONDNOME = "Permanente non strutturale"
        CONDIZIONI.Add(CONDPNG)

        For count = 0 To 0
            Dim CONDQ As New CONDIZIONE()
            CONDQ.CONDnumero = 2 + count + 1
            CONDQ.CONDTIPO = TipoCARICO(2)
            CONDQ.CONDNOME = "Variabile Q1k"
            CONDIZIONI.Add(CONDQ)
        Next

        '#########ELEMENTI NLOAD (CARICHI CONCENTRATI AI NODI)########

        Dim CurrentNLOAD1 As New NLOAD
        ' Condition 3 carries all nodal loads: half load at supports 1 and 12, and full load at
        ' top nodes 3 to 11. Carico = 10 gives 5 + 5×10 + 5 = 60 in total, which is one Carico per
        ' panel.
        CurrentNLOAD1.Nodo = 1 'NODO DOVE AGISCE IL CARICO
        CurrentNLOAD1.NLOADNcond = 3 'INDICE DELLA CONDIZIONE
        CurrentNLOAD1.Condiz = CONDIZIONI(CurrentNLOAD1.NLOADNcond - 1).CONDNOME
        CurrentNLOAD1.Fx = 0 'VALORE DEL CARICO CONCENTRATO APPLICATO AL NODO,(FX=0 PER LA PRIMA CONDIZIONE)
        CurrentNLOAD1.Fz = -Carico / 2 'VALORE DEL CARICO CONCENTRATO APPLICATO AL NODO
        CurrentNLOAD1.M = 0 'VALORE DEL MOMENTO CONCENTRATO APPLICATO AL NODO
        'AGGIUNGO L'ELEMENTO CARICO AGLI ELEMENTI NLOAD
        CONCENTRATI.Add(CurrentNLOAD1)


        ' cont steps over 3, 5, 7, 9, 11, the top-chord nodes.
        For cont = 3 To 11 Step 2
            Dim currentnload2 As New NLOAD


            currentnload2.Nodo = cont 'NODO DOVE AGISCE IL CARICO
            currentnload2.NLOADNcond = 3 'INDICE DELLA CONDIZIONE
            currentnload2.Condiz = CONDIZIONI(currentnload2.NLOADNcond - 1).CONDNOME
            currentnload2.Fx = 0 'VALORE DEL CARICO CONCENTRATO APPLICATO AL NODO,(FX=0 PER LA PRIMA CONDIZIONE)
            currentnload2.Fz = -Carico 'VALORE DEL CARICO CONCENTRATO APPLICATO AL NODO
            currentnload2.M = 0 'VALORE DEL MOMENTO CONCENTRATO APPLICATO AL NODO
            'AGGIUNGO L'ELEMENTO CARICO AGLI ELEMENTI NLOAD
            CONCENTRATI.Add(currentnload2)

        Next


        Dim currentnload3 As New NLOAD

        currentnload3.Nodo = 12 'NODO DOVE AGISCE IL CARICO
        currentnload3.NLOADNcond = 3 'INDICE DELLA CONDIZIONE
        currentnload3.Condiz = CONDIZIONI(currentnload3.NLOADNcond - 1).CONDNOME
        currentnload3.Fx = 0 'VALORE DEL CARICO CONCENTRATO APPLICATO AL NODO,(FX=0 PER LA PRIMA CONDIZIONE)
        currentnload3.Fz = -Carico / 2 'VALORE DEL CARICO CONCENTRATO APPLICATO AL NODO
        currentnload3.M = 0 'VALORE DEL MOMENTO CONCENTRATO APPLICATO AL NODO
        'AGGIUNGO L'ELEMENTO CARICO AGLI ELEMENTI NLOAD
        CONCENTRATI.Add(currentnload3)

        ' COMBINAZIONI

        NumCOMB = 2
        ' Conditions 1 and 2 carry no loads in this generator, so only column 3 changes the
        ' results.
        ReDim COMBINAZIONE(NumCOMB, CONDIZIONI.Count)

        COMB_cor = 1

        COMBOnome(1) = "C1-SLU"
        COMBOnome(2) = "C2-SLE"

        ' C1 gives 1.5 times the nodal loads; C2 gives the loads unchanged.
        COMBINAZIONE(1, 1) = 1.3
        COMBINAZIONE(1, 2) = 1.5
        COMBINAZIONE(1, 3) = 1.5

        COMBINAZIONE(2, 1) = 1
        COMBINAZIONE(2, 2) = 1
        COMBINAZIONE(2, 3) = 1

    End Sub

    ''' <summary>
    ''' Each structure button selects tab n, sets SEZ_sel = n + 1, enables the steel choice and the
    ''' section box, and labels the structure.
    ''' </summary>
    Private Sub btnIsostatica_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnIsostatica.Click
        TabControl1.SelectTab(0)
        SEZ_sel = 1
        RdbACCIAIO.Enabled = True
        ComboSezione.Enabled = True
        lblstruttura.Text = "Trave isostatica"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button4.Click
        TabControl1.SelectTab(1)
        SEZ_sel = 2
        RdbACCIAIO.Enabled = True
        ComboSezione.Enabled = True
        lblstruttura.Text = "Mensola"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button2.Click
        TabControl1.SelectTab(2)
        SEZ_sel = 3
        RdbACCIAIO.Enabled = True
        ComboSezione.Enabled = True
        lblstruttura.Text = "Trave continua"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button3.Click
        TabControl1.SelectTab(3)
        SEZ_sel = 4
        RdbACCIAIO.Enabled = True
        ComboSezione.Enabled = True
        lblstruttura.Text = "Portale"
    End Sub

    Private Sub btnReticolare_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnReticolare.Click
        TabControl1.SelectTab(4)
        SEZ_sel = 5
        RdbACCIAIO.Enabled = True
        ComboSezione.Enabled = True
        lblstruttura.Text = "Trave reticolare"
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button7.Click
        ' Modal: the wizard waits here until this dialog closes.
        Form_calcestruzzi.ShowDialog(Me)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1.Click
        Form_acciaio.ShowDialog(Me)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button5.Click
        Form_profili.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked, so
    ''' one material switch runs AggiornaArchivioMateriali twice.
    ''' </summary>
    Private Sub CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles RdbACCIAIO.CheckedChanged, _
                RdbLEGNO.CheckedChanged, RdbCLS.CheckedChanged
        'Genera la combobox con l'elenco del materiale selezionato
        AggiornaArchivioMateriali()
    End Sub

    Private Sub ComboMateriale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles ComboMateriale.SelectedIndexChanged
        ' Gives a 1-based material number. With no selection, SelectedIndex is -1 and this gives
        ' 0.
        Materiale_selezionato = ComboMateriale.SelectedIndex + 1
    End Sub

    Private Sub btnAttrito_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        MessageBox.Show("0.75: Muro-Muro - 0.60: Muro-Terreno sabbioso - 0.50: Muro-Terreno argilloso asciutto - 0.30: Muro-Terreno argilloso umido", "CalnevexWin", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
