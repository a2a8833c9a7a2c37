' Manages the archive of cross-sections held in SezioneList. GrigliaSezioni lists the sections
' through SezioniBindingSource, and GrigliaCoordinate shows the vertices of the current section
' through VerticiBindingSource1. When the current section or a vertex changes, Aggiorna_sezione
' runs calcola_proprietà, which settles the vertex order, fills the shared Proprietà array and
' lists it in TXTPAD, and then refits the view. Grafica_Paint draws the polygon, the principal
' axes and the inertia ellipse from that same array, through the _Tranform matrix it shares with
' ZoomActions. Archives are saved and read as XML DataSets with tables Tipologia and Vertici, and
' standard shapes are created or edited in Wizard through global variables.
Imports System.Math
Imports System.IO
Imports System.Data.OleDb
Imports Tao.OpenGl
Public Class Form_sezioni
    Dim brusch1 As New SolidBrush(Color.Blue)
    Dim brusch3 As New SolidBrush(Color.Red)
    ''' <summary>
    ''' Vertex extents set by Ingombro_vertici and turned into the zoom-all rectangle by
    ''' ToolStripButton4_Click; Y keeps the grid's sign here, not the negated sign used for drawing.
    ''' </summary>
    Dim MaxXs As Single
    Dim MinXs As Single
    Dim MaxYs As Single
    Dim MinYs As Single
    Const PI As Double = 3.14159
    Dim flag, col, r, h, hl, n, n1 As Short
    Dim x, y, z, cx, cy, cz, thx, thy, thz As Single
    Dim ed, od, eh As Short
    Dim point1, point2, point3, point4, point5 As PointF
    ''' <summary>
    ''' Section properties filled by Proprietà_singolo in calcola_proprietà and read by
    ''' Grafica_Paint: 1 is the area, 2-3 the static moments, 4-6 Ix, Iy, Ixy, 7-8 the centroid,
    ''' 9-11 the centroidal moments, 12-13 the principal moments and 14 the principal rotation in
    ''' degrees, as listed in TXTPAD; 0 and 15 are not read here.
    ''' </summary>
    Dim Proprietà(15) As Double
    ''' <summary>
    ''' Polygon of the current section in drawing coordinates, rebuilt from GrigliaCoordinate at
    ''' every paint.
    ''' </summary>
    Dim punti_sezione() As PointF
    Dim NUMERO_CASSERO(5) As Integer
    Dim Nomi_CASSERI(5) As String
    Dim spessore As Double

    ''' <summary>
    ''' Having a handler, even an empty one, stops the DataGridView from showing its default error
    ''' dialog when a cell value cannot be converted.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles GrigliaSezioni.DataError

    End Sub

    ''' <summary>
    ''' Draws in section units, because the transform taken from _Tranform maps them to pixels.
    ''' Every size is divided by fattore, the matrix's X scale, so text, line widths and dashes keep
    ''' the same pixel size at any zoom: at fattore 4 the font is 2 units, still 8 pixels.
    ''' </summary>
    Private Sub Grafica_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Box1.Paint
        Dim xG, zG, THrot, fattore As Single
        xG = Proprietà(7)
        zG = Proprietà(8)
        THrot = Proprietà(14)

        Try
            e.Graphics.Transform = _Tranform

            fattore = e.Graphics.Transform.Elements(0)
            Using font As New Font("arial", 8 / fattore, FontStyle.Regular)

                'disegno il punto della sezione nel nuovo sistema di riferimento
                ReDim punti_sezione(GrigliaCoordinate.RowCount - 1)
                Dim i As Integer
                For i = 0 To GrigliaCoordinate.RowCount - 1
                    punti_sezione(i).X = GrigliaCoordinate.Item(1, i).Value
                    ' Y is negated because screen Y grows downwards, so positive ordinates appear
                    ' above the X axis; the centroid translation below negates zG for the same
                    ' reason.
                    punti_sezione(i).Y = -GrigliaCoordinate.Item(2, i).Value
                Next

                e.Graphics.FillPolygon(Brushes.Gainsboro, punti_sezione)
                Using penBordo As New Pen(Color.Black, 3 / fattore)
                    e.Graphics.DrawPolygon(penBordo, punti_sezione)
                End Using
                ' Vertex labels are 1-based and drawn at each vertex, in the same order as the
                ' grid rows.
                If btnvertici.Checked = True Then
                    For k As Integer = 0 To GrigliaCoordinate.RowCount - 1 'disegno il numero dei punti poligonali
                        e.Graphics.DrawString(k + 1, font, Brushes.Black, punti_sezione(k).X, punti_sezione(k).Y)
                    Next
                End If
                Using pen1 As New Pen(Color.Black, 0.001)
                    Dim dash() As Single = {15 / fattore, 5 / fattore, 3 / fattore, 5 / fattore, 15 / fattore}
                    pen1.DashPattern = dash
                    Dim rxc As Single
                    Dim ryc As Single

                    ' Radii of gyration about the principal axes, sqrt(I/A). Example: A = 100 cm2,
                    ' Iξ = 400 cm4 and Iη = 900 cm4 give rxc = 2 cm and ryc = 3 cm.
                    ryc = Math.Sqrt(Proprietà(13) / Proprietà(1))
                    rxc = Math.Sqrt(Proprietà(12) / Proprietà(1))

                    ' A failure while drawing the axes and the ellipse is swallowed here, and the
                    ' polygon already drawn stays; the outer Catch does the same for the whole
                    ' paint.
                    Try


                        ' Moves the origin to the centroid, with Y negated as for the vertices,
                        ' and turns it by -θ, the sign flipped by the same Y reversal, so the
                        ' lines below lie along ξ and η.
                        e.Graphics.TranslateTransform(xG, -zG)

                        e.Graphics.RotateTransform(-THrot)

                        Dim rx As Single
                        Dim ry As Single
                        ' Each axis line is 10% longer than the ellipse semi-axis it runs along;
                        ' with the numbers above, the ξ line runs from -3.3 to 3.3 and the η line
                        ' from -2.2 to 2.2.
                        rx = ryc * 1.1
                        ry = rxc * 1.1

                        e.Graphics.DrawLine(pen1, -rx, 0, rx, 0)
                        e.Graphics.DrawLine(pen1, 0, -ry, 0, ry)


                        Using penEllisse As New Pen(Color.Red, 0.01)
                            ' Central ellipse of inertia: its semi-axis along ξ is the radius
                            ' about η (ryc), and along η it is the radius about ξ (rxc), so the
                            ' example gives an ellipse 6 cm wide and 4 cm tall.
                            e.Graphics.DrawEllipse(penEllisse, -ryc, -rxc, 2 * ryc, 2 * rxc)
                        End Using

                        ' Undoes the rotation and then the translation, the reverse of the order
                        ' they were applied, so the Graphics ends with the zoom transform alone.
                        e.Graphics.RotateTransform(THrot)
                        e.Graphics.TranslateTransform(-xG, zG)
                    Catch ex As Exception

                    End Try
                End Using
            End Using

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Scans the vertex rows of GrigliaCoordinate, not SezioneList, for the smallest and largest X
    ''' and Y.
    ''' </summary>
    Sub Ingombro_vertici()
        ' Extremes start from the row at index 1, and the loop then compares every row, row 0
        ' included. With a single-row grid that first access throws, and the Catch leaves the
        ' extremes of the previous section in place.
        Try
            ' calcolo valori estremi max e min
            ' inizializzo variabili
            MaxXs = GrigliaCoordinate.Item(1, 1).Value
            MaxYs = GrigliaCoordinate.Item(2, 1).Value
            MinXs = GrigliaCoordinate.Item(1, 1).Value
            MinYs = GrigliaCoordinate.Item(2, 1).Value
            For i = 0 To GrigliaCoordinate.RowCount - 1
                If GrigliaCoordinate.Item(1, i).Value > MaxXs Then MaxXs = GrigliaCoordinate.Item(1, i).Value

                If GrigliaCoordinate.Item(2, i).Value > MaxYs Then MaxYs = GrigliaCoordinate.Item(2, i).Value

                If GrigliaCoordinate.Item(1, i).Value < MinXs Then MinXs = GrigliaCoordinate.Item(1, i).Value

                If GrigliaCoordinate.Item(2, i).Value < MinYs Then MinYs = GrigliaCoordinate.Item(2, i).Value

                'si trova solo i valori max e min delle coordinate dei vertici

            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Settles the vertex direction of SezioneList(numero) before its properties are computed,
    ''' using a throw-away property array.
    ''' </summary>
    Private Sub Ordina_vertici(ByVal numero As Integer)
        Dim LISTI As New List(Of PointF)
        For i = 1 To GrigliaCoordinate.RowCount
            ' Reads only the first GrigliaCoordinate.RowCount vertices, so the grid must already
            ' be showing this section.
            LISTI.Add(New PointF(SezioneList(numero).Vertici(i - 1).X, SezioneList(numero).Vertici(i - 1).Y))
        Next

        Dim Pro() As Single
        ReDim Pro(15)

        Call CALNEVEX.Proprietà.Proprietà_singolo(LISTI.ToArray, Pro)

        ' Only the sign of the area Pro(1) is used. When it is negative, the vertices are written
        ' back in reverse order, reading from the LISTI copy so that no point is overwritten
        ' before it is read: A, B, C, D become D, C, B, A.
        If Pro(1) < 0 Then
            For j = 0 To LISTI.Count - 1
                SezioneList(numero).Vertici(j).X = LISTI(LISTI.Count - j - 1).X
                SezioneList(numero).Vertici(j).Y = LISTI(LISTI.Count - j - 1).Y
            Next
        End If

    End Sub
    ''' <summary>
    ''' numero is the SezioneList index, the same as the grid row. The list is rebuilt after
    ''' Ordina_vertici, so Proprietà is computed on the order that method left.
    ''' </summary>
    Public Sub calcola_proprietà(ByVal numero As Integer)


        Call Ordina_vertici(numero)

        Try
            Dim LISTI As New List(Of PointF)
            For i = 1 To GrigliaCoordinate.RowCount
                LISTI.Add(New PointF(SezioneList(numero).Vertici(i - 1).X, SezioneList(numero).Vertici(i - 1).Y))
            Next

            ' Fills the form-wide Proprietà that Grafica_Paint reads at the next paint.
            Call CALNEVEX.Proprietà.Proprietà_singolo(LISTI.ToArray, Proprietà)

            'visualizzo proprietà
            TXTPAD.Clear()
            ' Each assignment to SelectedText inserts at the caret, so the lines build up in
            ' order, and the bold blue style set first applies to all of them. An exception stops
            ' the listing where it was reached, with no message.
            With TXTPAD
                .SelectedText = vbLf
                .SelectionFont = New Font(.SelectionFont, .SelectionFont.Style Or FontStyle.Bold)
                .SelectionColor = Color.Blue
                ' Lengths are shown in cm and the rotation in degrees, each value formatted with
                ' two decimals.
                .SelectedText &= " PROPRIETA' DELLA SEZIONE N°" & SezioneList(numero).NUMERO & vbLf + vbLf
                .SelectedText &= " Area della sezione trasversale:                Ac  = " + Format(Proprietà(1), "0.00") + " cm2" + vbLf
                .SelectedText &= " Momento statico rispetto all'asse x:           Ax  = " + Format(Proprietà(2), "0.00") + " cm3" + vbLf
                .SelectedText &= " Momento statico rispetto all'asse y:           Ay  = " + Format(Proprietà(3), "0.00") + " cm3" + vbLf + vbLf
                .SelectedText &= " Ascissa del baricentro:                        xG  = " + Format(Proprietà(7), "0.00") + " cm" + vbLf
                .SelectedText &= " Ordinata del baricentro:                       yG  = " + Format(Proprietà(8), "0.00") + " cm" + vbLf + vbLf
                .SelectedText &= " Momento d'inerzia rispetto all'asse x:         Ix  = " + Format(Proprietà(4), "0.00") + " cm4" + vbLf
                .SelectedText &= " Momento d'inerzia rispetto all'asse y:         Iy  = " + Format(Proprietà(5), "0.00") + " cm4" + vbLf
                .SelectedText &= " Momento d'inerzia centrifugo:                  Ixy = " + Format(Proprietà(6), "0.00") + " cm4" + vbLf + vbLf
                .SelectedText &= " Momento d'inerzia baricentrico parallelo a x:  IxG = " + Format(Proprietà(9), "0.00") + " cm4" + vbLf
                .SelectedText &= " Momento d'inerzia baricentrico parallelo a y:  IyG = " + Format(Proprietà(10), "0.00") + " cm4" + vbLf
                .SelectedText &= " Momento d'inerzia baricentrico centrifugo:     xyG = " + Format(Proprietà(11), "0.00") + " cm4" + vbLf
                .SelectedText &= " Momento d'inerzia ripetto all'asse princ. ξ:   Iξ  = " + Format(Proprietà(12), "0.00") + " cm4" + vbLf
                .SelectedText &= " Momento d'inerzia ripetto all'asse princ. η:   Iη  = " + Format(Proprietà(13), "0.00") + " cm4" + vbLf
                .SelectedText &= " Rotazione del sistema principale ξ-η:           θ  = " + Format(Proprietà(14), "0.00") + " deg" + vbLf

            End With
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Form_sezioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These styles apply to the form itself, not to Box1.
        Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        TXTPAD.Font = New Font("Century Gothic", 9, FontStyle.Regular)

        ' The grid row index is used as the SezioneList index, so both must have the same order.
        ' When the archive has no sections CurrentRow is Nothing, and no properties are computed.
        If GrigliaSezioni.CurrentRow IsNot Nothing Then Call calcola_proprietà(GrigliaSezioni.CurrentRow.Index)
        ' Fits the view to the vertices shown, then brings the second tab to the front.
        Call ToolStripButton4_Click(Nothing, Nothing)

        TabControl1.SelectTab(1)
    End Sub

    ''' <summary>
    ''' _Tranform is the single zoom matrix: the same instance is handed to ZoomActions and assigned
    ''' to the Graphics at each paint of Box1.
    ''' </summary>
    Private _Rectangle As Rectangle
    Private _Tranform As Drawing2D.Matrix
    Private _ZoomActions As ZoomActions

    Sub New()

        InitializeComponent()
        _Tranform = New Drawing2D.Matrix
        ' Box1 exists only after InitializeComponent, so ZoomActions is built after it.
        _ZoomActions = New ZoomActions(Box1, _Tranform)

        _ZoomActions.Fattore_di_zoom = 1.1

    End Sub


    Private Sub Box1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Box1.MouseMove

        Dim point As New Point(e.X, e.Y)
        Dim point_f As PointF = _ZoomActions.PointFromDeviceToAbsolute(point, _Tranform)
    End Sub


    ''' <summary>
    ''' Recomputes and redraws the current section when the current row changes and when a vertex
    ''' is edited or deleted.
    ''' </summary>
    Private Sub Aggiorna_sezione(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaSezioni.SelectionChanged, GrigliaCoordinate.CellEndEdit, GrigliaCoordinate.RowsRemoved
        ' Current is Nothing when the list is empty. The section is published as
        ' SEZIONIManager.Sezione_corrente before any check, so it is set even when nothing gets
        ' computed.
        Dim Sez As Sezione = SezioniBindingSource.Current
        SEZIONIManager.Sezione_corrente = Sez
        ' The vertex grid must already show this section, because calcola_proprietà uses its RowCount.
        If Sez Is Nothing OrElse Sez.Vertici.Count = 0 OrElse GrigliaCoordinate.RowCount <> Sez.Vertici.Count Then Exit Sub
        ' Position doubles as the SezioneList index here.
        Call calcola_proprietà(SezioniBindingSource.Position)
        Call ToolStripButton4_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' With no vertices there is nothing to fit. The extents must be computed before the
        ' rectangle that ZoomAll fits to.
        If GrigliaCoordinate.RowCount = 0 Then Exit Sub
        Call Ingombro_vertici()
        _Rectangle = ZoomActions.Rettangolo_disegno(MinXs, MinYs, MaxXs, MaxYs)
        _ZoomActions.ZoomAll(_Rectangle)
    End Sub

    Private Sub SezioniBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles SezioniBindingSource.AddingNew
        ' The binding source takes the object built by SEZIONIManager instead of constructing a
        ' section itself.
        e.NewObject = SEZIONIManager.GetNewSezione()
    End Sub


    Private Sub SezioniBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles SezioniBindingSource.ListChanged
        ' Any section added (AddNew, the Wizard, DXF IN) becomes the current one; Mono's AddNew does
        ' not do this itself.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then SezioniBindingSource.Position = e.NewIndex
    End Sub

    Private Sub VerticiBindingSource1_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles VerticiBindingSource1.AddingNew
        ' Same rule for vertices added from GrigliaCoordinate.
        e.NewObject = SEZIONIManager.GetNewVertice()
    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NUMERO_SEZIONI = SezioniBindingSource.Count
        Me.Close()
    End Sub


    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click

    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        System.Environment.CurrentDirectory = Cartella_dati

        Dim FileSezioni As New SaveFileDialog


        With FileSezioni
            .Title = "Salva archivio sezioni trasversali"
            .Filter = "DataSet (*.xml)|*.xml|Tutti i file (*.*)|*.*"
        End With


        Dim ds As DataSet
        If FileSezioni.ShowDialog(Me) = DialogResult.OK Then
            Dim Path_PRG As String = FileSezioni.FileName
            ' Builds a DataSet named SEZIONI whose table Tipologia has one row per section, with
            ' every value stored as text, under the column names Leggi_archivio looks for.
            ds = New DataSet()
            ds.DataSetName = "SEZIONI"
            ds.Tables.Add("Tipologia")
            ds.Tables("Tipologia").Columns.Add("0")
            ds.Tables("Tipologia").Columns.Add("Numero")
            ds.Tables("Tipologia").Columns.Add("Forma")
            ds.Tables("Tipologia").Columns.Add("Descrizione")
            ds.Tables("Tipologia").Columns.Add("B1")
            ds.Tables("Tipologia").Columns.Add("B2")
            ds.Tables("Tipologia").Columns.Add("B3")
            ds.Tables("Tipologia").Columns.Add("B4")
            ds.Tables("Tipologia").Columns.Add("H")
            ds.Tables("Tipologia").Columns.Add("C1")
            ds.Tables("Tipologia").Columns.Add("C2")
            ds.Tables("Tipologia").Columns.Add("C3")
            ds.Tables("Tipologia").Columns.Add("S1")
            ds.Tables("Tipologia").Columns.Add("S2")
            ds.Tables("Tipologia").Columns.Add("S3")
            ds.Tables("Tipologia").Columns.Add("S4")
            ds.Tables("Tipologia").Columns.Add("S5")
            ds.Tables("Tipologia").Columns.Add("S6")
            ds.Tables("Tipologia").Columns.Add("S7")
            ds.Tables("Tipologia").Columns.Add("S8")
            ds.Tables("Tipologia").Columns.Add("S9")
            ds.Tables("Tipologia").Columns.Add("S10")
            ds.Tables("Tipologia").Columns.Add("S11")


            ' A has 23 slots for the 23 columns. A(0) is never set, so column "0" stays empty, and
            ' the array is reused, each section overwriting slots 1 to 22.
            Dim A(22) As String
            For i = 0 To SezioneList.Count - 1
                A(1) = SezioneList(i).NUMERO
                A(2) = SezioneList(i).FORMA
                A(3) = SezioneList(i).DESCRIZIONE
                A(4) = SezioneList(i).B1
                A(5) = SezioneList(i).B2
                A(6) = SezioneList(i).B3
                A(7) = SezioneList(i).B4
                A(8) = SezioneList(i).H
                A(9) = SezioneList(i).c1
                A(10) = SezioneList(i).c2
                A(11) = SezioneList(i).c3
                A(12) = SezioneList(i).s1
                A(13) = SezioneList(i).s2
                A(14) = SezioneList(i).s3
                A(15) = SezioneList(i).s4
                A(16) = SezioneList(i).s5
                A(17) = SezioneList(i).s6
                A(18) = SezioneList(i).s7
                A(19) = SezioneList(i).s8
                A(20) = SezioneList(i).s9
                A(21) = SezioneList(i).s10
                A(22) = SezioneList(i).s11


                ds.Tables("Tipologia").Rows.Add(A)
            Next

            ds.Tables.Add("Vertici")

            ' Four columns are added per section row: for three sections, 01, SEZIONE1, X1, Y1 up
            ' to 03, SEZIONE3, X3, Y3. Only the first four are ever filled, and those are the ones
            ' Leggi_archivio reads.
            For j = 1 To GrigliaSezioni.Rows.Count
                ds.Tables("Vertici").Columns.Add("0" & j)
                ds.Tables("Vertici").Columns.Add("SEZIONE" & j)
                ds.Tables("Vertici").Columns.Add("X" & j)
                ds.Tables("Vertici").Columns.Add("Y" & j)

            Next
            Dim B(3) As String

            ' One row per vertex, section after section; the loops expect the grid rows and
            ' SezioneList to have the same count and order. B(0) is never set, so column 01 stays
            ' empty, and B(1) takes the section key from grid column 0, which Leggi_archivio
            ' compares with NUMERO.
            For k = 1 To GrigliaSezioni.Rows.Count
                For i = 1 To SezioneList(k - 1).Vertici.Count
                    B(1) = GrigliaSezioni.Item(0, k - 1).Value
                    B(2) = SezioneList(k - 1).Vertici(i - 1).X
                    B(3) = SezioneList(k - 1).Vertici(i - 1).Y


                    ds.Tables("Vertici").Rows.Add(B)
                Next
            Next
            'con tutti i dati caricati salvo il dataset 
            ds.WriteXml(Path_PRG)
        End If

    End Sub


    ''' <summary>
    ''' Opens the default sections archive, SEZIONI.xml in Cartella_dati.
    ''' </summary>
    Public Sub Apri_archivio()
        Call Leggi_archivio(Cartella_dati & "\SEZIONI.xml")
    End Sub

    ''' <summary>
    ''' Reads the DataSet written by btnSave (tables Tipologia and Vertici) into SezioneList. A
    ''' column missing from the file reads as 0; vertices go to the section with their number.
    ''' </summary>
    Sub Leggi_archivio(ByVal Path_PRG As String)
        Dim ds As New DataSet()
        ' The file is read before SezioneList is cleared, so a read failure leaves the current
        ' sections in place; btnLoad_Click reports it.
        ds.ReadXml(Path_PRG)
        SezioneList.Clear()
        If ds.Tables.Contains("Tipologia") Then
            Dim T As DataTable = ds.Tables("Tipologia")
            ' An element missing from only some rows reads as DBNull and also gives 0. Numero and
            ' Forma have no fallback and throw when absent, after the list has already been
            ' cleared.
            Dim V As Func(Of DataRow, String, Single) = Function(r, c) If(T.Columns.Contains(c) AndAlso Not IsDBNull(r(c)), CSng(r(c)), 0)
            For Each r As DataRow In T.Rows
                SezioneList.Add(New Sezione(CInt(r("Numero")), r("Forma").ToString, If(T.Columns.Contains("Descrizione"), r("Descrizione").ToString, ""), _
                    V(r, "B1"), V(r, "B2"), V(r, "B3"), V(r, "B4"), V(r, "H"), V(r, "C1"), V(r, "C2"), V(r, "C3"), _
                    V(r, "S1"), V(r, "S2"), V(r, "S3"), V(r, "S4"), V(r, "S5"), V(r, "S6"), V(r, "S7"), V(r, "S8"), V(r, "S9"), V(r, "S10"), V(r, "S11")))
            Next
        End If
        If ds.Tables.Contains("Vertici") Then
            ' Each vertex row goes to the first section with that number and gets the next 1-based
            ' index, and a row matching no section is dropped. Example: three rows for section 2
            ' become its vertices 1, 2 and 3 in file order.
            For Each r As DataRow In ds.Tables("Vertici").Rows
                For Each Sez In SezioneList
                    If Sez.NUMERO = CInt(r("SEZIONE1")) Then
                        Sez.Vertici.Add(New Vertice(Sez.Vertici.Count + 1, CSng(r("X1")), CSng(r("Y1"))))
                        Exit For
                    End If
                Next
            Next
        End If
        ' Rebinding makes the grids show the new list with the first section current.
        SezioniBindingSource.DataSource = SezioneList
        SezioniBindingSource.Position = 0
        ' Mono binds the vertex list to the section list itself when that was empty, so it is
        ' bound again now that the sections are there.
        VerticiBindingSource1.DataSource = Nothing
        VerticiBindingSource1.DataSource = SezioniBindingSource
        VerticiBindingSource1.DataMember = "Vertici"
    End Sub

    Private Sub GrigliaSezioni_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaSezioni.CellClick
        btnElimina.Enabled = True
    End Sub


    Private Sub Aggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aggiungi.Click
        ' Wizard is shown modally with ModalitàMODIFICA False, the flag that btnModifica_Click
        ' sets True for editing.
        ModalitàMODIFICA = False
        Wizard.Text = "NUOVA SEZIONE STANDARD"
        Wizard.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Edits the current section in Wizard: FORMA picks the tab, the dimensions go to the globals
    ''' that Wizard's Load writes into the boxes. Generic sections are edited in the vertex grid.
    ''' </summary>
    Private Sub btnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifica.Click
        Dim Sez As Sezione = SezioniBindingSource.Current
        If Sez Is Nothing Then Exit Sub
        ' FORMA is matched against the six standard names. IndexOf gives -1 for any other name, so
        ' forma is 0 and the method exits; "CASSONE" is at index 2, so SEZ_sel is 3 and the C1_
        ' globals are filled.
        Dim forma As Integer = Array.IndexOf(New String() {"RETTANGOLARE", "DOPPIO T", "CASSONE", "CASSONE AD ALI INF. LARGHE", "A T", "A T ROVESCIO"}, Sez.FORMA) + 1
        If forma = 0 Then Exit Sub
        SEZ_sel = forma
        With Sez
            ' Each case copies only the fields that shape uses; globals of the other shapes keep
            ' their earlier values.
            Select Case SEZ_sel
                Case 1 : R_B = .B1 : R_H = .H
                Case 2 : TT_B1 = .B1 : TT_B2 = .B2 : TT_B3 = .B3 : TT_B4 = .B4 : TT_H = .H : TT_c1 = .c1 : TT_c2 = .c2
                    TT_s1 = .s1 : TT_s2 = .s2 : TT_s3 = .s3 : TT_s4 = .s4 : TT_s5 = .s5 : TT_s6 = .s6
                Case 3 : C1_B1 = .B1 : C1_B2 = .B2 : C1_B3 = .B3 : C1_B4 = .B4 : C1_H = .H : C1_c1 = .c1 : C1_c2 = .c2
                    C1_s1 = .s1 : C1_s2 = .s2 : C1_s3 = .s3 : C1_s4 = .s4 : C1_s5 = .s5 : C1_s6 = .s6 : C1_s7 = .s7
                Case 4 : C2_B1 = .B1 : C2_B2 = .B2 : C2_B3 = .B3 : C2_B4 = .B4 : C2_H = .H : C2_c1 = .c1 : C2_c2 = .c2 : C2_c3 = .c3
                    C2_s1 = .s1 : C2_s2 = .s2 : C2_s3 = .s3 : C2_s4 = .s4 : C2_s5 = .s5 : C2_s6 = .s6
                    C2_s7 = .s7 : C2_s8 = .s8 : C2_s9 = .s9 : C2_s10 = .s10 : C2_s11 = .s11
                Case 5 : T1_B1 = .B1 : T1_B2 = .B2 : T1_B3 = .B3 : T1_H = .H : T1_c1 = .c1 : T1_s1 = .s1 : T1_s2 = .s2 : T1_s3 = .s3
                Case 6 : T2_B1 = .B1 : T2_B2 = .B2 : T2_B3 = .B3 : T2_H = .H : T2_c1 = .c1 : T2_s1 = .s1 : T2_s2 = .s2 : T2_s3 = .s3
            End Select
        End With
        ' The mode flag and the title mark the dialog as editing, and the description goes
        ' straight into its text box before it opens.
        ModalitàMODIFICA = True
        Wizard.Text = "MODIFICA SEZIONE STANDARD"
        Wizard.txtSEZ.Text = Sez.DESCRIZIONE
        Wizard.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens a sections archive chosen in a dialog. Cancelling changes nothing.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim FileSezioni As New OpenFileDialog
        With FileSezioni
            .Title = "Apri archivio sezioni trasversali"
            .Filter = "DataSet (*.xml)|*.xml|Tutti i file (*.*)|*.*"
            .InitialDirectory = Cartella_dati
        End With
        If FileSezioni.ShowDialog(Me) = DialogResult.OK Then
            Try
                Call Leggi_archivio(FileSezioni.FileName)
            Catch ex As Exception
                MessageBox.Show("Archivio sezioni non valido: " & ex.Message, "Apri archivio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Imports the outline of a DXF file as a new section, then shows it.
    ''' </summary>
    Private Sub btnDXFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDXFin.Click
        Call DXF.Leggi_dxf()
        ' Commits any pending edit on the section list. Aggiorna_sezione is then called directly,
        ' with arguments it does not read, to compute and fit the imported section, which
        ' ListChanged has made current.
        SezioniBindingSource.EndEdit()
        Call Aggiorna_sezione(Nothing, Nothing)
    End Sub

    Private Sub BtnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        _ZoomActions.ZoomPlus()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        _ZoomActions.ZoomLess()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        _ZoomActions.ZoomWindow()

    End Sub


    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        _ZoomActions.Pan()

    End Sub

    Private Sub BtnCOPIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCOPIA.Click
        Dim MY_BITMAP As Bitmap

        MY_BITMAP = Hardcopy.CreateBitmap(Box1)

        Clipboard.SetImage(MY_BITMAP)
        ' Not disposed: under Mono the clipboard keeps this bitmap and reads it at each request.
    End Sub


    Private Sub btnvertici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvertici.Click
        ' Repaints the form and its children, so Grafica_Paint picks up the new btnvertici.Checked
        ' state at once.
        Call Refresh()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Fills the section combo of wizard_strutture with one "NUMERO-DESCRIZIONE" item per
        ' section, in SezioneList order.
        NUMERO_SEZIONI = SezioniBindingSource.Count


        With wizard_strutture.ComboSezione
            .Items.Clear()

            For Each Sez In SezioneList
                .Items.Add(Sez.NUMERO & "-" & Sez.DESCRIZIONE)
            Next
            Try
                ' Sezione_selezionata is 1-based. A value of 0 gives -1, which the combo accepts
                ' as no selection without throwing, so the fallback below does not run.
                .SelectedIndex = Sezione_selezionata - 1
            Catch ex As Exception
                ' The fallback selects the first item only when the list has at least one.
                If .Items.Count > 0 Then .SelectedIndex = 0
            End Try
        End With
        Me.Close() 'il salvataggio viene eseguito dentro l'event di chiusura del form principale
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The export button of PROFILARIO is made visible before it is shown modally over this
        ' form.
        PROFILARIO.btnEsporta.Visible = True
        PROFILARIO.ShowDialog(Me)
    End Sub
End Class
