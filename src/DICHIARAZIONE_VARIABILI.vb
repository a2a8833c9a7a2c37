''' <summary>
''' Holds the program's shared mutable state as Public module fields, so geometry, materials, loads,
''' safety coefficients, drawing scales and results are read and written anywhere without being
''' passed around. Fields with initializers or New are ready as soon as the module is first used.
''' Most scalars stay zero or Nothing until Inizializzazione_dati assigns their defaults. Arrays
''' declared with empty bounds stay Nothing until they are ReDim'd, and the lists and binding
''' sources start empty.
''' </summary>
Module DICHIARAZIONE_VARIABILI
	Public Spessore_linea As Single
	Public Cursore_quadrato As String
	Public Cursore_penna As String

	Public apertura As Size
	''' <summary>
	''' A single As Integer covers every name in the list, so all five are Integer; the other
	''' multi-name declarations below follow the same rule.
	''' </summary>
	Public COND_cor, COMB_cor, NumCOMB, NUMERO_SEZIONI, SEZ_sel As Integer
	Public ModalitàMODIFICA As Boolean
	Public Sezione_selezionata As Integer
	Public Materiale_selezionato As Integer
	Public Asta_corrente As Integer
	Public Cartella_dati As String
	Public MaterialeMURO As Integer
	Public passo_griglia As Single
	Public passo_griglia2 As Single
	Public Sel_i, Sel_j, Sel_m As Boolean

	Public R_B, R_H As Single
	Public TT_B1, TT_B2, TT_B3, TT_B4, TT_H, TT_c1, TT_c2, TT_s1, TT_s2, TT_s3, TT_s4, TT_s5, TT_s6 As Single
	Public C1_B1, C1_B2, C1_B3, C1_B4, C1_H, C1_c1, C1_c2, C1_s1, C1_s2, C1_s3, C1_s4, C1_s5, C1_s6, C1_s7 As Single
	Public C2_B1, C2_B2, C2_B3, C2_B4, C2_H, C2_c1, C2_c2, C2_c3, C2_s1, C2_s2, C2_s3, C2_s4, C2_s5, C2_s6, _
		   C2_s7, C2_s8, C2_s9, C2_s10, C2_s11 As Single
	Public T1_B1, T1_B2, T1_B3, T1_H, T1_c1, T1_s1, T1_s2, T1_s3 As Single
	Public T2_B1, T2_B2, T2_B3, T2_H, T2_c1, T2_s1, T2_s2, T2_s3 As Single
	Public Gamma1, Gamma2, coes1, coes2, delta1, delta2 As Single
	Public fi1, fi2, adesione, muroH1, muroH2, muroH3, muroB1, _
		   muroB2, muroB3, muroB4, muroB5, muroQ, muroEps As Single
	Public Tipo_muro As Integer

	'   carichi dovuti ai controsoffitto
	Public Cont1G1, Cont1G2, Cont1Q1, Cont1Q2, Cont1Q3, Cont1Q4, Cont1L1, Cont1L2, Cont1L3, Cont1L4 As Single
	'   carichi dovuti alla tramezza
	Public TR1_P, TR1_L, TR1_H As Single
	'   carichi dovuti alla partizioni interne
	Public Iso1G1, Iso1G2, Iso1Q1k, Iso1L As Single
	'   carichi dovuti alla partizioni perimetrali
	Public Iper1G1, Iper1G2, Iper1Q1k, Iper1L, Iper1H As Single

	''' <summary>
	''' These two get their 50 at declaration rather than in Inizializzazione_dati.
	''' </summary>
	Public larghezza As Integer = 50
	Public Altezza As Integer = 50
	Public Punti As Integer

	'' grandezze per l'arcosteel 2.0
	Public ARMATURA_trave(,) As Single         ' [ In, dfil, fer, dotta, coprif, posi, precomp ]
	Public NNbarre, MaterialeARMATURA, MaterialeTRAVE, LegameCls, LegameSteel As Integer
	Public DDtrave, TTritiro, TTvisco, MMtrave, MMgetto, PPtrave, CLASSEtrave, RRcktrave, FFcktrave, _
		  FFcmtrave, FFcdtrave, FFctktrave, FFctdtrave, FFctmtrave, FFcfmtrave, EEctrave, GGctrave _
		 , PPoisontrave, AAlfatrave, FFbdtrave, SSftrave, SStrave, AAlfads1trave, FF2trave, _
			eepc2trave, eepcu2trave, FF3trave, eepc3trave, eepcu3trave, TTraztrave, AAlfads2trave As Double
	Public RRH, GGs, FFsyk, FFsyd, FFstk, FFstd, EEs, eesud, eesuk As Double

	''' <summary>
	''' VB upper bounds are inclusive, so this holds six entries, 0 to 5; Inizializzazione_dati
	''' names only 0 to 2 and the rest stay Nothing.
	''' </summary>
	Public TipoCARICO(5) As String

	''''' DEFINIZIONI  VERIFICHE STRUTTURALI ''''''
	Public G1_fav(6) As Single
	''' <summary>
	''' Like G1_fav above, each coefficient array has seven slots, 0 to 6; Inizializzazione_dati
	''' fills slots 1 to 6 and leaves slot 0 at zero, so sets are indexed from 1.
	''' </summary>
	Public G1_sfav(6) As Single
	Public G2_fav(6) As Single
	Public G2_sfav(6) As Single
	Public Q_fav(6) As Single
	Public Q_sfav(6) As Single

	Public scalaFORZE, ScalaM, ScalaU, scalaSIGMA, scalaPRESSIONI As Single
	Public testoNodi As Integer
	Public testo_griglia As Boolean
	Public dimFont_domini, dimFont_armature As Integer

	'''''' COPRIFERRO ARMATURE MD SEZIONI '''''''''''
	Public CopN As Single

	Public tes1, tes2 As Single  ' tessuto TT!! /C1 cordoli sup.
	Public ril1, ril2, ril3 As Single  'C2 cordoli lat. /E riempim .
	Public Sost As Double
	Public PassoScritte As Integer
	Public SEZIONE_CLS(11) As Double
	Public Mes1, Mes2, Fin1, Fin2, Ese1, Ese2, Ese3, Ese4 As Single

	Public reologia() As Double   ' [ RRH,GGs,FFsyk,FFsyd,FFstk,FFstd,EEs]
	Public Intersezioni(,,) As Double ' dichiarazione delle intersezioni
	Public STRISCE(,) As Double ' dichiarazione delle striscie
	Public DILATAZIONI() As Double
	Public Npunti As Integer
	Public DDy, Dbase, Daltezza As Double
	Public NNst, MAXSTRISCE, Maxpunti, MAXntersezioni As Integer

	''   VERIFICHE SLU  '''''

	Public bw, Yneutro As Double
	''' <summary>
	''' Each point gets three Double slots, indices 0 to 2.
	''' </summary>
	Public Punto_R1(2), Punto_R2(2), Punto_R(2) As Double
	Public nPUNTIcampo, K_int, FS_slu As Integer
	''' <summary>
	''' Retta and PUNTI_sez are two-dimensional Double arrays with no bounds yet, so they are
	''' Nothing until dimensioned; Nsd, Msd and Tsd are plain Doubles.
	''' </summary>
	Public Retta(,), PUNTI_sez(,), Nsd, Msd, Tsd As Double


	'VERIFICHE SLU E SLE E SLV E CONDIZIONI GEOMETRICHE
	Public Ag_u, FF0_u, TTc_su As Single
	Public Vita_N As Single
	Public CCS, CCTopo As String
	Public Classe_uso As String
	Public Psi2 As Single
	Public Sisma_v As String
	Public Libero As Boolean


	' VARIABILI PER DOMINI POLIGONALI 
	Public FinH1, FinB1, FinD1, PorH1, PorB1 As Single
	Public BorderColor As Drawing.Color = Drawing.Color.Black
	Public vedi_sommario As Boolean = True
	''' <summary>
	''' Created at declaration, so these lists start empty rather than Nothing and can take items at
	''' once.
	''' </summary>
	Public LAYERS As New List(Of Layer)
	Public POLIGONI As New List(Of DominioPoligonale)
	Public Trasparenza As Integer = 150
	Public LayerCorrente As Integer
	Public Puntotesto As Point
	''' <summary>
	''' A BindingList raises ListChanged on adds and removals, so controls bound to it refresh
	''' without extra calls.
	''' </summary>
	Public SezioneList As New System.ComponentModel.BindingList(Of Sezione)
	''' <summary>
	''' These references start as Nothing and stay so until code assigns them.
	''' </summary>
	Public _topPrimitive As Primitive
	Public _topDominio As DominioPoligonale
	Public _topVano As PoliVANO
	Public _topArredo As PoliARREDO
	Public _topInfisso As Infisso
	Public CARATTERISTICHE(,) As Single
	''' <summary>
	''' Both bounds are inclusive, giving a 51 by 51 grid of Single zeros; COMBOnome likewise has 51
	''' slots that start as Nothing.
	''' </summary>
	Public COMBINAZIONE(50, 50) As Single
	Public COMBOnome(50) As String

	Public SPOST(,) As Single
	Public REST(,) As Single
	Public NREST As Integer
	''' <summary>
	''' Each BindingSource is created here with no DataSource set.
	''' </summary>
	Public NodiBindingSource As New BindingSource
	Public AsteBindingSource As New BindingSource
	Public CondizioniBindingSource As New BindingSource
	Public NLOADBindingSource As New BindingSource
	Public MLOADBindingSource As New BindingSource
	Public SOLLECITAZIONIBindingSource As New BindingSource
	Public SPOSTAMENTIBindingSource As New BindingSource

	''' <summary>
	''' The structural model that the generators fill and SOLUTORE.RISOLVI takes ByRef, with its results.
	''' </summary>
	Public NODI As New List(Of Nodo)
	Public ASTE As New List(Of Asta)
	Public CONDIZIONI As New List(Of CONDIZIONE)
	Public CONCENTRATI As New List(Of NLOAD)
	Public RIPARTITI As New List(Of MLOAD)
	''' <summary>
	''' The result lists start empty alongside the model lists above.
	''' </summary>
	Public RisultatiAste As New List(Of Risultato_asta)
	Public RisultatiNodi As New List(Of Risultato_nodo)
End Module
