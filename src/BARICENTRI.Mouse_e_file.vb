' Handles the mouse on the Box1 drawing of the BARICENTRI form. It also writes the form's results,
' saves and loads sections, and imports DXF polygons. The mouse handlers branch on the toolbar
' buttons. With btnPoligono checked, clicks collect curvePoints and a double click turns them into
' a new DominioPoligonale in POLIGONI; with btnCancella checked, a click removes the polygon under
' the cursor. With no tool, MouseDown grabs a vertex, MouseMove moves it and MouseUp releases it,
' sharing _dragging, _topDominio and n_vertice. Pixels and section points are related through
' _Tranform, with Y negated because the section uses Y up and the drawing Y down.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Data.OleDb

Partial Public Class BARICENTRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the polygon being drawn. In WinForms the first click of a double click has already
    ''' gone through Box1_Click, so the point under the double click is normally the last vertex in
    ''' curvePoints.
    ''' </summary>
    Private Sub Box1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseDoubleClick
        Dim i As Integer
        If Me.btnPoligono.Checked = True Then
            Dim mypol As DominioPoligonale = Nothing
            mypol = New DominioPoligonale
            i = 1
            ' Vertices are numbered from 1 in click order, so three clicks give vertices 1, 2 and
            ' 3.
            For Each P As PointF In Me.curvePoints
                mypol.Vertici.Add(New Vertice(i, P.X, P.Y))
                i += 1
            Next

            ' Every new polygon starts solid, not a hole, light blue and with E = 210000; the user
            ' can change these later through the bound grid.
            mypol.Tipolinea = "Solid"
            mypol.ModuloElastico = 210000
            mypol.Color = Color.LightBlue
            mypol.Foro = False

            POLIGONI.Add(mypol)
            ' Clearing curvePoints and setting Drawing to False ends the rubber band, so the next
            ' btnPoligono session starts from an empty point list.
            Me.curvePoints.Clear()
            ToolStripLabel1.Text = POLIGONI.Count
            Drawing = False
            aggiorna_griglia()
            Me.Box1.Invalidate()
            Me.btnPoligono.Checked = False
            LblMsg.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' With btnPoligono checked each click adds a vertex (on the grid when mnuGriglia is checked);
    ''' with btnCancella checked the polygon whose outline is clicked is deleted.
    ''' </summary>
    Private Sub Box1_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseClick
        ' The point is in section coordinates (Y up), snapped when the grid is on, so vertices and
        ' the status bar agree with what Punto_sezione returns elsewhere.
        Dim punto As PointF = Punto_sezione(e.Location)
        If btnPoligono.Checked And e.Button = MouseButtons.Left Then
            curvePoints.Add(punto)
            ' The rubber band starts from the last vertex, in drawing coordinates (Y down).
            StartPoint = New Point(punto.X, -punto.Y)
            Drawing = True
        ElseIf btnCancella.Checked Then
            For Each poligono As DominioPoligonale In POLIGONI
                ' HitTest3 receives the scale (Elements 0 and 3) and offset (Elements 4 and 5) of
                ' _Tranform and a 5-pixel tolerance. Polygons with no vertices are skipped before
                ' the test.
                If poligono.Vertici.Count > 0 AndAlso poligono.HitTest3(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), e.Location, 5) Then
                    POLIGONI.Remove(poligono)
                    btnCancella.Checked = False
                    LblMsg.Text = ""
                    aggiorna_griglia()
                    ' The loop ends straight after Remove, so it never advances over the changed
                    ' collection, and at most one polygon is deleted per click.
                    Exit For
                End If
            Next
        End If
        ' Redraws after every click so the new vertex, the rubber band start or a deleted polygon
        ' shows at once.
        Box1.Invalidate()
    End Sub

    ''' <summary>
    ''' With no tool active, a vertex within 5 pixels is picked up and follows the mouse until the
    ''' button is released.
    ''' </summary>
    Private Sub Box1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseDown
        Box1.Focus()
        ' Vertex dragging only starts with the left button and with no drawing, pan or delete tool
        ' active, so those tools never move vertices by accident.
        If e.Button <> MouseButtons.Left Or btnPoligono.Checked Or btnPan.Checked Or btnCancella.Checked Then Exit Sub
        For Each poligono As DominioPoligonale In POLIGONI
            For i As Integer = 0 To poligono.Vertici.Count - 1
                ' Maps a section vertex to pixels with the scale and offset of _Tranform, negating
                ' Y. Example: scale 2, offsets 100 and 300, vertex (10, 20) gives pixel (120,
                ' 260).
                Dim x As Single = poligono.Vertici(i).X * _Tranform.Elements(0) + _Tranform.Elements(4)
                Dim y As Single = -poligono.Vertici(i).Y * _Tranform.Elements(3) + _Tranform.Elements(5)
                ' The first vertex within 5 pixels wins, scanning polygons in POLIGONI order; Exit
                ' Sub stops the search so only one vertex is taken.
                If PointNearPoint(x, y, e.X, e.Y, 5) Then
                    _topDominio = poligono
                    n_vertice = i
                    _dragging = True
                    poligono.selezionata = True
                    Exit Sub
                End If
            Next
        Next
    End Sub

    Private Sub Box1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseMove
        Dim punto As PointF = Punto_sezione(e.Location)
        lblStatus.Text = "X= " & Format(punto.X, "0.00") & " ; Y= " & Format(punto.Y, "0.00")
        ' While drawing, the rubber band end is the raw pixel location; the start was stored in
        ' drawing coordinates by Box1_Click.
        If btnPoligono.Checked And Drawing Then
            EndPoint = e.Location
            Box1.Invalidate()
        ElseIf _dragging Then
            ' The grabbed vertex is overwritten on every move, so the drawing and any later
            ' property calculation see the new coordinates at once.
            _topDominio.Vertici(n_vertice).X = punto.X
            _topDominio.Vertici(n_vertice).Y = punto.Y
            ' DominioPoligonale.Draw puts the grip here, in drawing coordinates (Y down).
            Vertice_selezionato = New PointF(punto.X, -punto.Y)
            Box1.Invalidate()
        End If
    End Sub

    Private Sub Box1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseUp
        If _dragging Then
            _dragging = False
            _topDominio.selezionata = False
            ' The vertex grid is refreshed only once, on release, rather than at each move; False
            ' refreshes the values without rereading the schema.
            VerticiBindingSource.ResetBindings(False)
            Box1.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' The section point (Y up) under a pixel of Box1, on the grid when mnuGriglia is checked.
    ''' </summary>
    Private Function Punto_sezione(ByVal pixel As Point) As PointF
        ' PointFromDeviceToAbsolute undoes _Tranform, giving drawing coordinates with Y down;
        ' negating Y turns them into section coordinates.
        Dim punto As PointF = _ZoomActions.PointFromDeviceToAbsolute(pixel, _Tranform)
        punto.Y = -punto.Y
        If mnuGriglia.Checked Then Cattura_snap(punto)
        Return punto
    End Function

    Private Sub Stampa_risultati()
        Dim fontPrint As New Font("Century Gothic", 8, FontStyle.Regular)
        ' One fixed temporary file in Cartella_dati, overwritten at each call.
        Dim fname As String = Cartella_dati & "\editortmp.rtf"

        ' With no polygons the text pad is emptied and no file is written.
        If POLIGONI.Count = 0 Then
            TXTPAD.Clear()
            Return
        End If

        ' The Using block closes the writer before LoadFile, so TXTPAD reads a complete file.
        Using writer As StreamWriter = File.CreateText(fname)

            Dim rtfGen As RtfAnsiTextWriter = New RtfAnsiTextWriter(writer, fontPrint)

            Proprietà_poligoni(rtfGen, 8)

            rtfGen.Generate()
        End Using

        TXTPAD.LoadFile(fname)
    End Sub

    ''' <summary>
    ''' Writes to rtfGenerator a table with one row per polygon, then the totals blocks selected by
    ''' btnNonOMO and btnOMO. It only formats values already held in the form's fields and computes
    ''' nothing. SizeFont sets the size of every heading and row.
    ''' </summary>
    Public Sub Proprietà_poligoni(ByVal rtfGenerator As RtfAnsiTextWriter, ByVal SizeFont As Integer)

        With rtfGenerator
            .FontSize = SizeFont
            .Bold = True
            .WriteString("CARATTERISTICHE SINGOLI POLIGONI")
            .NewParagraph()
            .NewParagraph(RtfAnsiTextWriter.Align.Center)
            Dim i As Integer
            ' Column widths derive from Wcol: N° gets 500, A 1000, xG and yG 800 each, Ix, Iy and
            ' E 1100 each.
            Dim Wcol As Integer = 1100

            ' The header row is bold, and the data rows below reset Bold to False.
            .BeginRow(50, 50, 50, 50, 50)
            .FontSize = SizeFont
            .Bold = True
            .DeclareCell(Wcol - 600, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("N°")
            .EndCell()

            .DeclareCell(Wcol - 100, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("A")
            .EndCell()

            .DeclareCell(Wcol - 300, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("xG")
            .EndCell()

            .DeclareCell(Wcol - 300, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("yG")
            .EndCell()

            .DeclareCell(Wcol, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("Ix")
            .EndCell()
            .DeclareCell(Wcol, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("Iy")
            .EndCell()
            .DeclareCell(Wcol, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
            .BeginCell()
            .WriteString("E")
            .EndCell()


            .EndRow()

            For Each p As DominioPoligonale In POLIGONI
                ' i starts at 0 and is incremented before it is written, so rows are numbered from
                ' 1 in POLIGONI order.
                i += 1

                .BeginRow(50, 50, 50, 50, 50)
                .FontSize = SizeFont
                .Bold = False

                .DeclareCell(Wcol - 600, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                .WriteString(i)
                .EndCell()

                .DeclareCell(Wcol - 100, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                ' Area and centroid are printed with 2 decimals; Ix, Iy and E below are printed
                ' with none.
                .WriteString(FormatNumber(p.Area, 2))
                .EndCell()

                .DeclareCell(Wcol - 300, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                .WriteString(FormatNumber(p.xg, 2))
                .EndCell()

                .DeclareCell(Wcol - 300, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                .WriteString(FormatNumber(p.yg, 2))
                .EndCell()

                .DeclareCell(Wcol, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                .WriteString(FormatNumber(p.Ixg, 0))
                .EndCell()
                .DeclareCell(Wcol, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                .WriteString(FormatNumber(p.Iyg, 0))
                .EndCell()
                .DeclareCell(Wcol, -16777216, RtfAnsiTextWriter.VerticalAlign.Middle, 10, 10, 10, 10)
                .BeginCell()
                .WriteString(FormatNumber(p.ModuloElastico, 0))
                .EndCell()

                .EndRow()
            Next p


            'Valori non omogeneizzati 
            If Me.btnNonOMO.Checked Then
                ' The two blocks are independent. With both buttons checked the non-homogenized
                ' values come first, and with neither checked only the table is written.
                ' NewParagraphDefaultFormat leaves the table before the block starts.
                .NewParagraphDefaultFormat()
                .NewParagraph()
                .FontSize = SizeFont
                .Bold = True
                .WriteString("VALORI NON OMOGENEIZZATI")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = True
                .Bold = True
                .WriteString("Generali")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" A  =   ")
                .InsertTab()
                .WriteString(FormatNumber(A_N, 2) & " cm2")
                .NewParagraph()
                .WriteString(" xg =  ")
                .InsertTab()
                .WriteString(FormatNumber(Xg_N, 2) & " cm")
                .NewParagraph()
                .WriteString(" yg =  ")
                .InsertTab()
                .WriteString(FormatNumber(Yg_N, 2) & " cm")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = True
                .Bold = True
                .WriteString("Riferimento globale")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" Sx  = ")
                .InsertTab()
                .WriteString(FormatNumber(Sx_N, 2) & " cm3")
                .NewParagraph()
                .WriteString(" Sy  = ")
                .InsertTab()
                .WriteString(FormatNumber(Sy_N, 2) & " cm3")
                .NewParagraph()
                .WriteString(" Ix  =  ")
                .InsertTab()
                .WriteString(FormatNumber(Ix_N, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Iy  =  ")
                .InsertTab()
                .WriteString(FormatNumber(Iy_N, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Ixy = ")
                .InsertTab()
                .WriteString(FormatNumber(Ixy_N, 2) & " cm4")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = True
                .Bold = True
                .WriteString("Riferimento baricentrico")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" Ixg  = ")
                .InsertTab()
                .WriteString(FormatNumber(Ixg_N, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Iyg  = ")
                .InsertTab()
                .WriteString(FormatNumber(Iyg_N, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Ixyg = ")
                .InsertTab()
                .WriteString(FormatNumber(IxyG_N, 2) & " cm4")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = True
                .WriteString("Riferimento principale")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" I" & ChrW(&H3BE) & " =    ")
                .InsertTab()
                .WriteString(FormatNumber(Iu_N, 2) & " cm4")
                .NewParagraph()
                .WriteString(" I" & ChrW(&H3B7) & " =   ")
                .InsertTab()
                .WriteString(FormatNumber(Iv_N, 2) & " cm4")
                .NewParagraph()
                .WriteString(" " & ChrW(&H3C1) & ChrW(&H3BE) & " =  ")
                .InsertTab()
                .WriteString(FormatNumber(Rv_N, 2) & " cm")
                .NewParagraph()
                .WriteString(" " & ChrW(&H3C1) & ChrW(&H3B7) & " =  ")
                .InsertTab()
                .WriteString(FormatNumber(Ru_N, 2) & " cm")
                .NewParagraph()
                .WriteString(" " & ChrW(&H3B8) & "  =    ")
                .InsertTab()
                .WriteString(FormatNumber(Teta_N, 2) & " " & ChrW(&HB0))
                .NewParagraph()
            End If

            'Valori OMOGENEIZZATI
            If Me.btnOMO.Checked Then
                ' Same layout as the non-homogenized block, reading the _O fields, with an extra
                ' line for the homogenization modulus E_omo.
                .NewParagraphDefaultFormat()
                .NewParagraph()
                .FontSize = SizeFont
                .Bold = True
                .WriteString("VALORI OMOGENEIZZATI")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = True
                .Bold = True
                .WriteString("Generali")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" A  =   ")
                .InsertTab()
                .WriteString(FormatNumber(A_O, 2) & " cm2")
                .NewParagraph()
                .WriteString(" xg =  ")
                .InsertTab()
                .WriteString(FormatNumber(Xg_O, 2) & " cm")
                .NewParagraph()
                .WriteString(" yg =  ")
                .InsertTab()
                .WriteString(FormatNumber(Yg_O, 2) & " cm")
                .NewParagraph()
                .WriteString(" Modulo di omogeneizzazione =  ")
                .InsertTab()
                .WriteString(FormatNumber(E_omo, 2) & " MPa")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = True
                .Bold = True
                .WriteString("Riferimento globale")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" Sx  = ")
                .InsertTab()
                .WriteString(FormatNumber(Sx_O, 2) & " cm3")
                .NewParagraph()
                .WriteString(" Sy  = ")
                .InsertTab()
                .WriteString(FormatNumber(Sy_O, 2) & " cm3")
                .NewParagraph()
                .WriteString(" Ix  =  ")
                .InsertTab()
                .WriteString(FormatNumber(Ix_O, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Iy  =  ")
                .InsertTab()
                .WriteString(FormatNumber(Iy_O, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Ixy = ")
                .InsertTab()
                .WriteString(FormatNumber(Ixy_O, 2) & " cm4")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = True
                .Bold = True
                .WriteString("Riferimento baricentrico")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" Ixg  = ")
                .InsertTab()
                .WriteString(FormatNumber(Ixg_O, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Iyg  = ")
                .InsertTab()
                .WriteString(FormatNumber(Iyg_O, 2) & " cm4")
                .NewParagraph()
                .WriteString(" Ixyg = ")
                .InsertTab()
                .WriteString(FormatNumber(IxyG_O, 2) & " cm4")
                .NewParagraph()
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = True
                .WriteString("Riferimento principale")
                .NewParagraph()
                .Italic = False
                .Underline = False
                .Bold = False
                .WriteString(" I" & ChrW(&H3BE) & " =    ")
                .InsertTab()
                .WriteString(FormatNumber(Iu_O, 2) & " cm4")
                .NewParagraph()
                .WriteString(" I" & ChrW(&H3B7) & " =   ")
                .InsertTab()
                .WriteString(FormatNumber(Iv_O, 2) & " cm4")
                .NewParagraph()
                .WriteString(" " & ChrW(&H3C1) & ChrW(&H3BE) & " =  ")
                .InsertTab()
                .WriteString(FormatNumber(Rv_O, 2) & " cm")
                .NewParagraph()
                .WriteString(" " & ChrW(&H3C1) & ChrW(&H3B7) & " =  ")
                .InsertTab()
                .WriteString(FormatNumber(Ru_O, 2) & " cm")
                .NewParagraph()
                .WriteString(" " & ChrW(&H3B8) & "  =    ")
                .InsertTab()
                .WriteString(FormatNumber(Teta_O, 2) & " " & ChrW(&HB0))
                .NewParagraph()
            End If

        End With

    End Sub

    ''' <summary>
    ''' Orients each polygon by the sign of p(1) from Proprietà.Proprietà_singolo. A solid with
    ''' negative p(1) or a hole with positive p(1) has its vertex order reversed; zero leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub Ordina_vertici()

        For Each pp As DominioPoligonale In POLIGONI
            ' The coordinates are copied first because the reversal overwrites Vertici while still
            ' reading the original order from ListaPoints.
            Dim ListaPoints As New List(Of PointF)
            For Each V As Vertice In pp.Vertici
                ListaPoints.Add(New PointF(V.X, V.Y))
            Next

            Dim p() As Single
            ' ReDim p(15) gives indices 0 to 15, and only p(1) is read here.
            ReDim p(15)

            Proprietà.Proprietà_singolo(ListaPoints.ToArray, p)


            If p(1) < 0 And pp.Foro = False Then
                For i As Integer = 0 To ListaPoints.Count - 1

                    ' Vertex i takes the coordinates of vertex Count-1-i. For 4 vertices,
                    ' positions 0, 1, 2 and 3 take the old 3, 2, 1 and 0; each vertex keeps its
                    ' N_ro, and only X and Y move.
                    pp.Vertici(i).X = ListaPoints(ListaPoints.Count - i - 1).X
                    pp.Vertici(i).Y = ListaPoints(ListaPoints.Count - i - 1).Y

                Next i
            End If

            If p(1) > 0 And pp.Foro = True Then
                For i As Integer = 0 To ListaPoints.Count - 1

                    pp.Vertici(i).X = ListaPoints(ListaPoints.Count - i - 1).X
                    pp.Vertici(i).Y = ListaPoints(ListaPoints.Count - i - 1).Y

                Next i
            End If


        Next

    End Sub

#Region "salva e apri sezione"
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Dim dialogSave As New SaveFileDialog
        dialogSave.InitialDirectory = Cartella_dati
        dialogSave.Filter = "DataSet (*.xml)|*.xml|Tutti i file (*.*)|*.*"
        ' Nothing is written if the dialog is cancelled.
        If dialogSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Salva_sezione(dialogSave.FileName)
    End Sub

    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click
        Dim dialogOpen As New OpenFileDialog
        dialogOpen.InitialDirectory = Cartella_dati
        dialogOpen.Filter = "DataSet (*.xml)|*.xml|Tutti i file (*.*)|*.*"
        If dialogOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                ' Any error while reading or converting the file ends here as a message, and
                ' POLIGONI is left as it was, because Apri_sezione replaces it only at the end.
                Apri_sezione(dialogOpen.FileName)
            Catch ex As Exception
                MsgBox("Il file non contiene una sezione: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the DataSet "SEZIONE": a "Poligoni" table with one row per polygon (hole, ARGB
    ''' colour, E, line type) and a "Vertici" table with the polygon's index, number, X and Y.
    ''' </summary>
    Private Sub Salva_sezione(ByVal NomeFile As String)
        ' Every value is stored as text with CStr, using the current culture for numbers and
        ' booleans.
        Dim dataSet1 As New System.Data.DataSet
        dataSet1.DataSetName = "SEZIONE"
        Dim tabPoligoni As DataTable = dataSet1.Tables.Add("Poligoni")
        For Each colonna As String In {"Foro", "Colore", "ModuloElastico", "Tipolinea"}
            tabPoligoni.Columns.Add(colonna)
        Next
        Dim tabVertici As DataTable = dataSet1.Tables.Add("Vertici")
        For Each colonna As String In {"Poligono", "N_ro", "X", "Y"}
            tabVertici.Columns.Add(colonna)
        Next
        For i As Integer = 0 To POLIGONI.Count - 1
            With POLIGONI(i)
                ' The colour is stored as a single ARGB integer, so Apri_sezione can rebuild it
                ' with Color.FromArgb.
                tabPoligoni.Rows.Add(CStr(.Foro), CStr(.Color.ToArgb), CStr(.ModuloElastico), .Tipolinea)
                For Each V As Vertice In .Vertici
                    ' Vertex rows are tied to their polygon by its position i in POLIGONI, so the
                    ' row order of Poligoni must not change between saving and loading.
                    tabVertici.Rows.Add(CStr(i), CStr(V.N_ro), CStr(V.X), CStr(V.Y))
                Next
            End With
        Next
        ' WriteXml writes rows only, without a schema, so Apri_sezione has to infer the tables
        ' from the data.
        dataSet1.WriteXml(NomeFile)
    End Sub

    ''' <summary>
    ''' Replaces POLIGONI with the section written by Salva_sezione, read with the same culture.
    ''' </summary>
    Private Sub Apri_sezione(ByVal NomeFile As String)
        Dim ds As New DataSet
        ds.ReadXml(NomeFile)
        ' Polygons are built in a local list first, so an exception partway through leaves
        ' POLIGONI untouched.
        Dim letti As New List(Of DominioPoligonale)
        For Each riga As DataRow In ds.Tables("Poligoni").Rows
            Dim pol As New DominioPoligonale
            pol.Foro = CBool(riga("Foro"))
            pol.Color = Color.FromArgb(CInt(riga("Colore")))
            pol.ModuloElastico = CSng(riga("ModuloElastico"))
            pol.Tipolinea = riga("Tipolinea")
            letti.Add(pol)
        Next
        ' A file whose polygons have no vertices contains no Vertici rows, so the table may be
        ' missing after ReadXml.
        If ds.Tables.Contains("Vertici") Then
            For Each riga As DataRow In ds.Tables("Vertici").Rows
                ' The stored polygon index must fall inside letti; otherwise the lookup throws,
                ' and the error reaches btnApri_Click's message.
                letti(CInt(riga("Poligono"))).Vertici.Add(New Vertice(CInt(riga("N_ro")), CSng(riga("X")), CSng(riga("Y"))))
            Next
        End If
        ' POLIGONI is replaced only after the whole file has been read. Any polygon still being
        ' drawn is dropped, and the view is zoomed to fit the loaded section.
        POLIGONI.Clear()
        POLIGONI.AddRange(letti)
        curvePoints.Clear()
        aggiorna_griglia()
        btnZoomTutto_Click(Me, EventArgs.Empty)
        Box1.Invalidate()
    End Sub
#End Region

    Private Sub btnDXF_IN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDXF_IN.Click
        btnDXF_IN.Checked = False
        Dim dialogOpen As New OpenFileDialog
        dialogOpen.InitialDirectory = Cartella_dati
        dialogOpen.Filter = "Disegno DXF (*.dxf)|*.dxf|Tutti i file (*.*)|*.*"
        If dialogOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Importa_poligono_dxf(dialogOpen.FileName)
    End Sub

    ''' <summary>
    ''' Adds the polyline of a DXF file as a new polygon, read by PROFILARIO's reader.
    ''' </summary>
    Private Sub Importa_poligono_dxf(ByVal NomeFile As String)
        Using lettore As New PROFILARIO
            lettore.Importa_dxf(NomeFile)
            ' A missing polyline or one with no vertices is reported, and nothing is added to
            ' POLIGONI.
            If lettore.prf Is Nothing OrElse lettore.prf.Vertici.Count = 0 Then
                MsgBox("Nessuna polilinea nel file " & NomeFile, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' AddNew on the binding source appends a polygon, and the next line takes it as the
            ' last item of POLIGONI before giving it the reader's Vertici.
            PoligoniBindingSource.AddNew()
            POLIGONI(POLIGONI.Count - 1).Vertici = lettore.prf.Vertici
        End Using
        ' Zooms to fit so the imported polygon is visible whatever its coordinates.
        btnZoomTutto_Click(Me, EventArgs.Empty)
    End Sub

    Private Sub btnProfilario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfilario.Click
        ' Opens the form's default PROFILARIO instance as a modal dialog owned by this form.
        PROFILARIO.ShowDialog(Me)
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        ' Copies the current Box1 image to the clipboard as a bitmap.
        Dim bmp As Bitmap = Hardcopy.CreateBitmap(Box1)
        ' Not disposed: under Mono the clipboard keeps this bitmap and reads it at each request.
        Clipboard.SetImage(bmp)  'salvo l'immagine negli appunti
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Each keyboard button passes its own executable name to Avvia_tastiera.
        Avvia_tastiera("\DaltarexKeyboard.exe")
    End Sub
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Avvia_tastiera("\PiliKeyboard.exe")
    End Sub

End Class
