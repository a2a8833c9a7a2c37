''' <summary>
''' Assigns the starting values of the shared state declared in DICHIARAZIONE_VARIABILI: grid and
''' cursor settings, default selections, sets of load coefficients, soil and wall parameters, site
''' data, default loads, drawing scales and polygonal-domain sizes. Its one routine must run before
''' other code reads those fields, which otherwise hold zero or Nothing. It also sets layout
''' properties on BARICENTRI.
''' </summary>
Module Inizializzazione

    Sub Inizializzazione_dati()
        passo_griglia = 10
        passo_griglia2 = 100
        apertura.Width = 10
        apertura.Height = 10

        '   Indico la cartella dove è allocato il file e mi preparo a ricercare i file sottostanti
        Cartella_dati = Environment.CurrentDirectory

        ' Cartella_dati is the process working directory at call time, which need not be the
        ' executable's folder; the cursor paths are only composed here, with no check that the
        ' files exist.
        Cursore_quadrato = Cartella_dati + "\quadrato1.cur"
        Cursore_penna = Cartella_dati + "\penna1.cur"

        '   Tipi di carichi del piano di carico
        TipoCARICO(0) = "G1" : TipoCARICO(1) = "G2" : TipoCARICO(2) = "Q"

        ' Only slots 0 to 2 of TipoCARICO receive names; slots 3 to 5 keep Nothing.
        TipoCARICO(0) = "G1" : TipoCARICO(1) = "G2" : TipoCARICO(2) = "Q"


        Sezione_selezionata = 5
        Spessore_linea = 3
        Materiale_selezionato = 1
        Asta_corrente = 1
        CopN = 3
        MaterialeARMATURA = 1
        MaterialeTRAVE = 2

        LegameSteel = 2
        LegameCls = 1

        testo_griglia = True
        MaterialeMURO = 1

        ' Sets 1 to 3 sit under the structural heading and sets 4 to 6 under the geotechnical one.
        ' G2 and Q get 0 as the favorable factor in every set. In set 1, for example, G1 is scaled
        ' by 0.9 when favorable and 1.1 when unfavorable. Sets 5 and 6 use 1 for every unfavorable
        ' factor.
        G1_fav(1) = 0.9 ' STRUTTURALI 
        G1_sfav(1) = 1.1

        G2_fav(1) = 0
        G2_sfav(1) = 1.5

        Q_fav(1) = 0
        Q_sfav(1) = 1.5

        G1_fav(2) = 1
        G1_sfav(2) = 1.3

        G2_fav(2) = 0
        G2_sfav(2) = 1.5

        Q_fav(2) = 0
        Q_sfav(2) = 1.5

        G1_fav(3) = 1
        G1_sfav(3) = 1

        G2_fav(3) = 0
        G2_sfav(3) = 1.3

        Q_fav(3) = 0
        Q_sfav(3) = 1.3

        G1_fav(4) = 1 ' GEOTECNICHE 
        G1_sfav(4) = 1.3

        G2_fav(4) = 0
        G2_sfav(4) = 1.5

        Q_fav(4) = 0
        Q_sfav(4) = 1.5

        G1_fav(5) = 1
        G1_sfav(5) = 1

        G2_fav(5) = 0
        G2_sfav(5) = 1

        Q_fav(5) = 0
        Q_sfav(5) = 1

        G1_fav(6) = 1
        G1_sfav(6) = 1

        G2_fav(6) = 0
        G2_sfav(6) = 1

        Q_fav(6) = 0
        Q_sfav(6) = 1


        Gamma1 = 16
        Gamma2 = 16
        coes1 = 0
        coes2 = 0
        adesione = 0
        fi1 = 35
        fi2 = 35
        delta1 = 0.6
        delta2 = 0


        muroH1 = 0.7
        muroH2 = 5.3
        muroH3 = 0
        muroB1 = 0.4
        muroB2 = 0.3
        muroB3 = 0.3
        muroB4 = 0
        muroB5 = 2
        muroQ = 20
        muroEps = 0
        Tipo_muro = 1

        'CONDIZIONI GEOMETRICHE SITO
        Ag_u = 0.306
        FF0_u = 2.447
        TTc_su = 0.38
        CCS = "A"
        CCTopo = "T1"
        Classe_uso = "II"
        Vita_N = 100
        Psi2 = 1
        Sisma_v = "alto"
        Libero = True

        '   carichi dovuti ai controsoffitto
        Cont1G1 = 4
        Cont1G2 = 2.5
        Cont1Q1 = 5 : Cont1Q2 = 2 : Cont1Q3 = 2 : Cont1Q4 = 5
        Cont1L1 = 1.5 : Cont1L2 = 4 : Cont1L3 = 4 : Cont1L4 = 1.5

        '   carichi dovuti alla partizioni interne
        Iso1G1 = 4
        Iso1G2 = 2.5
        Iso1Q1k = 2
        Iso1L = 5

        '   carichi dovuti alla partizioni perimetrali
        Iper1G1 = 4
        Iper1G2 = 2.5
        Iper1Q1k = 2
        Iper1L = 5
        Iper1H = 3

        '   carichi dovuti alla tramezza
        TR1_P = 10
        TR1_L = 12
        TR1_H = 3


        COMB_cor = 1

        ' Scale
        scalaFORZE = 0.1
        ScalaM = 0.1
        ScalaU = 50
        scalaSIGMA = 2.5
        scalaPRESSIONI = 0.5
        testoNodi = 7

        dimFont_domini = 2
        dimFont_armature = 10


        Punti = 100
        PassoScritte = 25

        DDy = 0.5

        K_int = 1
        FS_slu = 1
        ' Only Msd starts nonzero, at 160; Nsd and Tsd start at zero.
        Nsd = 0 : Msd = 160 : Tsd = 0

        ' Because this line touches BARICENTRI, that object must be reachable whenever the routine
        ' runs; its first panel starts collapsed and SplitContainer2 starts hidden.
        BARICENTRI.SplitContainer1.Panel1Collapsed = True
        BARICENTRI.SplitContainer2.Visible = False

        '   Inizializzazione DOMINI POLIGONALI
        FinH1 = 1.5
        FinB1 = 1.2
        FinD1 = 0.9

        PorH1 = 2.1
        PorB1 = 0.8

    End Sub


End Module
