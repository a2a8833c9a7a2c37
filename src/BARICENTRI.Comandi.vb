' Edits plane polygons for a section-properties form. POLIGONI is shown in two grids: PoligoniGrid
' lists the polygons, and GrigliaCoordinate lists the vertices of the current one through a
' chained BindingSource. Toolbar handlers switch drawing, delete, zoom and pan modes, and rotate
' or mirror every vertex in place. Each change ends by invalidating Box1, so its Paint handler
' redraws and recomputes. Any change to POLIGONI's membership needs a rebuild by aggiorna_griglia
' afterwards, so handlers that run before the list changes defer it with BeginInvoke. Zooming to
' fit needs Ingombro to fill MinXs, MinYs, MaxXs and MaxYs first.
Imports System.Drawing.Drawing2D
Partial Public Class BARICENTRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source for the polygon grid and the first navigator; VerticiBindingSource is chained to it
    ''' through the "Vertici" member, so it always shows the current polygon's vertices.
    ''' </summary>
    Public WithEvents PoligoniBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents VerticiBindingSource As System.Windows.Forms.BindingSource

    ''' <summary>
    ''' An empty DataError handler stops the grid from showing its default error dialog when a typed
    ''' cell value cannot be converted.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles GrigliaCoordinate.DataError

    End Sub

    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles PoligoniGrid.DataError

    End Sub

    ''' <summary>
    ''' Supplies the default polygon that the navigator's add button creates, and drops any outline
    ''' half-drawn with the mouse.
    ''' </summary>
    Private Sub PoligoniBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles PoligoniBindingSource.AddingNew

        Dim nuovo As DominioPoligonale = Nothing
        nuovo = New DominioPoligonale
        ' The new polygon starts with a single vertex, built as Vertice(1, 0, 0), so Ingombro has
        ' a first vertex to read if this polygon is first in the list.
        nuovo.Vertici.Add(New Vertice(1, 0, 0))

        nuovo.Tipolinea = "Solid"

        ' Elastic modulus in MPa, the unit the grid's help text gives for column 4.
        nuovo.ModuloElastico = 210000
        nuovo.Color = Color.LightBlue
        nuovo.Foro = False
        ' The BindingSource adds the new polygon to POLIGONI once this handler returns, so the
        ' grids are rebuilt after that, and the new polygon is made the current one again.
        e.NewObject = nuovo
        curvePoints.Clear()
        ' The new polygon is not in POLIGONI yet, so with 2 polygons this shows 2 until the
        ' deferred aggiorna_griglia writes 3.
        ToolStripLabel1.Text = POLIGONI.Count

        Drawing = False
        BeginInvoke(New MethodInvoker(Sub()
                                          aggiorna_griglia()
                                          PoligoniBindingSource.MoveLast()
                                      End Sub))
        Box1.Invalidate()
        btnPoligono.Checked = False
        LblMsg.Text = ""

    End Sub

    ''' <summary>
    ''' Rebuilds both grids from POLIGONI by detaching and reattaching every binding, adds the
    ''' colour column, hides all but the useful columns and refills the homogenisation combo.
    ''' </summary>
    Private Sub aggiorna_griglia()
        Dim column1 As DataGridViewColumn
        ' On Mono the grid's columns cannot be rebuilt while its current cell sits in them.
        PoligoniGrid.CurrentCell = Nothing
        ToolStripLabel1.Text = POLIGONI.Count
        Try
            ' Removes the colour column that the previous call put at index 15; on the first call
            ' that column does not exist yet, so the error is ignored.
            PoligoniGrid.Columns.RemoveAt(15)
        Catch ex As Exception

        End Try

        PoligoniBindingSource.DataSource = Nothing
        PoligoniBindingSource.DataSource = POLIGONI

        PoligoniGrid.DataSource = PoligoniBindingSource
        BindingNavigator1.BindingSource = PoligoniBindingSource

        VerticiBindingSource.DataSource = Nothing
        VerticiBindingSource.DataSource = PoligoniBindingSource
        VerticiBindingSource.DataMember = "Vertici"

        ' As above: under Mono the columns are made again only for a new data source.
        GrigliaCoordinate.DataSource = Nothing
        GrigliaCoordinate.DataSource = VerticiBindingSource
        BindingNavigator2.BindingSource = VerticiBindingSource


        ' This unbound column only shows each polygon's colour; the colour value itself lives in
        ' bound column 1.
        column1 = New DataGridViewTextBoxColumn
        column1.Width = 50
        column1.HeaderText = "Colore"
        column1.ReadOnly = True
        column1.DefaultCellStyle.BackColor = BorderColor
        PoligoniGrid.Columns.Add(column1)

        ' Hiding by index relies on the generated column order: of columns 0 to 14 only 0 and 4
        ' stay visible, plus the colour column 15.
        PoligoniGrid.Columns(1).Visible = False
        PoligoniGrid.Columns(2).Visible = False
        PoligoniGrid.Columns(3).Visible = False
        For i = 5 To 14
            PoligoniGrid.Columns(i).Visible = False
        Next

        ' Row index i is taken as POLIGONI(i), because the grid is bound to that same list.
        For Each row As DataGridViewRow In PoligoniGrid.Rows
            row.Cells(15).Style.BackColor = POLIGONI.Item(row.Index).Color
        Next

        cmbOMO.Items.Clear()

        ' One entry per polygon, numbered from 1: with 3 polygons the list is 1, 2, 3, and index 0
        ' selects 1, which raises SelectedIndexChanged and so a redraw.
        For i = 1 To POLIGONI.Count
            cmbOMO.Items.Add(i)
        Next

        If POLIGONI.Count <> 0 Then

            cmbOMO.SelectedIndex = 0


        End If


    End Sub
    ''' <summary>
    ''' Reads the clicked column from CurrentCell; the Try ignores clicks made while there is no
    ''' current cell, as after aggiorna_griglia.
    ''' </summary>
    Private Sub LayerGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PoligoniGrid.CellMouseClick
        Try
            If PoligoniGrid.CurrentCell.ColumnIndex = 15 Then
                If ColorDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    PoligoniGrid.CurrentRow.Cells(15).Style.BackColor = ColorDialog1.Color
                    ' Writing the colour to bound column 1 changes the polygon itself, and the
                    ' CellValueChanged this raises triggers a redraw through Ridisegna.
                    PoligoniGrid.CurrentRow.Cells(1).Value = ColorDialog1.Color
                End If
            End If
            If PoligoniGrid.CurrentCell.ColumnIndex = 4 Then
                LblMsg.Text = "Modulo elastico in MPa."
            Else
                LblMsg.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Coordinate_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaCoordinate.CellMouseClick
        Try
            ' Columns 1 and 2 of the vertex grid hold the X and Y coordinates.
            If GrigliaCoordinate.CurrentCell.ColumnIndex = 1 Or GrigliaCoordinate.CurrentCell.ColumnIndex = 2 Then
                LblMsg.Text = "Coordinate in cm."
            Else
                LblMsg.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets up number format, folders, panels and zoom before the first rebuild of the grids.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim culture As System.Globalization.CultureInfo


        ' Italian culture with "." as the decimal separator, so CSng, CDbl and IsNumeric read
        ' "12.5" as twelve and a half throughout the form.
        culture = New System.Globalization.CultureInfo("it-IT")
        Dim [IF] As New System.Globalization.NumberFormatInfo
        [IF].NumberDecimalSeparator = "."

        culture.NumberFormat = [IF]
        System.Threading.Thread.CurrentThread.CurrentCulture = culture

        ' The cursor files are looked for in the current directory.
        Cartella_dati = Environment.CurrentDirectory




        SplitContainer1.Panel1Collapsed = True
        SplitContainer2.Visible = False
        passo_griglia = 10
        passo_griglia2 = 100
        apertura.Width = 10
        apertura.Height = 10

        Cursore_quadrato = Cartella_dati & "\quadrato1.cur"
        Cursore_penna = Cartella_dati & "\penna1.cur"

        txtAngolo.Text = 90
        ' Setting this text raises txtPasso_TextChanged, which sets GRD_lim to 100 × 10 = 1000.
        txtPasso.Text = passo_griglia
        ' The panels start in the state the two toolbar buttons already have.
        If ToolStripButton3.Checked Then
            SplitContainer2.Visible = True
        Else
            SplitContainer2.Visible = False
        End If


        If ToolStripButton2.Checked Then
            SplitContainer1.Panel1Collapsed = False
        Else
            SplitContainer1.Panel1Collapsed = True
        End If
        ' A range centred on 0 lets the thumb move either way for zooming in or out.
        TrackBar1.Minimum = -50
        TrackBar1.Maximum = 50
        TrackBar1.Value = 0


        aggiorna_griglia()

        ' Until there are polygons to fit, the view shows about a metre around the origin.
        _Rectangle = ZoomActions.Rettangolo_disegno(-10, -10, 110, 110)
        _ZoomActions.ZoomAll(_Rectangle)
        LblMsg.Text = ""

    End Sub

    ''' <summary>
    ''' Finds the bounding box of every vertex of every polygon. The extremes start from the first
    ''' vertex of the first polygon, so that polygon needs at least one vertex. Example: vertices
    ''' (0,0), (30,0) and (30,50) give MinXs 0, MaxXs 30, MinYs 0 and MaxYs 50.
    ''' </summary>
    Private Sub Ingombro()
        MaxXs = POLIGONI.Item(0).Vertici.Item(0).X
        MaxYs = POLIGONI.Item(0).Vertici.Item(0).Y
        MinXs = POLIGONI.Item(0).Vertici.Item(0).X
        MinYs = POLIGONI.Item(0).Vertici.Item(0).Y



        For Each sp As DominioPoligonale In POLIGONI
            For Each punto As Vertice In sp.Vertici
                If punto.X > MaxXs Then
                    MaxXs = punto.X
                End If
                If punto.Y > MaxYs Then
                    MaxYs = punto.Y
                End If
                If punto.X < MinXs Then
                    MinXs = punto.X
                End If
                If punto.Y < MinYs Then
                    MinYs = punto.Y
                End If
            Next
        Next


    End Sub

    ''' <summary>
    ''' Fits the view to all the polygons; PROFILARIO calls it after an export.
    ''' </summary>
    Public Sub btnZoomTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomTutto.Click
        ' This guard provides the first vertex that Ingombro needs; an empty drawing leaves the
        ' view unchanged.
        If POLIGONI.Count = 0 OrElse POLIGONI(0).Vertici.Count = 0 Then Exit Sub
        Ingombro()
        ' Rettangolo_disegno takes the lower corner and then the upper one, as in the call in
        ' Form1_Load.
        _Rectangle = ZoomActions.Rettangolo_disegno(MinXs, MinYs, MaxXs, MaxYs)
        _ZoomActions.ZoomAll(_Rectangle)
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        _ZoomActions.ZoomPlus()
    End Sub
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        _ZoomActions.ZoomLess()
    End Sub
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        _ZoomActions.ZoomWindow()
    End Sub
    ''' <summary>
    ''' Checking the button starts pan mode; unchecking it cancels the zoom mode and restores the
    ''' normal cursor.
    ''' </summary>
    Private Sub btnPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan.Click
        If btnPan.Checked Then
            _ZoomActions.Pan()
        Else
            _ZoomActions.Annulla_zoom()
            Me.Box1.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub TrackBar1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TrackBar1.MouseMove
        ' While the thumb is dragged, each step right zooms in and each step left zooms out.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Only the direction of the change counts, so a jump from 0 to 3 within one mouse move
        ' zooms in just once.
        If TrackBar1.Value > posTrac Then _ZoomActions.ZoomPlus()
        If TrackBar1.Value < posTrac Then _ZoomActions.ZoomLess()
        posTrac = TrackBar1.Value
    End Sub
    Private Sub TrackBar1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TrackBar1.MouseUp
        ' The thumb springs back to the centre, and the canvas gets the focus again.
        TrackBar1.Value = 0
        posTrac = 0
        Box1.Focus()
    End Sub

    ''' <summary>
    ''' Toggling draw mode discards any points already clicked, and the mode cannot be on together
    ''' with delete mode.
    ''' </summary>
    Private Sub btnPoligono_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoligono.Click
        curvePoints.Clear()
        Drawing = False
        If btnPoligono.Checked Then
            btnCancella.Checked = False
            LblMsg.Text = "Doppio click per chiudere il poligono."
        Else
            LblMsg.Text = ""
        End If
        Box1.Invalidate()
    End Sub
    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        If btnCancella.Checked Then
            btnPoligono.Checked = False
            LblMsg.Text = "Clicca sul contorno del poligono da cancellare."
        Else
            LblMsg.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Unchecking the button at once makes it act as a plain push button.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripButton5.Checked = False
        If MsgBox("Cancellare tutti i poligoni?", vbCritical + vbQuestion + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            POLIGONI.Clear()
            curvePoints.Clear()
            aggiorna_griglia()
            Box1.Invalidate()
        End If
    End Sub
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' The navigator removes the polygon after this handler, so the grids are rebuilt afterwards.
        BeginInvoke(New MethodInvoker(AddressOf aggiorna_griglia))
        Box1.Invalidate()
    End Sub

    ''' <summary>
    ''' Turns every polygon about the origin; angolo in radians, counter-clockwise.
    ''' </summary>
    Private Sub Ruota(ByVal angolo As Single)
        ' Applies x' = x·cos a − y·sin a and y' = x·sin a + y·cos a; with a = π/2, the vertex
        ' (10,0) becomes (0,10).
        For Each poligono As DominioPoligonale In POLIGONI
            For Each v As Vertice In poligono.Vertici
                ' The new X is held aside because the formula for Y still needs the old X.
                Dim xP As Single = v.X * Math.Cos(angolo) - v.Y * Math.Sin(angolo)
                v.Y = v.X * Math.Sin(angolo) + v.Y * Math.Cos(angolo)
                v.X = xP
            Next
        Next
        ' Rebinding refreshes the vertex grid with the moved coordinates.
        VerticiBindingSource.ResetBindings(False)
        Box1.Invalidate()
    End Sub
    ''' <summary>
    ''' "verticale" mirrors about the Y axis (X changes sign), "orizzontale" about the X axis.
    ''' </summary>
    Private Sub Rifletti(ByVal direzione As String)
        For Each poligono As DominioPoligonale In POLIGONI
            For Each v As Vertice In poligono.Vertici
                ' Any value other than "verticale" mirrors about the X axis.
                If direzione = "verticale" Then v.X = -v.X Else v.Y = -v.Y
            Next
        Next
        VerticiBindingSource.ResetBindings(False)
        Box1.Invalidate()
    End Sub
    Private Sub btnRuotaA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuotaA.Click
        ' The text is in degrees: 90 becomes π/2 ≈ 1.5708, which turns the polygons
        ' counter-clockwise; btnRuotaO passes the negative angle.
        If IsNumeric(txtAngolo.Text) Then Call Ruota(CDbl(txtAngolo.Text) * Math.PI / 180)
    End Sub
    Private Sub btnRuotaO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuotaO.Click
        If IsNumeric(txtAngolo.Text) Then Call Ruota(CDbl(txtAngolo.Text) * -Math.PI / 180)
    End Sub
    Private Sub btnRiflettiV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiflettiV.Click
        Call Rifletti("verticale")
    End Sub
    Private Sub btnRiflettiO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiflettiO.Click
        Call Rifletti("orizzontale")
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SplitContainer1.Panel1Collapsed = Not ToolStripButton2.Checked
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        SplitContainer2.Visible = ToolStripButton3.Checked
    End Sub
    ''' <summary>
    ''' Refits the view whenever the panel is resized; errors from the fit are ignored.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        Try
            btnZoomTutto_Click(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The view options, the totals to show, the homogenisation polygon and the grids' values are
    ''' all read by Paint, which recomputes the properties and the report.
    ''' </summary>
    Private Sub Ridisegna(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumeraVertici.Click, mnuQuote.Click, _
        mnuGriglia.Click, btnRighello.Click, AntialiasToolStripMenuItem.Click, btnOMO.Click, btnNonOMO.Click, _
        cmbOMO.SelectedIndexChanged, GrigliaCoordinate.CellValueChanged, PoligoniGrid.CellValueChanged
        Box1.Invalidate()
    End Sub
    ''' <summary>
    ''' A check box cell in this grid is taken to be the hole flag (Foro).
    ''' </summary>
    Private Sub PoligoniGrid_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles PoligoniGrid.CellContentClick
        ' A ticked hole box counts at once, not only when the cell is left.
        If TypeOf PoligoniGrid.CurrentCell Is DataGridViewCheckBoxCell Then
            PoligoniGrid.EndEdit()
            Box1.Invalidate()
        End If
    End Sub
    Private Sub txtPasso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasso.TextChanged
        ' Non-numeric or non-positive text leaves the grid step unchanged.
        Try
            If CSng(txtPasso.Text) > 0 Then
                passo_griglia = CSng(txtPasso.Text)
                ' The grid is drawn 100 steps either side of the origin.
                GRD_lim = 100 * passo_griglia
                Box1.Invalidate()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which closes the splash screen as well.
    ''' </summary>
    Private Sub btnESCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESCI.Click
        Me.Close()
    End Sub
    Private Sub BARICENTRI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The hidden splash screen is the application's main form: closing it ends the program.
        SplashScreen.Close()
    End Sub

    ''' <summary>
    ''' Refresh repaints the form and its controls at once, unlike Invalidate, which only queues a
    ''' repaint, so the canvas is redrawn as soon as a vertex cell is entered.
    ''' </summary>
    Private Sub GrigliaCoordinate_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaCoordinate.CellEnter
        Me.Refresh()
    End Sub
End Class
