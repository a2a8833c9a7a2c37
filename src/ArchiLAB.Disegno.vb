' Runs the floor-plan canvas Box1: rooms in SCHEMA and furniture in ARREDAMENTO are drawn through
' the shared matrix _Tranform, and the mouse handlers turn pointer pixels back into drawing units
' with that matrix's scale (elements 0 and 3) and offset (elements 4 and 5). MouseMove hover-tests
' the items and leaves the item under the pointer in _topArredo, _topVano and _topInfisso.
' MouseClick then reuses those references to select, delete, or open the door and window dialogs,
' so its result depends on the last hover. DXF files are read as code/value line pairs through
' GetLineCouple, and their polylines are gathered into a furniture piece. Report_vano fills the
' room panel with the room's area and window ratio.
Imports System.Math
Imports System.IO

Partial Public Class ArchiLAB
    Inherits Form

    Private Sub Box1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Box1.Paint
        ' Setting the transform first lets each Draw call work in drawing units while the graphics
        ' scale and shift them to pixels.
        e.Graphics.Transform = _Tranform
        If AntialiasToolStripMenuItem.Checked Then e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Drawing a room computes its Area and Posizione.
        For Each vano As PoliVANO In SCHEMA
            ' Area and Posizione are filled here, so centroid picking in the mouse handlers only
            ' works after at least one paint.
            vano.Draw(e.Graphics, btnIngombro.Checked)
        Next
        For Each arredo As PoliARREDO In ARREDAMENTO
            arredo.Draw(e.Graphics, btnIngombro.Checked)
        Next
        ' The label shows the number of rooms, counted on every repaint.
        lblAmbienti.Text = SCHEMA.Count
        ' Zoom all fits the rooms' extents.
        Dim vertici = SCHEMA.SelectMany(Function(vano) vano.Vertici)
        If vertici.Any Then _Rectangle = ZoomActions.Rettangolo_disegno(vertici.Min(Function(v) v.X), vertici.Min(Function(v) v.Y), vertici.Max(Function(v) v.X), vertici.Max(Function(v) v.Y))
        ' The outline being drawn needs two points before it is shown as a polygon; curvePoints
        ' hold Y pointing up, so Y is negated back for the screen.
        If curvePoints.Count > 1 Then e.Graphics.DrawPolygon(Pens.Gray, curvePoints.Select(Function(p) New PointF(p.X, -p.Y)).ToArray)
        ' The wall under the pointer gives mascheraPorte and mascheraFinistre their side, angle and distance.
        If (btnPorte.Checked Or btnFinestre.Checked) And _topVano IsNot Nothing Then
            ' The wall's foot point is received here but not used after the call.
            Dim piede As PointF
            _topVano.Draw_point(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), mouseCurrentPoisiton, e.Graphics, piede, angolo_lato, spessore_lato, vertice_collegato1, vertice_collegato2, distanza_infisso)
        End If
    End Sub

    Private Sub Box1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseDown
        ' The press position is kept because the click handler builds the new vertex from it
        ' rather than from the click location.
        _curPos = e.Location
        ' Drawing is only true in polygon mode, and the click handler reads it to choose between
        ' adding a vertex and selecting.
        Drawing = btnPoligono.Checked
    End Sub

    ''' <summary>
    ''' A double-click in polygon mode makes a room of the outline drawn so far.
    ''' </summary>
    Private Sub Box1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Box1.MouseDoubleClick
        ' The first press of a double-click has already added its vertex through MouseClick, so
        ' the room closes on the last point clicked.
        If btnPoligono.Checked Then
            ' The new room is named from the count plus one, so with three rooms it is "Ambiente
            ' 4". Names can repeat after a deletion.
            Dim vano As New PoliVANO With {.Nome = "Ambiente " & SCHEMA.Count + 1, .Colore = Color.Black, .Spessore = 10, .Tipolinea = "Solid"}
            For Each P As PointF In curvePoints
                ' Vertices are numbered from 1 in drawing order, and each Y is kept as stored in
                ' curvePoints.
                vano.Vertici.Add(New Vertice(vano.Vertici.Count + 1, P.X, P.Y))
            Next
            SCHEMA.Add(vano)
            ' Clearing the points and the mode returns the canvas to selection, and the next click
            ' no longer adds vertices.
            curvePoints.Clear()
            Drawing = False
            btnPoligono.Checked = False
            LblMsg.Text = ""
            Box1.Invalidate()
        End If
    End Sub

    Private Sub Box1_Click(sender As Object, e As MouseEventArgs) Handles Box1.MouseClick
        ' Focus goes to the canvas so that Escape reaches Box1_KeyDown.
        Box1.Focus()

        ' Only the left button acts; other buttons leave selection and modes unchanged.
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            'Cancella selezione precedente
            For Each poli As PoliARREDO In ARREDAMENTO
                ' Each click first clears every selezionata flag. The new pick below sets it again
                ' on the chosen item only.
                poli.selezionata = False
            Next
            For Each vano As PoliVANO In SCHEMA
                vano.selezionata = False
                For Each infisso As Infisso In vano.Infissi
                    infisso.selezionata = False
                Next
            Next
            Box1.Invalidate()

            'Flag gestione disegni
            If (Drawing = True) Then
                EndPoint.X = e.X
                EndPoint.Y = e.Y
                If btnPoligono.Checked = True Then
                    Drawing = True
                    If (e.Button = Windows.Forms.MouseButtons.Left) Then
                        'IMPOSTAZIONI PER INSERIMENTO
                        'disegniamo vertici
                        Dim vertex As PointF = New PointF((_curPos.X - _Tranform.Elements(4)) / _Tranform.Elements(0), (_curPos.Y - _Tranform.Elements(5)) / _Tranform.Elements(3))
                        ' The point is stored with Y negated, here (100, -100), so the outline's Y
                        ' points up like the rooms' coordinates.
                        curvePoints.Add(New PointF(vertex.X, -vertex.Y))
                        ' StartPoint keeps the unnegated Y.
                        StartPoint.X = vertex.X
                        StartPoint.Y = vertex.Y
                    End If
                End If
            End If

            'Gestione inserimento porte (mascheraPorte gestirà le porte)
            If (btnPorte.Checked = True And DICHIARAZIONE_VARIABILI._topVano IsNot Nothing) Then
                mascheraPorte.Inserimento = True
                mascheraPorte.Modifica = False
                mascheraPorte.ShowDialog(Me)
            End If

            'Gestione inserimento finestre (mascheraFinestre gestirà le finestre)
            If (btnFinestre.Checked = True And DICHIARAZIONE_VARIABILI._topVano IsNot Nothing) Then
                ' Same as the door case, with the window dialog.
                mascheraFinistre.Inserimento = True
                mascheraFinistre.Modifica = False
                mascheraFinistre.ShowDialog(Me)
            End If

            'Selezione oggetto
            If Drawing = False Then

                ' Pan mode turns selection off.
                If (e.Button = MouseButtons.Left And btnPan.Checked = False) Then
                    ' This point in drawing units is what Interno_poligono tests below, while
                    ' HitTest3 receives the pixel point together with the scale and offset.
                    Dim pt As New PointF((CSng(e.X) - _Tranform.Elements(4)) / _Tranform.Elements(0), _
                                 (CSng(e.Y) - _Tranform.Elements(5)) / _Tranform.Elements(3))

                    ' Only the furniture reference is cleared here. _topVano and _topInfisso keep
                    ' what the last MouseMove left, so a room can still be current even when
                    ' nothing below hits.
                    DICHIARAZIONE_VARIABILI._topArredo = Nothing
                    Dim Selected As Boolean = False
                    ' The edge tolerance passed to HitTest3 is half this, 5. A centroid counts as
                    ' hit within four times it, 40 pixels.
                    Const offsetX As Single = 10.0F

                    If btnSelArredo.Checked = True Then
                        For Each poly As PoliARREDO In ARREDAMENTO
                            ' A piece highlighted by hover but not selected loses its highlight,
                            ' and Selected forces a repaint.
                            If (poly.Highlight = True And poly.selezionata = False) Then
                                Selected = True
                                poly.Highlight = False
                            End If
                            ' The first piece hit wins, in list order, and the search stops there.
                            If poly.HitTest3(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), New PointF(e.X, e.Y), offsetX / 2) Then
                                Arredo_selezionato = True
                                Vano_selezionato = False
                                DICHIARAZIONE_VARIABILI._topArredo = poly
                                Exit For
                            End If
                        Next
                    End If

                    Dim p As PointF
                    If btnSelVano.Checked = True Then
                        For Each vano As PoliVANO In SCHEMA
                            '/////Selezione baricentro/////
                            p = New PointF(vano.Posizione.X * _Tranform.Elements(0) + _Tranform.Elements(4), -vano.Posizione.Y * _Tranform.Elements(3) + _Tranform.Elements(5))
                            ' A centroid hit makes the room current but does not stop the loop, so
                            ' a later room whose outline is hit replaces it.
                            If Sqrt((e.X - p.X) ^ 2 + (e.Y - p.Y) ^ 2) <= offsetX * 4 Then
                                Box1.Cursor = Cursors.Hand
                                DICHIARAZIONE_VARIABILI._topVano = vano
                                Baricentro_selezionato = True
                            End If
                            '/////Selezione poligono////
                            For Each infisso As Infisso In vano.Infissi
                                If (infisso.Highlight = True And infisso.selezionata = False) Then
                                    Selected = True
                                    infisso.Highlight = False
                                End If
                                ' The first window or door that contains the point becomes
                                ' current. The loop then moves on to the room's outline test.
                                If infisso.Interno_poligono(pt) Then
                                    Arredo_selezionato = False
                                    Vano_selezionato = False
                                    Infisso_selezionato = True
                                    DICHIARAZIONE_VARIABILI._topInfisso = infisso
                                    Exit For
                                End If
                            Next
                            '/////Poligono vano/////
                            If vano.HitTest3(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), New PointF(e.X, e.Y), offsetX / 2) Then
                                Arredo_selezionato = False
                                Vano_selezionato = True
                                DICHIARAZIONE_VARIABILI._topVano = vano
                                Exit For
                            End If

                        Next
                    End If

                    ' The picked piece becomes highlighted and selected, and every piece that is
                    ' not highlighted loses its selected flag.
                    If DICHIARAZIONE_VARIABILI._topArredo IsNot Nothing Then
                        Selected = True
                        DICHIARAZIONE_VARIABILI._topArredo.Highlight = True
                        DICHIARAZIONE_VARIABILI._topArredo.selezionata = True
                        For Each poly As PoliARREDO In ARREDAMENTO
                            If (poly.Highlight = False) Then
                                poly.selezionata = False
                            End If
                        Next
                    End If

                    ' A current room is shown in the property grid and in the report panel. With
                    ' no room, the report panel is collapsed.
                    If DICHIARAZIONE_VARIABILI._topVano IsNot Nothing Then

                        Selected = True
                        DICHIARAZIONE_VARIABILI._topVano.Highlight = True
                        DICHIARAZIONE_VARIABILI._topVano.selezionata = True
                        For Each vano As PoliVANO In SCHEMA
                            If (vano.Highlight = False) Then
                                vano.selezionata = False
                            End If
                        Next

                        ProprietàVani.PropertyGrid1.SelectedObject = DICHIARAZIONE_VARIABILI._topVano
                        Report_vano(DICHIARAZIONE_VARIABILI._topVano)

                    Else
                        ProprietàVani.SplitContainer1.Panel2Collapsed = True
                        ProprietàVani.PropertyGrid1.SelectedObject = 0
                    End If

                    ' The current window or door is marked once per room, while each room's other
                    ' windows and doors lose selection. The grid then shows it instead of the
                    ' room.
                    For Each vano As PoliVANO In SCHEMA
                        If DICHIARAZIONE_VARIABILI._topInfisso IsNot Nothing Then
                            Selected = True
                            DICHIARAZIONE_VARIABILI._topInfisso.Highlight = True
                            DICHIARAZIONE_VARIABILI._topInfisso.selezionata = True
                            For Each infisso As Infisso In vano.Infissi
                                If (infisso.Highlight = False) Then
                                    infisso.selezionata = False
                                End If
                            Next
                            ProprietàVani.PropertyGrid1.SelectedObject = DICHIARAZIONE_VARIABILI._topInfisso
                            ProprietàVani.SplitContainer1.Panel2Collapsed = True
                        End If
                        ' In delete mode, the current window or door is removed from every room's
                        ' list. Remove does nothing where it is not present.
                        If btnCancella.Checked = True Then
                            vano.Infissi.Remove(DICHIARAZIONE_VARIABILI._topInfisso)
                        End If
                    Next

                    ' The canvas is invalidated only when a highlight or selection changed.
                    If (Selected = True) Then
                        Box1.Invalidate()
                    End If

                End If
            End If

            ' List.Remove does nothing when the item, or Nothing, is not in the list, so only a
            ' current piece or room is deleted. A click on an infisso also makes the room of the
            ' wall under it current; then only the infisso goes.
            If btnCancella.Checked = True Then
                ARREDAMENTO.Remove(DICHIARAZIONE_VARIABILI._topArredo)
                For Each vano As PoliVANO In SCHEMA
                    vano.Arredi.Remove(DICHIARAZIONE_VARIABILI._topArredo)
                Next
                If DICHIARAZIONE_VARIABILI._topInfisso Is Nothing Then SCHEMA.Remove(DICHIARAZIONE_VARIABILI._topVano)
                ProprietàVani.PropertyGrid1.SelectedObject = 0
                Box1.Invalidate()
            End If

        End If
    End Sub

    Private Sub Box1_KeyDown(sender As Object, e As KeyEventArgs) Handles Box1.KeyDown
        ' Escape leaves every mode, drops the outline being drawn, clears all selection flags and
        ' the three current references, then repaints at once.
        If (e.KeyCode = Keys.Escape) Then
            btnPoligono.Checked = False
            btnCancella.Checked = False
            btnPan.Checked = False
            btnFinestre.Checked = False
            btnPorte.Checked = False
            curvePoints.Clear()
            Drawing = False

            'Deseleziona poligoni
            For Each poli As PoliARREDO In ARREDAMENTO
                poli.selezionata = False
            Next
            For Each vano As PoliVANO In SCHEMA
                vano.selezionata = False
                For Each infisso As Infisso In vano.Infissi
                    infisso.selezionata = False
                Next
            Next

            DICHIARAZIONE_VARIABILI._topArredo = Nothing
            DICHIARAZIONE_VARIABILI._topVano = Nothing
            DICHIARAZIONE_VARIABILI._topInfisso = Nothing
            Box1.Refresh()

        End If
    End Sub

    Private Sub Slezione_automatica(sender As Object, e As MouseEventArgs) Handles Box1.MouseMove
        ' The pointer position is kept for Paint, which passes it to Draw_point to find the wall
        ' under the pointer.
        mouseCurrentPoisiton = e.Location

        ' Hover picking is off while drawing a polygon, panning or dragging. The three current
        ' references are then left as they were.
        If btnPoligono.Checked = False And btnPan.Checked = False Then
            If _dragging = False Then
                Dim pt As New PointF((CSng(e.X) - _Tranform.Elements(4)) / _Tranform.Elements(0), _
                                     (CSng(e.Y) - _Tranform.Elements(5)) / _Tranform.Elements(3))
                ' Each move starts from no current item, so a reference only survives if the
                ' pointer is still over that item.
                DICHIARAZIONE_VARIABILI._topArredo = Nothing
                DICHIARAZIONE_VARIABILI._topVano = Nothing
                DICHIARAZIONE_VARIABILI._topInfisso = Nothing

                Dim Selected As Boolean = False
                If btnSelArredo.Checked = True Then
                    For Each poly As PoliARREDO In ARREDAMENTO
                        If (poly.Highlight = True) Then
                            Selected = True
                            poly.Highlight = False
                        End If
                        Dim offsetX As Single = 10.0F

                        ' The cursor shows the hovered piece: a hand, or the delete cursor in
                        ' delete mode. Each miss resets it to the cross, so after the loop it
                        ' reflects the last piece tested.
                        If poly.HitTest3(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), New PointF(e.X, e.Y), offsetX / 2) Then
                            If btnCancella.Checked = False Then
                                Box1.Cursor = Cursors.Hand
                            End If
                            If btnCancella.Checked = True Then
                                Box1.Cursor = Cursore_cancella
                            End If
                            Arredo_selezionato = True
                            Vano_selezionato = False
                            DICHIARAZIONE_VARIABILI._topArredo = poly
                            Exit For
                        Else
                            Arredo_selezionato = False
                            Box1.Cursor = Cursors.Cross

                        End If
                    Next
                End If

                Dim p As PointF
                If btnSelVano.Checked = True Then
                    For Each vano As PoliVANO In SCHEMA
                        If (vano.Highlight = True) Then
                            Selected = True
                            vano.Highlight = False
                        End If
                        Dim offsetX As Single = 10.0F
                        p = New PointF(vano.Posizione.X * _Tranform.Elements(0) + _Tranform.Elements(4), -vano.Posizione.Y * _Tranform.Elements(3) + _Tranform.Elements(5))
                        ' A centroid hit ends the room search at once, so that room's outline and
                        ' its windows and doors are not tested.
                        If Sqrt((e.X - p.X) ^ 2 + (e.Y - p.Y) ^ 2) <= offsetX * 4 Then
                            If btnCancella.Checked = False Then
                                Box1.Cursor = Cursors.Hand
                            End If
                            If btnCancella.Checked = True Then
                                Box1.Cursor = Cursore_cancella
                            End If
                            DICHIARAZIONE_VARIABILI._topVano = vano
                            Baricentro_selezionato = True
                            Exit For
                        Else
                            Box1.Cursor = Cursors.Cross
                            Baricentro_selezionato = False
                        End If

                        ' An outline hit also ends the search before this room's windows and
                        ' doors. These are only tested for rooms whose centroid and outline both
                        ' missed.
                        If vano.HitTest3(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), New PointF(e.X, e.Y), offsetX / 2) Then
                            If btnCancella.Checked = False Then
                                Box1.Cursor = Cursors.Hand
                            End If
                            If btnCancella.Checked = True Then
                                Box1.Cursor = Cursore_cancella
                            End If
                            Arredo_selezionato = False
                            Vano_selezionato = True
                            DICHIARAZIONE_VARIABILI._topVano = vano
                            Exit For
                        Else
                            Vano_selezionato = False
                            Box1.Cursor = Cursors.Cross
                        End If

                        'Cursore interno poligono
                        For Each infisso As Infisso In vano.Infissi
                            If (infisso.Highlight = True) Then
                                Selected = True
                                infisso.Highlight = False
                            End If
                            ' A window or door counts as hovered when the point in drawing units
                            ' lies inside it or the pixel point is near its edges.
                            If infisso.Interno_poligono(pt) Or infisso.HitTest3(_Tranform.Elements(0), _Tranform.Elements(3), _Tranform.Elements(4), _Tranform.Elements(5), New PointF(e.X, e.Y), offsetX / 2) Then
                                If btnCancella.Checked = False Then
                                    Box1.Cursor = Cursors.Hand
                                End If
                                If btnCancella.Checked = True Then
                                    Box1.Cursor = Cursore_cancella
                                End If
                                Arredo_selezionato = False
                                Vano_selezionato = False
                                Infisso_selezionato = True
                                DICHIARAZIONE_VARIABILI._topInfisso = infisso
                                Exit For
                            Else
                                Infisso_selezionato = False
                                Box1.Cursor = Cursors.Cross
                            End If
                        Next
                    Next
                End If

                ' Each current item is highlighted for Paint, and more than one can be highlighted
                ' at the same time.
                If DICHIARAZIONE_VARIABILI._topArredo IsNot Nothing Then
                    Selected = True
                    DICHIARAZIONE_VARIABILI._topArredo.Highlight = True
                End If
                If DICHIARAZIONE_VARIABILI._topVano IsNot Nothing Then
                    Selected = True
                    DICHIARAZIONE_VARIABILI._topVano.Highlight = True
                End If
                If DICHIARAZIONE_VARIABILI._topInfisso IsNot Nothing Then
                    Selected = True
                    DICHIARAZIONE_VARIABILI._topInfisso.Highlight = True
                End If

                If (Selected = True) Then

                    Box1.Refresh()
                End If
            End If

        End If
        ' The canvas is repainted on every move, whatever was found, so the wall marker from
        ' Draw_point follows the pointer.
        Box1.Refresh()
    End Sub

    ''' <summary>
    ''' Report_vano fills the side panel: it expands the panel, shows the room's area, and shows "-"
    ''' for the ratio unless the room has window area.
    ''' </summary>
    Public Sub Report_vano(ByRef vano As PoliVANO)
        ProprietàVani.SplitContainer1.Panel2Collapsed = False
        ProprietàVani.lblArea.Text = CStr(vano.Area) & " mq"
        ProprietàVani.lblRAI.Text = "-"
        'Calcolo refs
        If vano.Infissi.Count <> 0 Then
            ' Only items whose Tipo is "Finestra" add their Superficie, so doors do not count
            ' toward the ratio.
            Dim area_refs As Single
            For Each finestra As Infisso In vano.Infissi
                If finestra.Tipo = "Finestra" Then area_refs += finestra.Superficie
            Next
            If area_refs <> 0 Then
                Dim RAI As Integer
                ' The quotient is rounded up: 20 mq of floor with 3 mq of windows gives 6.67, shown
                ' as 1/7 OK, and with 2 mq gives 1/10, flagged. Only a quotient up to 8 passes.
                RAI = Math.Ceiling(vano.Area / area_refs)
                If RAI <= 8 Then
                    ProprietàVani.lblRAI.ForeColor = Color.Green
                    ProprietàVani.lblRAI.Text = "1/" & CStr(RAI) & " OK"
                Else
                    ProprietàVani.lblRAI.ForeColor = Color.Red
                    ProprietàVani.lblRAI.Text = "1/" & CStr(RAI) & " < 1/8 - ATTENZIONE!"
                End If
            End If
        End If
    End Sub

    Private Sub Assegna_arredi()
        'Deseleziona colori
        For Each arredo As PoliARREDO In ARREDAMENTO
            ' All furniture goes back to black first, so a piece that is no longer inside any room
            ' loses its old room colour.
            For Each poli In arredo.Polilinee
                poli.Colore = Color.Black
            Next
        Next

        For Each vano As PoliVANO In SCHEMA
            ' Each room's Arredi is rebuilt from scratch. A piece that Contiene accepts in several
            ' rooms is listed in each, and it keeps the colour of the last room in SCHEMA order.
            vano.Arredi.Clear()
            For Each arredo As PoliARREDO In ARREDAMENTO
                If vano.Contiene(arredo) Then
                    vano.Arredi.Add(arredo)
                    For Each poli In arredo.Polilinee
                        poli.Colore = vano.Colore
                    Next
                End If
            Next
        Next
    End Sub

    Private Sub Preview_dxf(ByVal textFile As String)
        Dim pcode As String = "0"
        Dim value As String = "0"

        theSourceFile = New FileInfo(textFile)

        Dim dxfFile As StreamReader = theSourceFile.OpenText

        ' The preview piece is built apart and is not added to ARREDAMENTO.
        Arredo_preview = New PoliARREDO()
        'this part reads through the file
        Do
            GetLineCouple(dxfFile, pcode, value)
            ' After the entity name, four more pairs are read. The value of the fourth pair is
            ' compared with "USO", so this works for files that write their entities in that
            ' order.
            If pcode = "0" And value = "LWPOLYLINE" Then
                'Leggo tutto il blocco
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)

                ' Polylines marked "USO" are left out of the preview; the other polylines are read
                ' and drawn in black.
                If value <> "USO" Then
                    Dim poli As Polilinea = New Polilinea
                    poli.Colore = Color.Black
                    poli.Spessore = 0.001
                    LWPolylineModule(dxfFile, poli)
                    Arredo_preview.Polilinee.Add(poli)
                End If

            End If
            If pcode = "0" And value = "POLYLINE" Then
                'Leggo tutto il blocco
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)

                If value <> "USO" Then
                    Dim poli As Polilinea = New Polilinea
                    poli.Colore = Color.Black
                    poli.Spessore = 0.001
                    PolylineModule(dxfFile, poli)
                    Arredo_preview.Polilinee.Add(poli)
                End If
            End If
        Loop While value <> "EOF" AndAlso value IsNot Nothing
        'release resources
        dxfFile.DiscardBufferedData()
        theSourceFile = Nothing
        dxfFile.Close()
    End Sub

    Private Sub Importa_dxf(ByVal textFile As String)
        Dim pcode As String = "0"
        Dim value As String = "0"

        theSourceFile = New FileInfo(textFile)

        ' Opening is guarded: a missing file and any other opening error each show a message and
        ' import nothing.
        Dim dxfFile As StreamReader = Nothing
        Try
            'Apre file
            dxfFile = theSourceFile.OpenText
        Catch ex As FileNotFoundException
            MessageBox.Show(ex.FileName.ToString & " File DXF non trovato!")
            Exit Sub
        Catch
            MessageBox.Show("Errore di importazione o file DXF in uso!")
            Exit Sub
        End Try

        Dim arredo As PoliARREDO = New PoliARREDO()
        ' The file's extension is cut off to name the piece, so "Tavolo.dxf" gives "Tavolo".
        arredo.Nome = theSourceFile.Name.Substring(0, theSourceFile.Name.Length - 4)
        'this part reads through the file
        Do
            GetLineCouple(dxfFile, pcode, value)
            If pcode = "0" And value = "LWPOLYLINE" Then
                'Leggo tutto il blocco
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)

                ' Polylines marked "USO" go into Ingombro in green as the piece's footprint; the
                ' others go into Polilinee in black as its outline.
                If value = "USO" Then
                    Dim poli As Polilinea = New Polilinea
                    poli.Colore = Color.Green
                    poli.Spessore = 0.001
                    LWPolylineModule(dxfFile, poli)
                    arredo.Ingombro.Add(poli)
                Else
                    Dim poli As Polilinea = New Polilinea
                    poli.Colore = Color.Black
                    poli.Spessore = 0.001
                    LWPolylineModule(dxfFile, poli)
                    arredo.Polilinee.Add(poli)
                End If
            End If
            If pcode = "0" And value = "POLYLINE" Then
                'Leggo tutto il blocco
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)
                GetLineCouple(dxfFile, pcode, value)

                If value = "USO" Then
                    Dim poli As Polilinea = New Polilinea
                    poli.Colore = Color.Green
                    poli.Spessore = 0.001
                    PolylineModule(dxfFile, poli)
                    arredo.Ingombro.Add(poli)
                Else
                    Dim poli As Polilinea = New Polilinea
                    poli.Colore = Color.Black
                    poli.Spessore = 0.001
                    PolylineModule(dxfFile, poli)
                    arredo.Polilinee.Add(poli)
                End If
            End If
        Loop While value <> "EOF" AndAlso value IsNot Nothing
        'release resources
        dxfFile.DiscardBufferedData()
        theSourceFile = Nothing
        dxfFile.Close()

        ' The piece joins ARREDAMENTO only after the whole file has been read, and it is not
        ' assigned to any room here.
        ARREDAMENTO.Add(arredo)
    End Sub

    Private Sub GetLineCouple(ByVal theReader As StreamReader, ByRef line1 As String, ByRef line2 As String)
        Dim cultureInfo As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Dim decimalSeperator As String

        decimalSeperator = cultureInfo.NumberFormat.CurrencyDecimalSeparator

        ' mark empty lines so the reader doesn't consider it the end of the file
        line1 = (line2 = "")
        If theReader Is Nothing Then Exit Sub

        'read line 1
        line1 = theReader.ReadLine()
        If line1 IsNot Nothing Then
            line1 = line1.Trim
            line1 = line1.Replace(".", decimalSeperator(0))
        End If

        'read line2
        line2 = theReader.ReadLine()
        If line2 IsNot Nothing Then
            line2 = line2.Trim
            line2 = line2.Replace(".", decimalSeperator(0))
        End If
    End Sub
    ''' <summary>
    ''' Code 90 gives the vertex count, each 10 sets X and each 20 adds a vertex with the last X, so
    ''' X must come before Y. Reading stops once that many vertices are added, or at the end of the
    ''' file; with no 90 before the first 20 it stops after one. Numbering starts at 1.
    ''' </summary>
    Private Sub LWPolylineModule(ByVal reader As StreamReader, ByVal poli As Polilinea)
        'Variabili di comodo
        Dim schemavertex As Integer
        Dim pcode As String = "0"
        Dim value As String = "0"
        Dim numVertici As Integer
        Dim pflags As Integer
        Dim X As Double = 0
        Dim Y As Double = 0

        schemavertex = 0

        'Legge polilinea
        numVertici = 1
        pflags = 0
        Do
            GetLineCouple(reader, pcode, value)
            If pcode = "90" Then
                ' The count comes from code 90, so a polyline whose 90 comes after its first
                ' vertex stops at one vertex.
                numVertici = Convert.ToInt32(value)
            End If
            If pcode = "70" Then
                pflags = Convert.ToInt32(value)
            End If
            If pcode = "10" Then
                ' X is kept until the next code 10, so a code 20 without a new X reuses the
                ' previous one.
                X = Convert.ToDouble(value)
            End If
            If pcode = "20" Then
                Y = Convert.ToDouble(value)
                schemavertex = schemavertex + 1
                poli.Vertici.Add(New Vertice(schemavertex, X, Y))
            End If
        Loop While schemavertex < numVertici AndAlso value IsNot Nothing
        'Fine legge polilinea
    End Sub
    ''' <summary>
    ''' Collects a vertex at every code 20 until the polyline's SEQEND, a pair whose value is
    ''' "ENDSEC" or the end of the file. Numbering starts at 2, and the ending pair is consumed.
    ''' </summary>
    Private Sub PolylineModule(ByVal reader As StreamReader, ByVal poli As Polilinea)
        'Variabili di comodo
        Dim numVertici As Integer
        Dim pcode As String = "0"
        Dim value As String = "0"
        Dim X1 As Double = 0
        Dim Y1 As Double = 0

        numVertici = 1
        Do
            GetLineCouple(reader, pcode, value)
            ' Every code 20 before the end marker adds a vertex, whatever entity it belongs to. X1
            ' carries over like X in LWPolylineModule.
            If pcode = "10" Then
                X1 = Convert.ToDouble(value)
            End If
            If pcode = "20" Then
                Y1 = Convert.ToDouble(value)
                numVertici = numVertici + 1
                poli.Vertici.Add(New Vertice(numVertici, X1, Y1))
            End If
        Loop Until (pcode = "0" AndAlso value = "SEQEND") OrElse value = "ENDSEC" OrElse value Is Nothing
    End Sub

    Private Sub TrackBar1_MouseDown(sender As Object, e As MouseEventArgs) Handles TrackBar1.MouseDown
        ' The value at the press is the reference for every scroll step until the next press.
        posTrac = TrackBar1.Value
    End Sub

    Private Sub TrackBar1_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBar1.MouseUp
        ' Focus goes back to the canvas so that keys such as Escape reach Box1_KeyDown.
        Box1.Focus()
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' The direction is measured from the value at the press, not from the previous step.
        ' Pressing at 5 and moving to 4 zooms out, while moving back to 5 gives zero and zooms in.
        If TrackBar1.Value - posTrac < 0 Then
            _ZoomActions.ZoomLess()
        Else
            _ZoomActions.ZoomPlus()
        End If
    End Sub
End Class
