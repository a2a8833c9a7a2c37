Friend Module SOLUTORE
    Public NDOF As Integer
    Private BAND As Single
    Private K1, K2, K3, K4, K5, K6, K7, K8 As Single
    Private L, M, INN, JNN As Integer
    Private BB, MULT, E, C, S, A2, A, PIVOT, X, Y, W, WW As Single
    Private PTYPE, NCORD, NPROP As Integer
    Public NNODE, NMEMB As Integer
    Private NNLOD, NMLOD As Integer
    Public MEMB(,) As Single
    Private NLOD(,), MLOD(,) As Single

    ''' <summary>
    ''' The arrays allow at most 1200 global DOFs, so NDOF and 3 * NNODE must stay within 1200,
    ''' which is at most 400 nodes. Index 0 is unused, and all loops start at 1.
    ''' </summary>
    Private FSTIFF(1200, 1200), LOD(1200), FREE(1200), EFREE(6), ESTIFF(6, 6), INV_FSTIFF(400, 400) As Single
    Private SOL_LOD(1200), TEMP(12) As Single

    ''' <summary>
    ''' These books are read once, when the module is first used. A data file edited later in the
    ''' same run is not seen by the solver.
    ''' </summary>
    Private CLSBook As CLSBook = SerializableData.Load(Form_calcestruzzi.DataFilename, GetType(CLSBook))
    Private STEELBook As STEELBook = SerializableData.Load(Form_acciaio.DataFilename, GetType(STEELBook))
    Private STEEL2Book As STEEL2Book = SerializableData.Load(Form_profili.DataFilename, GetType(STEEL2Book))

    '**********************************************************************************************************
    'SUBROUTINE DI DEFINIZIONE DELLA MATRICE DI RIGIDEZZA E DEI CARICHI nodali equilibranti
    '**********************************************************************************************************
    Public Sub RISOLVI(ByRef LISTA_NODI As List(Of Nodo), ByRef LISTA_ASTE As List(Of Asta), ByRef combo As Integer, ByRef condizione As Integer, ByRef LISTA_CONCENTRATI As List(Of NLOAD), ByRef LISTA_RIPARTITI As List(Of MLOAD))
        'Tipo di elementi finiti (3 = asta)
        PTYPE = 3
        NCORD = 2
        NPROP = 6
        NNODE = LISTA_NODI.Count
        NMEMB = LISTA_ASTE.Count

        ' Each step fills module arrays that the next one reads. REST and MEMB come before FREE,
        ' FREE before assembly, LOD after assembly, and the solved LOD before the end forces.
        ' Steps that catch an error show a message, and the following steps still run.
        Call Vincoli_nodi(LISTA_NODI)
        Call Proprietà_elementi(LISTA_ASTE)
        Call Inserisci_carichi(condizione, LISTA_ASTE, LISTA_CONCENTRATI, LISTA_RIPARTITI)
        Call Vettore_libertà()
        Call Matrice_di_rigidezza(LISTA_NODI)
        Call Vettore_carichi()
        Call Risolvi_sistema()
        Call Forze_e_reazioni()
    End Sub

    Public Sub RISOLVI_muro(ByRef LISTA_NODI As List(Of Nodo), ByRef LISTA_ASTE As List(Of Asta), ByRef combo As Integer, ByRef condizione As Integer, ByRef LISTA_CONCENTRATI As List(Of NLOAD), ByRef LISTA_RIPARTITI As List(Of MLOAD))
        'Tipo di elementi finiti (3 = asta)
        PTYPE = 3
        NCORD = 2
        NPROP = 6
        NNODE = LISTA_NODI.Count
        NMEMB = LISTA_ASTE.Count

        Call Vincoli_nodi(LISTA_NODI)
        ' Unlike RISOLVI, this path does not call Proprietà_elementi. MEMB must already hold NMEMB
        ' rows with columns 1 to 6 set by the caller; columns 7 to 9 are recomputed during
        ' assembly.
        Call Inserisci_carichi(condizione, LISTA_ASTE, LISTA_CONCENTRATI, LISTA_RIPARTITI)
        Call Vettore_libertà()
        Call Matrice_di_rigidezza(LISTA_NODI)
        Call Vettore_carichi()
        Call Risolvi_sistema()
        Call Forze_e_reazioni()
    End Sub

    '**********************************************************************************************************
    'SUBROUTINE DI LETTURA DEI VINCOLI NODALI E DELLE PROPRIETA' DELLE ASTE
    '**********************************************************************************************************
    Private Sub Vincoli_nodi(ByRef LISTA_NODI As List(Of Nodo))
        ' Columns 1 and 2 hold the node and its restraint code, and columns 3 to 5 receive the
        ' reactions in Forze_e_reazioni. Only the first NREST rows are meaningful.
        ReDim REST(NNODE, 5) 'Dimensionamento del vettore REST
        NREST = 0
        'Lettura e Scrittura delle condizioni di VINCOLO sui NODI
        For Each Nodo As Nodo In LISTA_NODI
            If Nodo.Codice <> 0 Then
                NREST += 1            'Se il nodo è vincolato
                REST(NREST, 1) = Nodo.j
                REST(NREST, 2) = Nodo.Codice 'Codice di vincolo del nodo considerato
            End If
        Next
    End Sub
    Private Sub Proprietà_elementi(ByRef LISTA_ASTE As List(Of Asta))
        Try
            ReDim MEMB(NMEMB, 10) 'Dimensionamento della matrice MEMB
            Dim i As Integer = 1
            'Ciclo che legge le aste del modello
            For Each Asta As Asta In LISTA_ASTE
                MEMB(i, 1) = Asta.Nodo_i
                MEMB(i, 2) = Asta.Nodo_j
                'Definizione delle proprietà 
                Dim PointSet As New List(Of PointF)
                ' Asta.Sezione and Asta.NumMateriale are 1-based, hence the -1. An index out of
                ' range lands in the Catch below and leaves the later rows of MEMB unset.
                For j As Integer = 1 To SezioneList(Asta.Sezione - 1).Vertici.Count
                    PointSet.Add(New PointF(SezioneList(Asta.Sezione - 1).Vertici(j - 1).X, SezioneList(Asta.Sezione - 1).Vertici(j - 1).Y))
                Next
                Dim Spr(15) As Single
                Call Proprietà.Proprietà_singolo(PointSet.ToArray(), Spr)

                MEMB(i, 3) = Math.Abs(Spr(1))       'Sezione trasversale dell'asta
                MEMB(i, 4) = Math.Abs(Spr(9))       'Sezione a taglio dell'asta
                MEMB(i, 5) = Asta.Codice            'Codice tipo di vincolo del sistema asta-nodi

                If Asta.TipoMateriale = "Calcestruzzo" Then
                    ' The /10 here, the *100 on coordinates and nodal moments, and the /100 on
                    ' distributed loads form one unit chain. Change them together, or stiffness
                    ' and loads no longer match.
                    MEMB(i, 6) = CLSBook.Items(Asta.NumMateriale - 1).CLSEcm / 10 'Modulo elastico dell'asta
                End If
                If Asta.TipoMateriale = "Acciaio" Then
                    MEMB(i, 6) = STEEL2Book.Items(Asta.NumMateriale - 1).STEEL2Es / 10 'Modulo elastico dell'asta
                End If
                If Asta.TipoMateriale = "Legno" Then
                End If
                i += 1
            Next
        Catch ex As Exception
            MessageBox.Show("Controllare il modello.", "Errore proprietà aste!")
        End Try
    End Sub

    '**********************************************************************************************************
    'SUBROUTINE DI INPUT DATI E DISPOSIZIONE DELLO SCHEMA STRUTTURALE
    '**********************************************************************************************************
    Private Sub Inserisci_carichi(ByRef condizione As Integer, ByRef LISTA_ASTE As List(Of Asta), ByRef LISTA_CONCENTRATI As List(Of NLOAD), ByRef LISTA_RIPARTITI As List(Of MLOAD))
        NNLOD = 0                   'Numero di carichi nodali
        ' There is room for 4 * NNODE nodal rows. Each NLOAD adds one row per nonzero component,
        ' up to three, and zero components add no row.
        ReDim NLOD(4 * NNODE, 3)      'Dimensionamento della matrice NLOD

        NMLOD = 0                   'Numero di carichi ripartiti
        ' One row is added per MLOAD of this load case, with room for 4 * NMEMB rows.
        ReDim MLOD(4 * NMEMB, 10)     'Dimensionamento della matrice MLOD

        For Each LoadGroup As MLOAD In LISTA_RIPARTITI
            If LoadGroup.MLOADNcond = condizione Then                                                   'Carichi ripartiti appartenenti alla condizione considerata
                NMLOD += 1
                For Each Asta As Asta In LISTA_ASTE
                    If Asta.i = LoadGroup.MLOADAsta Then
                        MLOD(NMLOD, 1) = Asta.Nodo_i
                        MLOD(NMLOD, 2) = Asta.Nodo_j
                        Exit For
                    End If
                Next
                ' Only type 1 is produced here. MLOD(,5) stays 0, and the type 2 branch in
                ' Vettore_carichi would read that as the load position.
                MLOD(NMLOD, 3) = 1                   'tipo di carico (1 = trapezoidale)
                MLOD(NMLOD, 4) = LoadGroup.MLOADq1 / 100     'carico all'estremo Nodo_i N/cm
                MLOD(NMLOD, 10) = LoadGroup.MLOADq2 / 100     'carico all'estremo Nodo_j N/cm
            End If
        Next

        For Each LoadGroup In LISTA_CONCENTRATI
            If LoadGroup.NLOADNcond = condizione Then                                                   'Carichi nodali appartenenti alla condizione considerata
                'Carichi nodali
                If LoadGroup.Fx <> 0 Then                               'Fx<0 Trazione / Fx>0 Compressione
                    NNLOD += 1
                    NLOD(NNLOD, 1) = LoadGroup.Nodo     'Nodo del carico concentrato applicato
                    NLOD(NNLOD, 2) = 1                  'Parametro di verifica della direzione ( = 1 --> direzione X)
                    NLOD(NNLOD, 3) = LoadGroup.Fx       'Valore di FORZA Fx applicato                                   
                End If

                If LoadGroup.Fz <> 0 Then                               'Fz<0 Alto / Fz>0 Basso
                    NNLOD += 1
                    NLOD(NNLOD, 1) = LoadGroup.Nodo     'Nodo del carico concentrato applicato
                    NLOD(NNLOD, 2) = 2                  'Parametro di verifica della direzione ( = 2 --> direzione Z)
                    NLOD(NNLOD, 3) = LoadGroup.Fz       'Valore di FORZA Fz applicato
                End If

                If LoadGroup.M <> 0 Then                                'M>0 Antiorario / M<0 Orario
                    NNLOD += 1
                    NLOD(NNLOD, 1) = LoadGroup.Nodo     'Nodo del carico concentrato applicato
                    NLOD(NNLOD, 2) = 3                  'Parametro di verifica della direzione ( = 3 --> direzione Ry)
                    NLOD(NNLOD, 3) = LoadGroup.M * 100  'Valore del MOMENTO Ry applicato
                End If

            End If
        Next
    End Sub
    'NREST = numero dei nodi parzialmente liberi
    'REST(i,1) = i-esimo nodo parzialmente libero
    'REST(i,2) = codice dei gdl soppressi nell'i-esimo nodo 
    'NNODE = numero totale dei nodi 
    '***********************************************************************************************************
    'SUBROUTINE DI CALCOLO DEL VETTORE DI LIBERTA' e DOF TOTALI
    '***********************************************************************************************************
    Private Sub Vettore_libertà() 'Definizione del vettore di libertà
        Dim I, IL, II As Integer
        ' FREE first marks suppressed DOFs with 1. It is then overwritten with the global equation
        ' number of each free DOF, or 0 where the DOF is suppressed.
        For I = 1 To 3 * NNODE
            FREE(I) = 0
        Next I

        'Scelta dei gdl SOPPRESSI
        For II = 1 To NREST
            IL = REST(II, 2)  'Codice dei gdl soppressi del nodo
            Do
                ' Each decimal digit of the code names one suppressed DOF of the node (1 = X, 2 =
                ' Z, 3 = rotation). Node 5 with code 12 marks FREE(14), then FREE(13).
                I = 3 * REST(II, 1) - 3 + IL Mod 10
                FREE(I) = 1
                IL = Int(IL / 10)
            Loop Until IL <= 0
        Next II

        'Riproposizione del vettore FREE(i) numerando i gdl LIBERI progressivamente
        NDOF = 0 'Definizione dei DOF totali
        ' Example: two nodes, node 1 with code 123. FREE(1..3) become 0, FREE(4..6) become 1, 2,
        ' 3, and NDOF = 3.
        For I = 1 To 3 * NNODE
            If FREE(I) = 1 Then GoTo 101
            NDOF = NDOF + 1
            FREE(I) = NDOF
            GoTo 102
101:        FREE(I) = 0
102:    Next I
    End Sub
    'NDOF = Grado di libertà
    'FREE(i) = vettore di libertà
    '---------------------------------------------------------------------------------------
    'NMEMB = Numero di aste o sottopiastre totali 
    'MEMB(i,1) = Nodo_i dell'i-esimo elemento aste o sottopiastre
    'MEMB(i,2) = Nodo_j dell'i-esimo elemento aste o sottopiastre
    'MEMB(i,3) = Area della sezione trasversale dell'i-esimo elemento aste o sottopiastre
    'MEMB(i,4) = Area della sezione trasversale a taglio dell'i-esimo elemento aste o sottopiastre
    'MEMB(i,5) = Codice del tipo di vincolo del sistema asta-nodi dell'i-esimo elemento aste o sottopiastre
    'MEMB(i,6) = Modulo elastico della sezione, legata all'i-esimo elemento aste o sottopiastre
    'MEMB(i,7) = Lunghezza dell'i-esimo elemento aste o sottopiastre
    'MEMB(i,8) = Coseno direttore rispetto all'asse X
    'MEMB(i,9) = Coseno direttore rispetto all'asse Z

    '***********************************************************************************************************************
    'SUBROUTINE PER L'ASSEMBLAGGIO DELLA MATRICE DI RIGIDEZZA DELL'INTERA STRUTTURA E DEL VETTORE DEI CARICHI EQUIVALENTI,
    'ELEMENTI DI VARIABILI BOLLEANE (di BERNOULLI) DI TIPO PIANO
    '***********************************************************************************************************************
    Private Sub Matrice_di_rigidezza(ByRef LISTA_NODI As List(Of Nodo))
        'definizione delle strutture temporanee
        Dim XI, XJ, YI, YJ As Single
        Dim i, j As Integer
        Dim k, NKE, MKE As Integer

        'azzeramento della matrice di rigidezza globale e del vettore dei carichi equivalenti
        For i = 1 To NDOF
            For j = 1 To NDOF
                FSTIFF(i, j) = 0
            Next j
            LOD(i) = 0
        Next i

        BAND = 0 'inizializzazione della semilarghezza di banda
        Dim YY(3) As Single 'rigidezze dei vincoli elastici dei nodi

        'inizio della soluzione
        For k = 1 To NMEMB 'ciclo per le membrature
            'definizione delle coordinate del nodo di partenza e di arrivo dello spigoli dell'elemento
            'e degli indici di posizione degli estremi del generico elemento
            INN = MEMB(k, 1)
            JNN = MEMB(k, 2)
            ' Node numbers in MEMB must match a Nodo.j. Otherwise XI to YJ keep the previous
            ' member's values, since they are declared outside the loop.
            For Each Nodo As Nodo In LISTA_NODI
                If Nodo.j = INN Then
                    XI = Nodo.X * 100
                    YI = Nodo.Y * 100
                End If
                If Nodo.j = JNN Then
                    XJ = Nodo.X * 100
                    YJ = Nodo.Y * 100
                End If
            Next

            ' The two nodes of a member must not coincide. A zero length divides by zero here, and
            ' Single arithmetic yields NaN or Infinity instead of an exception.
            MEMB(k, 7) = Math.Sqrt((XJ - XI) ^ 2 + (YJ - YI) ^ 2) 'Lunghezza iesima asta
            MEMB(k, 8) = (XJ - XI) / MEMB(k, 7) 'Coseno direttore rispetto all'asse X iesima asta
            MEMB(k, 9) = (YJ - YI) / MEMB(k, 7) 'Coseno direttore rispetto all'asse Z iesima asta

            'definizioni delle caratteristiche geometriche
            A = MEMB(k, 3) 'sezione iesima asta
            A2 = MEMB(k, 4) 'sezione media a taglio iesima asta
            E = MEMB(k, 6) 'modulo elastico iesima asta
            ' L and M are shared fields that the loop below reuses as row and column indices.
            ' After assembly L no longer holds the length, and later code reloads it from MEMB(k,
            ' 7).
            L = MEMB(k, 7) 'lunghezza iesima asta
            C = MEMB(k, 8) 'coseno direzione rispetto all'asse X iesima asta
            S = MEMB(k, 9) 'coseno direzione rispetto all'asse Z iesima asta
            ''''''CALCOLO MATRICE DI RIGIDEZZA'''''''

            Call Fattori_di_rigidezza(k) 'Coefficienti rigidezza legati al vincolo asta-nodi

            ' Only the upper triangle of the 6x6 element matrix is filled, because the assembly
            ' loop reads only MKE >= NKE.
            ESTIFF(1, 1) = E * A * C * C / L + K1 * E * A2 * S * S / L ^ 3
            ESTIFF(1, 2) = E * A * S * C / L - K1 * E * A2 * S * C / L ^ 3
            ESTIFF(1, 3) = -K2 * E * A2 * S / L ^ 2
            ESTIFF(1, 4) = -ESTIFF(1, 1)
            ESTIFF(1, 5) = -ESTIFF(1, 2)
            ESTIFF(1, 6) = -K3 * E * A2 * S / L ^ 2
            ESTIFF(2, 2) = E * A * S * S / L + K1 * E * A2 * C * C / L ^ 3
            ESTIFF(2, 3) = K2 * E * A2 * C / L ^ 2
            ESTIFF(2, 4) = -ESTIFF(1, 2)
            ESTIFF(2, 5) = -ESTIFF(2, 2)
            ESTIFF(2, 6) = K3 * E * A2 * C / L ^ 2
            ESTIFF(3, 3) = K4 * E * A2 / L
            ESTIFF(3, 4) = -K5 * E * A2 * S / L ^ 2
            ESTIFF(3, 5) = K5 * E * A2 * C / L ^ 2
            ESTIFF(3, 6) = K6 * E * A2 / L
            ESTIFF(4, 4) = ESTIFF(1, 1)
            ESTIFF(4, 5) = ESTIFF(1, 2)
            ESTIFF(4, 6) = -K7 * E * A2 * S / L ^ 2
            ESTIFF(5, 5) = ESTIFF(2, 2)
            ESTIFF(5, 6) = K7 * E * A2 * C / L ^ 2
            ESTIFF(6, 6) = K8 * E * A2 / L

            'Definizione del vettore locale di libertà locale 
            'e l'accumulo dello stesso per elementi non vincolati

            EFREE(1) = FREE(3 * INN - 2)
            EFREE(2) = FREE(3 * INN - 1)
            EFREE(3) = FREE(3 * INN)
            EFREE(4) = FREE(3 * JNN - 2)
            EFREE(5) = FREE(3 * JNN - 1)
            EFREE(6) = FREE(3 * JNN)

            For NKE = 1 To 6
                ' Suppressed DOFs (EFREE = 0) are skipped, so their stiffness never enters FSTIFF.
                If EFREE(NKE) = 0 Then GoTo 303
                For MKE = NKE To 6
                    If EFREE(MKE) = 0 Then GoTo 304
                    ' Banded storage: global entry (row, col) is kept at FSTIFF(row, col - row +
                    ' 1), so column 1 is the diagonal. For example, equations 4 and 7 go to
                    ' FSTIFF(4, 4). The matrix is symmetric, so when Nodo_j has the lower
                    ' equations the entry goes to its mirror above the diagonal. BAND ends as the
                    ' largest such column index, which is the half bandwidth including the diagonal.
                    L = Math.Min(EFREE(NKE), EFREE(MKE))
                    M = Math.Abs(EFREE(MKE) - EFREE(NKE)) + 1
                    If M > BAND Then
                        BAND = M
                    End If
                    FSTIFF(L, M) = FSTIFF(L, M) + ESTIFF(NKE, MKE)
304:            Next MKE
303:        Next NKE
        Next k

        'Calcolo della rigidezza dei vincoli
        ' Each node's springs go once onto the diagonal of its own free DOFs.
        For Each Nodo As Nodo In LISTA_NODI
            INN = Nodo.j
            YY(1) = Nodo.Kx
            YY(2) = Nodo.Ky
            YY(3) = Nodo.Kr

            EFREE(1) = FREE(3 * INN - 2)
            EFREE(2) = FREE(3 * INN - 1)
            EFREE(3) = FREE(3 * INN)

            For NKE = 1 To 3
                If EFREE(NKE) = 0 Then GoTo 103
                For MKE = NKE To 3
                    If EFREE(MKE) = 0 Then GoTo 104
                    L = EFREE(NKE)
                    M = EFREE(MKE) - L + 1
                    If M > BAND Then
                        BAND = M
                    End If
                    FSTIFF(L, M) = FSTIFF(L, M) + YY(MKE)
                    GoTo 103
104:            Next MKE
103:        Next NKE
        Next
    End Sub

    'Coefficienti rigidezza legati al vincolo asta-nodi
    Private Sub Fattori_di_rigidezza(indice As Integer)
        ' The code must be 1 to 4. There is no other case, so any other value keeps K1 to K8 from
        ' the previous member. Case 1 gives the fixed-fixed factors 12, 6, 4, 2, and a 0 factor
        ' drops the term of a released end moment.
        Select Case MEMB(indice, 5)
            Case 1 'Estremi incastrati
                K1 = 12
                K2 = 6
                K3 = 6
                K4 = 4
                K5 = -6
                K6 = 2
                K7 = -6
                K8 = 4
            Case 2 'Primo estremo incastrato, secondo estremo appoggiato
                K1 = 3
                K2 = 3
                K3 = 0
                K4 = 3
                K5 = -3
                K6 = 0
                K7 = 0
                K8 = 0
            Case 3 'Primo estremo appoggiato, secondo estremo incastrato
                K1 = 3
                K2 = 0
                K3 = 3
                K4 = 0
                K5 = 0
                K6 = 0
                K7 = -3
                K8 = 3
            Case 4 'Estremi appoggiati
                K1 = 0
                K2 = 0
                K3 = 0
                K4 = 0
                K5 = 0
                K6 = 0
                K7 = 0
                K8 = 0
        End Select
    End Sub

    '***************************************************************************************************************************
    'SUBROUTINE DI STORAGE SUL VETTORE DEI CARICHI NODALI LOD(I) DI TUTTI I TERMINI CHE INTERESSANO LE INCOGNITE PRINCIPALI
    '(Per i ripartiti, CALCOLO PER RIDUZIONE DI CARICHI PERIFERICI A CARICHI NODALI EQUIVALENTI)
    '***************************************************************************************************************************
    Private Sub Vettore_carichi()
        Dim I, J, K As Integer

        Array.Clear(LOD, 0, LOD.Length)

        'Inserimento nel vettore LOD, dei carichi concentrati NLOD
        For I = 1 To NNLOD
            ' The DOF index is 3 * node - 3 + direction, with 1 = X, 2 = Z, 3 = rotation.
            J = 3 * NLOD(I, 1) - 3 + NLOD(I, 2)
            J = FREE(J)
            LOD(J) = LOD(J) + NLOD(I, 3)
        Next I

        'Storage sul vettore LOD dei contributi di tutti i carichi PERIFERICI MLOD(i,j) che interessano le incognite principali
        For I = 1 To NMLOD
            INN = MLOD(I, 1)
            JNN = MLOD(I, 2)
            ' The loaded member is found by its node pair, and J keeps the last match.
            For K = 1 To NMEMB
                If MEMB(K, 1) <> INN Then GoTo 203
                If MEMB(K, 2) = JNN Then J = K
203:        Next K
            'CALCOLO LOD VALORE
            W = MLOD(I, 4)    'carico all'estremo Nodo_i
            WW = MLOD(I, 10)  'carico all'estremo Nodo_j
            L = MEMB(J, 7)    'lunghezza asta o sottopiastra
            X = MLOD(I, 5)
            Y = L - X
            C = MEMB(J, 8)
            S = MEMB(J, 9)
            Select Case MLOD(I, 3)
                Case 1 'carico vert. uniformemente distribuito può essere definito da effetto trapezoidale
                    ' These are the fixed-end forces of a linearly varying load. With W = WW = 1
                    ' and L = 600, both tangents are -300 and the moments are -30000 and 30000,
                    ' that is wL/2 and wL^2/12.
                    MLOD(I, 6) = -L / 20 * (7 * W + 3 * WW)  'tangente
                    MLOD(I, 7) = -L ^ 2 / 60 * (3 * W + 2 * WW) 'momento
                    MLOD(I, 8) = -L / 20 * (3 * W + 7 * WW)  'tangente
                    MLOD(I, 9) = L ^ 2 / 60 * (2 * W + 3 * WW) 'momento
                Case 2 'carico vert. concentrato a distanza X dal Nodo_i
                    MLOD(I, 6) = -W * (Y / L) ^ 2 * (1 + 2 * X / L) 'tangente
                    MLOD(I, 7) = -W * X * (Y ^ 2) / L ^ 2 'momento
                    MLOD(I, 8) = -W * (X / L) ^ 2 * (1 + 2 * Y / L) 'tangente
                    MLOD(I, 9) = W * (X ^ 2) * Y / L ^ 2 'momento
            End Select

            'ELEMENTI VINCOLATI
            Select Case MEMB(J, 5)
                Case 1
                Case 3, 4
                    ' Releasing the Nodo_i moment carries half of it to Nodo_j and shifts 1.5 M /
                    ' L between the two tangents. Continuing the example, the Nodo_j moment
                    ' becomes 45000 (wL^2/8) and the tangents become -225 and -375.
                    MLOD(I, 6) = MLOD(I, 6) - 1.5 * MLOD(I, 7) / L
                    MLOD(I, 8) = MLOD(I, 8) + 1.5 * MLOD(I, 7) / L
                    MLOD(I, 9) = MLOD(I, 9) - MLOD(I, 7) / 2
                    MLOD(I, 7) = 0
                    'caso (4) biappoggio applico lo schema statico
                    If MEMB(J, 5) <> 3 Then GoTo 207

                Case 2
                    MLOD(I, 6) = MLOD(I, 6) - 1.5 * MLOD(I, 9) / L
                    MLOD(I, 7) = MLOD(I, 7) - MLOD(I, 9) / 2
                    MLOD(I, 8) = MLOD(I, 8) + 1.5 * MLOD(I, 9) / L
                    MLOD(I, 9) = 0

                ' Code 4 reaches this branch through the GoTo after the Nodo_i release, so the
                ' Nodo_j moment is removed as well. In the example the tangents return to -300
                ' each and both moments become 0.
                Case Else
207:                MLOD(I, 6) = MLOD(I, 6) - MLOD(I, 9) / L
                    MLOD(I, 8) = MLOD(I, 8) + MLOD(I, 9) / L
                    MLOD(I, 9) = 0
            End Select

            ''''''''''''''''''''''''''''''''''
            J = FREE(3 * INN - 2)
            ' Each fixed-end component is rotated to global axes with C and S and added only where
            ' the DOF is free. The transverse force goes in with S on X and -C on Z.
            If J = 0 Then GoTo 200
            LOD(J) = LOD(J) + MLOD(I, 6) * S
200:        J = FREE(3 * INN - 1)
            If J = 0 Then GoTo 201
            LOD(J) = LOD(J) - MLOD(I, 6) * C
201:        J = FREE(3 * INN)
            If J = 0 Then GoTo 202
            LOD(J) = LOD(J) - MLOD(I, 7)
202:        J = FREE(3 * JNN - 2)
            If J = 0 Then GoTo 204
            LOD(J) = LOD(J) + MLOD(I, 8) * S
204:        J = FREE(3 * JNN - 1)
            If J = 0 Then GoTo 205
            LOD(J) = LOD(J) - MLOD(I, 8) * C
205:        J = FREE(3 * JNN)
            If J = 0 Then GoTo 206
            LOD(J) = LOD(J) - MLOD(I, 9)
206:    Next I
    End Sub
    'NNLOD = numero di carichi nodali
    'NMLOD = numero di carichi di trave

    'NLOD(i,1) = Nodo del carico nodale
    'NLOD(i,2) = Parametro di verifica della direzione del carico nodale
    'NLOD(i,3) = valore del carico nodale

    'MLOD(I,1) = Nodo_i dell'asta caricata
    'MLOD(I,2) = Nodo_j dell'asta caricata
    'MLOD(I,3) = tipo di carico (1 = trapezoidale, 2 = concentrato)
    'MLOD(I,4) = valore del carico all'estremo Nodo_i
    'MLOD(I,5) = distanza del carico dal Nodo_i
    'MLOD(I,6) = tangente all'estremo NODO_i asta
    'MLOD(I,7) = momento ripartito 
    'MLOD(I,8) = tangente all'estremo NODO_j asta
    'MLOD(I,9) = momento ripartito
    'MLOD(I,10) = valore del carico all'estremo Nodo_j
    'X = distanza del carico dal Nodo_i
    'Y = distanza del carico dal Nodo_j

    '**********************************************************************************************
    'SUBROUTINE PER IL CALCOLO DEGLI SPOSTAMENTI NODALI
    '**********************************************************************************************
    Private Sub Risolvi_sistema()  'Eliminazione di GAUSS-CROUT
        'Dimensionamento delle strutture
        Dim I, NDIAG As Integer

        ' Gauss elimination runs on the banded upper triangle without pivoting. Each row is
        ' divided by its pivot, so the diagonal becomes 1 and the back substitution needs no
        ' division. MULT multiplies by PIVOT again to recover the unscaled coupling term. A zero
        ' pivot gives Infinity or NaN in Single arithmetic, and this Try does not catch it.
        Try
4920:       BB = BAND
4940:       For I = 1 To NDOF 'ciclo per le principali incognite
4990:           If I <= NDOF - BAND + 1 Then GoTo 5000
                ' Near the last rows the band is cut at the edge of the matrix. For example, with
                ' NDOF = 10 and BAND = 4, row I = 9 gets BB = 2.
                BB = NDOF - I + 1
5000:           PIVOT = FSTIFF(I, 1)
5040:           For J = 1 To BB
5050:               FSTIFF(I, J) = FSTIFF(I, J) / PIVOT
5060:           Next J
5070:           LOD(I) = LOD(I) / PIVOT
5110:           If BB = 1 Then GoTo 5300
5150:           For J = 2 To BB
5190:               L = I + J - 1
5200:               MULT = FSTIFF(I, J) * PIVOT
5240:               For K = J To BB
5250:                   M = K - J + 1
5260:                   FSTIFF(L, M) = FSTIFF(L, M) - MULT * FSTIFF(I, K)
5270:               Next K
5280:               LOD(L) = LOD(L) - MULT * LOD(I)
5290:           Next J
5300:       Next I
5350:       For NDIAG = 1 To NDOF - 1 'ciclo SOSTITUZIONE ALL'INDIETRO
5360:           BB = NDIAG
5370:           If NDIAG <= BAND - 1 Then GoTo 5380
                BB = BAND - 1
5380:           For J = 1 To BB
5390:               LOD(NDOF - NDIAG) = LOD(NDOF - NDIAG) - FSTIFF(NDOF - NDIAG, J + 1) * LOD(NDOF - NDIAG + J)
5400:           Next J
5410:       Next NDIAG
            ' From here LOD holds the displacements in equation order, not loads; Forze_e_reazioni
            ' reads them from LOD too. Suppressed DOFs stay 0 in SPOST after the ReDim.
            ReDim SPOST(NNODE, 3) 'Dimensionamento della matrice degli spostamenti
            For K = 1 To NNODE
                For J = 1 To 3
                    I = FREE(3 * K + J - 3)
                    If I <> 0 Then SPOST(K, J) = LOD(I)
                Next J
            Next K
        Catch ex As Exception
            MessageBox.Show("Controllare il modello.", "Errore nella soluzione!")
        End Try
    End Sub

    '********************************************************************************************
    'SUBROUTINE PER IL CALCOLO DELLE FORZE RISULTANTI
    '********************************************************************************************
    Private Sub Forze_e_reazioni()
        Dim I, K, QQII, II, JJ, N, NAPP, KK As Integer
        ' The Nodo_j moment follows from member equilibrium as -M_i + L * V_i. Reactions in
        ' REST(,3..5) sum the end forces at each restrained node rotated to global axes, then
        ' subtract the nodal loads applied there; direction 1 to 3 maps to columns 3 to 5.
        Try
            ' Columns 1 to 3 receive normal force, shear and moment at Nodo_i, and columns 4 to 6
            ' the same at Nodo_j. In the loop below, JJ switches to 3 * Nodo_j - 6 after KK = 3,
            ' so JJ + KK for KK = 4 to 6 gives the Nodo_j DOFs.
            ReDim CARATTERISTICHE(NMEMB, 6) 'Dimensionamento della matrice delle caratteristiche della sollecitazione

            'TEMP(1|2|3) spostamenti e rotazione nodo i_esimo; TEMP(4|5|6) spostamenti e rotazione nodo j_esimo
            'TEMP(7|8|9) sforzo normale|taglio|momento all'estremo Nodo_i; TEMP(10|11|12) all'estremo Nodo_j

            'azzeramento delle reazioni vincolari
5780:       For I = 1 To NREST
5790:           REST(I, 3) = 0
5800:           REST(I, 4) = 0
5810:           REST(I, 5) = 0
5820:       Next I

            'riscrittura delle Caratteristiche Della Sollecitazione
5830:       For K = 1 To NMEMB 'ciclo per le aste
5840:           A = MEMB(K, 3)
5850:           A2 = MEMB(K, 4)
5860:           E = MEMB(K, 6)
5870:           L = MEMB(K, 7)
5880:           C = MEMB(K, 8)
5890:           S = MEMB(K, 9)

                'lettura degli spostamenti nodali dal vettore LOD
5900:           JJ = 3 * MEMB(K, 1) - 3
5940:           For KK = 1 To 6
5950:               II = FREE(JJ + KK)
5960:               If II = 0 Then TEMP(KK) = 0 Else TEMP(KK) = LOD(II)
5970:               If KK = 3 Then JJ = 3 * MEMB(K, 2) - 6
5980:           Next KK

6020:           Call Fattori_di_rigidezza(K)

                'determinazione delle Caratteristiche Della Sollecitazione FORZE interne
6030:           TEMP(7) = A * E * ((TEMP(1) - TEMP(4)) * C + (TEMP(2) - TEMP(5)) * S) / L
6040:           TEMP(8) = K1 * E * A2 * ((TEMP(4) - TEMP(1)) * S + (TEMP(2) - TEMP(5)) * C) / L ^ 3
6050:           TEMP(8) = TEMP(8) + E * A2 * (K2 * TEMP(3) + K3 * TEMP(6)) / L ^ 2
6060:           TEMP(9) = (-K2 * TEMP(1) - K5 * TEMP(4)) * S + (K2 * TEMP(2) + K5 * TEMP(5)) * C
6070:           TEMP(9) = E * A2 * (TEMP(9) / L ^ 2 + (K4 * TEMP(3) + K6 * TEMP(6)) / L)
6080:           TEMP(10) = -TEMP(7)
6090:           TEMP(11) = -TEMP(8)
6100:           TEMP(12) = -TEMP(9) + L * TEMP(8)

                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'calcolo delle Caratteristiche Della Sollecitazione da carichi trapezoidali
6140:           If NMLOD = 0 Then GoTo 6230
6150:           For N = 1 To NMLOD
6160:               If MEMB(K, 1) <> MLOD(N, 1) Then GoTo 6220
6170:               If MEMB(K, 2) <> MLOD(N, 2) Then GoTo 6220
6180:               TEMP(8) = TEMP(8) + MLOD(N, 6)
6190:               TEMP(9) = TEMP(9) + MLOD(N, 7)
6200:               TEMP(11) = TEMP(11) + MLOD(N, 8)
6210:               TEMP(12) = TEMP(12) + MLOD(N, 9)
6220:           Next N
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                'Caratteristiche Della Sollecitazione
6230:           For N = 1 To 6
                    ' These end forces already include the fixed-end forces of every MLOD row with
                    ' the same node pair as this member.
                    CARATTERISTICHE(K, N) = TEMP(6 + N) 'sollecitazione
                Next N

                'Esecuzione vincoli
6390:           For I = 1 To NREST
6400:               NAPP = 7
6410:               If MEMB(K, 1) = REST(I, 1) Then GoTo 6440
6420:               NAPP = 10
6430:               If MEMB(K, 2) <> REST(I, 1) Then GoTo 6470
6440:               REST(I, 3) = REST(I, 3) + C * TEMP(NAPP) - S * TEMP(NAPP + 1)
6450:               REST(I, 4) = REST(I, 4) + S * TEMP(NAPP) + C * TEMP(NAPP + 1)
6460:               REST(I, 5) = REST(I, 5) + TEMP(NAPP + 2)
6470:           Next I
6480:       Next K

            'definizione delle reazioni vincolari Componenti Rigidezza
6520:       For I = 1 To NREST
6530:           For N = 1 To NNLOD
6540:               If REST(I, 1) <> NLOD(N, 1) Then GoTo 6570
6550:               QQII = NLOD(N, 2)
6560:               REST(I, 2 + QQII) -= NLOD(N, 3)
6570:           Next N
6580:       Next I
        Catch ex As Exception
            MessageBox.Show("Controllare il modello.", "Errore sollecitazioni!")
        End Try
    End Sub

    '**********************************************************************************************************
    'SUBROUTINE PER IL CALCOLO DEI VALORI MASSIMI E MINIMI DELLE CARATTERISTICHE DELLA SOLLECITAZIONE
    '**********************************************************************************************************
    Public Function CalcolaMassimo(valore() As Double) As Double
        ' An empty array throws at valore(0); otherwise the first element seeds the scan.
        Dim max As Double = valore(0)
        Dim v As Double

        For Each v In valore
            If v > max Then max = v
        Next
        Return max
    End Function

    Public Function CalcolaMinimo(valore() As Double) As Double
        ' An empty array throws at valore(0); otherwise the first element seeds the scan.
        Dim min As Double = valore(0)
        Dim v As Double

        For Each v In valore
            If v < min Then min = v
        Next
        Return min
    End Function

    '**********************************************************************************************************
    'SUBROUTINE PER IL CALCOLO DELLE MATRICI
    '**********************************************************************************************************
    Public Sub M_inv3(ByRef A__(,) As Double, ByRef Ris_(,) As Double)  'Inversa di una matrice 3x3
        Dim detA As Double
        ' The determinant is expanded along row 1, and indices run 1 to 3, so both arrays need
        ' bounds of at least 3. A singular matrix (detA = 0) gives Infinity or NaN rather than an
        ' exception.
        detA = A__(1, 1) * (A__(2, 2) * A__(3, 3) - A__(2, 3) * A__(3, 2))
        detA = detA + A__(1, 2) * (A__(2, 3) * A__(3, 1) - A__(2, 1) * A__(3, 3))
        detA = detA + A__(1, 3) * (A__(2, 1) * A__(3, 2) - A__(2, 2) * A__(3, 1))

        ' Each entry is the matching cofactor of the transpose divided by detA.
        Ris_(1, 1) = (A__(2, 2) * A__(3, 3) - A__(2, 3) * A__(3, 2)) / detA
        Ris_(1, 2) = (A__(1, 3) * A__(3, 2) - A__(1, 2) * A__(3, 3)) / detA
        Ris_(1, 3) = (A__(1, 2) * A__(2, 3) - A__(1, 3) * A__(2, 2)) / detA

        Ris_(2, 1) = (A__(2, 3) * A__(3, 1) - A__(2, 1) * A__(3, 3)) / detA
        Ris_(2, 2) = (A__(1, 1) * A__(3, 3) - A__(1, 3) * A__(3, 1)) / detA
        Ris_(2, 3) = (A__(1, 3) * A__(2, 1) - A__(1, 1) * A__(2, 3)) / detA

        Ris_(3, 1) = (A__(2, 1) * A__(3, 2) - A__(2, 2) * A__(3, 1)) / detA
        Ris_(3, 2) = (A__(1, 2) * A__(3, 1) - A__(1, 1) * A__(3, 2)) / detA
        Ris_(3, 3) = (A__(1, 1) * A__(2, 2) - A__(1, 2) * A__(2, 1)) / detA
    End Sub

    Public Sub M_V_Prod(ByRef A__(,) As Double, ByRef V__() As Double, ByRef Ris__() As Double, l1_ As Double, m1_ As Double)  'Prodotto righe per creazione di un array monodimensionale
        Dim riga As Double
        Dim colonna As Double
        ' Rows and columns are 1-based. Entries 1 to l1_ of Ris__ are overwritten, not accumulated
        ' onto.
        For riga = 1 To l1_
            Ris__(riga) = 0
            For colonna = 1 To m1_
                Ris__(riga) += A__(riga, colonna) * V__(colonna)
            Next
        Next
    End Sub

    '**********************************************************************************************************
    ' AZZERAMENTO RISULTATI GRAFICI
    '**********************************************************************************************************
    Public Sub AZZERAMENTO_RISULTATI()
        Form3D.btnSNormale.Checked = False
        Form3D.btnMomento.Checked = False
        Form3D.btnTaglio.Checked = False
        Form3D.btnDeformata.Checked = False
        RisultatiAste.Clear()
        RisultatiNodi.Clear()
    End Sub

End Module
