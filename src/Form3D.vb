''' <summary>
''' 3D view of the structure: NODI and ASTE, with the loads CONCENTRATI and RIPARTITI scaled by
''' scalaFORZE and the node numbers sized by testoNodi, drawn into CtlGL1 as display lists. The
''' model lies in the X-Z plane of the view (model Y is drawn upwards), centred on the origin.
''' </summary>
Public Class Form3D

    ' Numeri delle liste di visualizzazione
    Private Const LISTA_ASTE As Integer = 1
    Private Const LISTA_NODI As Integer = 2
    Private Const LISTA_CONCENTRATI As Integer = 3
    Private Const LISTA_RIPARTITI As Integer = 4

    ''' <summary>
    ''' The result of CtlGL1.Initialize: until it is True there is no GL context, and Disegna
    ''' compiles nothing.
    ''' </summary>
    Private GL_pronto As Boolean

    Private Sub Form3D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GL_pronto = CtlGL1.Initialize(10, 32, 24, True)
        CtlGL1.Set_Angle(0, 0)
        Disegna()
    End Sub

    Private Sub CtlGL1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles CtlGL1.Paint
        CtlGL1.Display(True)
    End Sub

    Private Sub Form3D_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        CtlGL1.chiudi_GL()
        GL_pronto = False
    End Sub

    Private Sub comboCOMBINAZIONE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboCOMBINAZIONE.SelectedIndexChanged
        ' The combo lists "i - name" for i = 1..NumCOMB, so row k is combination k+1.
        COMB_cor = comboCOMBINAZIONE.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Compiles the model into the display lists and shows them. Coordinates are in metres, the
    ''' loads in kN and kN/m: a load F is drawn F * scalaFORZE metres long.
    ''' </summary>
    Public Sub Disegna()
        If Not GL_pronto Then Exit Sub
        CtlGL1.wglMakeCurrent()

        ' Centro e semi-estensione del modello: ±m_Scala riempie la finestra
        Dim Xmin, Xmax, Ymin, Ymax As Single
        If NODI.Count > 0 Then
            Xmin = NODI(0).X : Xmax = Xmin : Ymin = NODI(0).Y : Ymax = Ymin
        End If
        For Each Nodo As Nodo In NODI
            Xmin = Math.Min(Xmin, Nodo.X) : Xmax = Math.Max(Xmax, Nodo.X)
            Ymin = Math.Min(Ymin, Nodo.Y) : Ymax = Math.Max(Ymax, Nodo.Y)
        Next
        Dim Xc As Single = (Xmin + Xmax) / 2
        Dim Yc As Single = (Ymin + Ymax) / 2
        CtlGL1.m_Scala = Math.Max(Math.Max(Xmax - Xmin, Ymax - Ymin) * 0.7, 1)

        'ASTE
        CtlGL1.NewList(LISTA_ASTE)
        CtlGL1.GLLineWidth(3)
        CtlGL1.Set_Color(Color.Blue)
        CtlGL1.GBegin(GLPrimitive.Lines)
        For Each Asta As Asta In ASTE
            Dim Ni As Nodo = NODI.Find(Function(n) n.j = Asta.Nodo_i)
            Dim Nj As Nodo = NODI.Find(Function(n) n.j = Asta.Nodo_j)
            If Ni IsNot Nothing And Nj IsNot Nothing Then
                CtlGL1.Vertex3d(Ni.X - Xc, 0, Ni.Y - Yc)
                CtlGL1.Vertex3d(Nj.X - Xc, 0, Nj.Y - Yc)
            End If
        Next
        CtlGL1.GEnd()
        CtlGL1.EndList(LISTA_ASTE)

        'NODI: punto e numero; i nodi vincolati (Codice <> 0) in rosso
        CtlGL1.NewList(LISTA_NODI)
        For Each Nodo As Nodo In NODI
            CtlGL1.Set_Color(If(Nodo.Codice <> 0, Color.Red, Color.Black))
            Disegna_punto(Nodo.X - Xc, Nodo.Y - Yc)
            CtlGL1.Draw2DText(CStr(Nodo.j), Nodo.X - Xc + CtlGL1.m_Scala / 40, 0, Nodo.Y - Yc + CtlGL1.m_Scala / 40, testoNodi)
        Next
        CtlGL1.EndList(LISTA_NODI)

        'CONCENTRATI: freccia che termina sul nodo, lunga F * scalaFORZE
        CtlGL1.NewList(LISTA_CONCENTRATI)
        CtlGL1.GLLineWidth(2)
        CtlGL1.Set_Color(Color.Green)
        For Each Carico As NLOAD In CONCENTRATI
            Dim Nodo As Nodo = NODI.Find(Function(n) n.j = Carico.Nodo)
            If Nodo IsNot Nothing Then
                Freccia(Nodo.X - Xc - Carico.Fx * scalaFORZE, Nodo.Y - Yc - Carico.Fz * scalaFORZE, Nodo.X - Xc, Nodo.Y - Yc)
            End If
        Next
        CtlGL1.EndList(LISTA_CONCENTRATI)

        'RIPARTITI: trapezio q1-q2 dalla parte opposta al verso del carico, normale all'asta
        CtlGL1.NewList(LISTA_RIPARTITI)
        CtlGL1.GLLineWidth(1)
        CtlGL1.Set_Color(Color.DarkOrange)
        For Each Carico As MLOAD In RIPARTITI
            Dim Asta As Asta = ASTE.Find(Function(a) a.i = Carico.MLOADAsta)
            If Asta Is Nothing Then Continue For
            Dim Ni As Nodo = NODI.Find(Function(n) n.j = Asta.Nodo_i)
            Dim Nj As Nodo = NODI.Find(Function(n) n.j = Asta.Nodo_j)
            If Ni Is Nothing Or Nj Is Nothing Then Continue For
            Dim L As Single = Math.Sqrt((Nj.X - Ni.X) ^ 2 + (Nj.Y - Ni.Y) ^ 2)
            If L = 0 Then Continue For
            ' Normale all'asta (-S, C): un carico negativo si disegna sul lato positivo
            Dim nx As Single = -(Nj.Y - Ni.Y) / L
            Dim ny As Single = (Nj.X - Ni.X) / L
            Dim d1 As Single = -Carico.MLOADq1 * scalaFORZE
            Dim d2 As Single = -Carico.MLOADq2 * scalaFORZE
            CtlGL1.GBegin(GLPrimitive.LineStrip)
            CtlGL1.Vertex3d(Ni.X - Xc, 0, Ni.Y - Yc)
            CtlGL1.Vertex3d(Ni.X - Xc + nx * d1, 0, Ni.Y - Yc + ny * d1)
            CtlGL1.Vertex3d(Nj.X - Xc + nx * d2, 0, Nj.Y - Yc + ny * d2)
            CtlGL1.Vertex3d(Nj.X - Xc, 0, Nj.Y - Yc)
            CtlGL1.GEnd()
        Next
        CtlGL1.EndList(LISTA_RIPARTITI)

        CtlGL1.Display(True)
    End Sub

    ''' <summary>
    ''' A small cross at a model point, of a fiftieth of the view.
    ''' </summary>
    Private Sub Disegna_punto(ByVal X As Single, ByVal Y As Single)
        Dim d As Single = CtlGL1.m_Scala / 50
        CtlGL1.GBegin(GLPrimitive.Lines)
        CtlGL1.Vertex3d(X - d, 0, Y) : CtlGL1.Vertex3d(X + d, 0, Y)
        CtlGL1.Vertex3d(X, 0, Y - d) : CtlGL1.Vertex3d(X, 0, Y + d)
        CtlGL1.GEnd()
    End Sub

    ''' <summary>
    ''' A line from (X1, Y1) to (X2, Y2) with a head at (X2, Y2) a quarter of its length.
    ''' </summary>
    Private Sub Freccia(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single)
        Dim dx As Single = (X2 - X1) / 4
        Dim dy As Single = (Y2 - Y1) / 4
        CtlGL1.GBegin(GLPrimitive.Lines)
        CtlGL1.Vertex3d(X1, 0, Y1) : CtlGL1.Vertex3d(X2, 0, Y2)
        CtlGL1.Vertex3d(X2, 0, Y2) : CtlGL1.Vertex3d(X2 - dx - dy / 2, 0, Y2 - dy + dx / 2)
        CtlGL1.Vertex3d(X2, 0, Y2) : CtlGL1.Vertex3d(X2 - dx + dy / 2, 0, Y2 - dy - dx / 2)
        CtlGL1.GEnd()
    End Sub

    ''' <summary>
    ''' Rebinds the model and result sources to the global lists, which raise no change events.
    ''' </summary>
    Public Sub Aggiorna_griglie()
        NodiBindingSource.DataSource = NODI
        AsteBindingSource.DataSource = ASTE
        CondizioniBindingSource.DataSource = CONDIZIONI
        NLOADBindingSource.DataSource = CONCENTRATI
        MLOADBindingSource.DataSource = RIPARTITI
        SPOSTAMENTIBindingSource.DataSource = RisultatiNodi
        SOLLECITAZIONIBindingSource.DataSource = RisultatiAste
        For Each Sorgente As BindingSource In New BindingSource() {NodiBindingSource, AsteBindingSource, CondizioniBindingSource, _
                NLOADBindingSource, MLOADBindingSource, SPOSTAMENTIBindingSource, SOLLECITAZIONIBindingSource}
            Sorgente.ResetBindings(False)
        Next
    End Sub

End Class
