' Handles the toolbar, tree and form events of a form that draws rooms in Box1, and stores each
' room as its own XML file. Rooms are kept in SCHEMA and loose furniture in ARREDAMENTO; the
' clear, open and close handlers empty both lists, and the view handlers reset PanX and PanY
' before calling _ZoomActions.ZoomAll on _Rectangle. Saving rooms starts in
' btnSalvaAmbiente_Click, which checks for repeated names and existing files and then calls
' SALVA_ambiente once per room; after that, Crea_sommario_AMBIENTI rebuilds the room tree from the
' files in the AMBIENTI folder. Whole layouts go through SALVATAGGIO_SCHEMI and LETTURA_SCHEMI
' instead, and Crea_sommario_SCHEDE lists each room with its infissi and furniture.
Partial Public Class ArchiLAB
    Inherits System.Windows.Forms.Form

#Region "salva ambienti - rimosso"
    ''' <summary>
    ''' Builds one DataSet with every table for the room and writes it only once all tables are
    ''' filled. Ambiente gets one row and Vertici one row per room vertex. Each PoliARREDO number i
    ''' adds Arredo i, Vertici i and Ingombro i, and each Infisso number j adds Infisso j,
    ''' Vertici_INF j and Ingombro_INF j. So a room with two furniture pieces and one infisso gives
    ''' 2 + 6 + 3 = 11 tables.
    ''' </summary>
    Private Sub SALVA_ambiente(ByVal VN As PoliVANO)
        ' salva il dataset "INPUT" in formato xml, che contiene tutte le informazioni relative al poligono
        '-----------------------------------------------------------------
        Dim dataSet1 As New System.Data.DataSet
        dataSet1.DataSetName = "INPUT"

        ' Any exception while the tables are filled shows a message and returns before WriteXml,
        ' so no file is written; an error from WriteXml itself is outside the Try and reaches the
        ' caller.
        Try
            '-------------------------------------------------------------salvo le primitive che formano il vano -
            dataSet1.Tables.Add("Ambiente")
            ' Every table starts with a column "0", and index 0 of every row array is left unset,
            ' so the data begins in the second column; each array is sized to match, e.g. str(6)
            ' has seven slots for the seven columns.
            dataSet1.Tables("Ambiente").Columns.Add("0")
            dataSet1.Tables("Ambiente").Columns.Add("Nome")
            dataSet1.Tables("Ambiente").Columns.Add("Colore")
            dataSet1.Tables("Ambiente").Columns.Add("Spessore")
            dataSet1.Tables("Ambiente").Columns.Add("Tipolinea")
            dataSet1.Tables("Ambiente").Columns.Add("N_Arredi")
            dataSet1.Tables("Ambiente").Columns.Add("N_Infissi")

            Dim str(6) As String
            str(1) = VN.Nome
            ' The colour is stored as its ARGB integer, which keeps the alpha value along with
            ' red, green and blue.
            str(2) = CStr(VN.Colore.ToArgb)
            str(3) = CStr(VN.Spessore)
            str(4) = VN.Tipolinea
            ' These counts equal the number of Arredo and Infisso table sets written further down.
            str(5) = VN.Arredi.Count.ToString
            str(6) = VN.Infissi.Count.ToString
            dataSet1.Tables("Ambiente").Rows.Add(str)

            dataSet1.Tables.Add("Vertici")
            dataSet1.Tables("Vertici").Columns.Add("0")
            dataSet1.Tables("Vertici").Columns.Add("X")
            dataSet1.Tables("Vertici").Columns.Add("Y")
            Dim str2(2) As String
            ' str2 is refilled for each vertex, and each Rows.Add takes the values present at that
            ' call, so rows follow the order of VN.Vertici.
            For Each V As Vertice In VN.Vertici
                str2(1) = CStr(V.X)
                str2(2) = CStr(V.Y)
                dataSet1.Tables("Vertici").Rows.Add(str2)
            Next

            '------------------------------------------------------  salvo i tavoli inseriti in sala
            Dim i As Integer = 1
            ' i numbers the furniture from 1 and is appended to the table names, so the first
            ' piece writes Arredo1, Vertici1 and Ingombro1; the room's own vertex table is plain
            ' Vertici, so the names never clash.
            For Each A As PoliARREDO In VN.Arredi
                'crea tabella 
                dataSet1.Tables.Add("Arredo" & CStr(i))
                'gestione delle colonne
                dataSet1.Tables("Arredo" & CStr(i)).Columns.Add("0")
                dataSet1.Tables("Arredo" & CStr(i)).Columns.Add("Numero")
                dataSet1.Tables("Arredo" & CStr(i)).Columns.Add("Nome")
                dataSet1.Tables("Arredo" & CStr(i)).Columns.Add("N_polilinee")
                'popola la prima riga
                Dim str1(3) As String
                str1(1) = CStr(i)
                str1(2) = A.Nome
                str1(3) = CStr(A.Polilinee.Count)
                dataSet1.Tables("Arredo" & CStr(i)).Rows.Add(str1)

                'crea tabella inerente alla lista di polilinee
                dataSet1.Tables.Add("Vertici" & CStr(i))
                'gestione delle colonne
                dataSet1.Tables("Vertici" & CStr(i)).Columns.Add("0")
                dataSet1.Tables("Vertici" & CStr(i)).Columns.Add("Polilinea")
                dataSet1.Tables("Vertici" & CStr(i)).Columns.Add("X")
                dataSet1.Tables("Vertici" & CStr(i)).Columns.Add("Y")
                'popola tabella inerente alla lista di polilinee
                Dim k As Integer = 1
                ' k restarts at 1 for each piece and tags which polyline a vertex row belongs to:
                ' polylines of 3 and 4 vertices give seven rows with Polilinea 1,1,1,2,2,2,2.
                For Each POLI As Polilinea In A.Polilinee
                    Dim str3(3) As String
                    For Each V As Vertice In POLI.Vertici
                        str3(1) = CStr(k)
                        str3(2) = CStr(V.X)
                        str3(3) = CStr(V.Y)
                        dataSet1.Tables("Vertici" & CStr(i)).Rows.Add(str3)
                    Next
                    ' k grows after each polyline even when it has no vertices, so an empty second
                    ' polyline makes the third one's rows carry 3 with no rows carrying 2.
                    k = k + 1
                Next

                '---------------------------------------------------- salva l'ingombro alla quota 0
                dataSet1.Tables.Add("Ingombro" & CStr(i))
                'gestione delle colonne
                dataSet1.Tables("Ingombro" & CStr(i)).Columns.Add("0")
                dataSet1.Tables("Ingombro" & CStr(i)).Columns.Add("X")
                dataSet1.Tables("Ingombro" & CStr(i)).Columns.Add("Y")
                Dim str4(2) As String
                ' All polylines in A.Ingombro go into one table without a polyline number, so
                ' their vertices are simply concatenated in order.
                For Each P As Polilinea In A.Ingombro
                    For Each V As Vertice In P.Vertici
                        str4(1) = CStr(V.X)
                        str4(2) = CStr(V.Y)
                        dataSet1.Tables("Ingombro" & CStr(i)).Rows.Add(str4)
                    Next
                Next

                i = i + 1
            Next

            '----------------------------------------------------------- salvo gli infissi inseriti in sala
            Dim j As Integer = 1
            ' j numbers the infissi from 1 on its own, independent of i, so Arredo1 and Infisso1
            ' can both exist.
            For Each AA As Infisso In VN.Infissi
                'crea tabella 
                dataSet1.Tables.Add("Infisso" & CStr(j))
                'gestione delle colonne
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("0")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Numero")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Nome")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("N_polilinee")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Posizione")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Vertice1")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Xv1")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Yv1")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Vertice2")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Xv2")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Yv2")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Larghezza")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Altezza")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Davanzale")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("NroAnte")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Apertura")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Verso")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Angolo")
                dataSet1.Tables("Infisso" & CStr(j)).Columns.Add("Tipo")

                'popola la prima riga
                Dim str1(18) As String
                ' The 18 values fill Numero through Tipo in the order the columns were added; any
                ' column added or moved needs the same change here.
                str1(1) = CStr(j)
                str1(2) = AA.Nome
                str1(3) = CStr(AA.Polilinee.Count)
                str1(4) = CStr(AA.Posizione)
                ' Each end vertex is stored both by its N_ro and by its coordinates.
                str1(5) = CStr(AA.Vertice1.N_ro)
                str1(6) = CStr(AA.Vertice1.X)
                str1(7) = CStr(AA.Vertice1.Y)
                str1(8) = CStr(AA.Vertice2.N_ro)
                str1(9) = CStr(AA.Vertice2.X)
                str1(10) = CStr(AA.Vertice2.Y)
                str1(11) = CStr(AA.Larghezza)
                str1(12) = CStr(AA.Altezza)
                str1(13) = CStr(AA.Davanzale)
                str1(14) = CStr(AA.NroAnte)
                str1(15) = CStr(AA.Apertura)
                str1(16) = CStr(AA.Verso)
                str1(17) = CStr(AA.Angolo)
                str1(18) = AA.Tipo

                dataSet1.Tables("Infisso" & CStr(j)).Rows.Add(str1)

                'crea tabella inerente alla lista di polilinee
                dataSet1.Tables.Add("Vertici_INF" & CStr(j))
                'gestione delle colonne
                dataSet1.Tables("Vertici_INF" & CStr(j)).Columns.Add("0")
                dataSet1.Tables("Vertici_INF" & CStr(j)).Columns.Add("Polilinea")
                dataSet1.Tables("Vertici_INF" & CStr(j)).Columns.Add("X")
                dataSet1.Tables("Vertici_INF" & CStr(j)).Columns.Add("Y")
                dataSet1.Tables("Vertici_INF" & CStr(j)).Columns.Add("Colore")
                dataSet1.Tables("Vertici_INF" & CStr(j)).Columns.Add("Spessore")


                'popola tabella inerente alla lista di polilinee
                Dim k As Integer = 1
                ' Unlike the furniture vertex table, each row here repeats its polyline's colour
                ' and thickness, so a polyline with 4 vertices writes its colour four times.
                For Each POLI As Polilinea In AA.Polilinee
                    Dim str3(5) As String
                    For Each V As Vertice In POLI.Vertici
                        str3(1) = CStr(k)
                        str3(2) = CStr(V.X)
                        str3(3) = CStr(V.Y)
                        str3(4) = CStr(POLI.Colore.ToArgb)
                        str3(5) = CStr(POLI.Spessore)
                        dataSet1.Tables("Vertici_INF" & CStr(j)).Rows.Add(str3)
                    Next
                    k = k + 1
                Next

                '---------------------------------------------------- salva l'ingombro alla quota 0
                dataSet1.Tables.Add("Ingombro_INF" & CStr(j))
                'gestione delle colonne
                dataSet1.Tables("Ingombro_INF" & CStr(j)).Columns.Add("0")
                dataSet1.Tables("Ingombro_INF" & CStr(j)).Columns.Add("X")
                dataSet1.Tables("Ingombro_INF" & CStr(j)).Columns.Add("Y")
                Dim str4(2) As String
                ' Here Ingombro is a single polyline, so its vertices go straight into the table.
                For Each V As Vertice In AA.Ingombro.Vertici
                    str4(1) = CStr(V.X)
                    str4(2) = CStr(V.Y)
                    dataSet1.Tables("Ingombro_INF" & CStr(j)).Rows.Add(str4)
                Next

                j = j + 1
            Next

        Catch ex As Exception
            MsgBox("Errore nel salvataggio degli ambienti!")
            Exit Sub
        End Try
        ' VN.Nome becomes the file name, so two rooms with the same name target one file and the
        ' later call replaces the earlier one.
        dataSet1.WriteXml(Cartella_dati & "\ARCHILAB\AMBIENTI\" & VN.Nome & ".xml")
    End Sub
    Private Sub btnSalvaAmbiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaAmbiente.Click

        ' With no rooms nothing is saved, but the tree is still rebuilt below.
        If SCHEMA.Count <> 0 Then

            ' CONTROLLO SE CI SONO NOMI UGUALI ALL'INTERNO DELL'ELENCO
            '----------------------------------------------------------
            Dim due_nomi_uguali As Boolean = False

            ' Every pair of entries is compared, so a duplicate is reported wherever the two
            ' rooms sit in the list. With a single room the loop does not run.
            For i As Integer = 1 To SCHEMA.Count - 1
                For h As Integer = 0 To i - 1
                    If SCHEMA(h).Nome = SCHEMA(i).Nome Then
                        due_nomi_uguali = True
                        ' Exit For leaves only the inner loop; the check after it ends the outer
                        ' loop as well. Names A, B, A stop at i = 2, h = 0.
                        Exit For
                    End If
                Next
                If due_nomi_uguali Then Exit For
            Next

            If due_nomi_uguali Then
                ' Button2 makes No the default, so pressing Enter cancels the whole save.
                Dim res23 As DialogResult = MessageBox.Show("Continuare?", "Ambienti con lo stesso nome:", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation,
                                                            MessageBoxDefaultButton.Button2)
                If res23 <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If

            '' CONTROLLO SE CI SONO STATI CON LO STESSO NOME SU FILE
            ''----------------------------------------------------------
            For Each d1 As PoliVANO In SCHEMA
                ' The path is built exactly as in SALVA_ambiente, so this checks the very file
                ' that would be written.
                Dim percorso1 As String = Cartella_dati & "\ARCHILAB\AMBIENTI\" & d1.Nome & ".xml"
                If FileEsiste1(percorso1) Then
                    ' chiede conferma per la sovrascrittura
                    Dim res23 As DialogResult = MessageBox.Show("Sovrascrivere?", d1.Nome & " già in archivio:", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation,
                                                                MessageBoxDefaultButton.Button2)
                    ' Answering No skips only this room; the loop goes on with the next one.
                    If res23 = Windows.Forms.DialogResult.Yes Then
                        SALVA_ambiente(d1)
                        ' The second tab page is brought forward after each room that is actually
                        ' saved.
                        TabControl1.SelectedTab = Me.TabControl1.TabPages(1)
                    End If
                Else
                    ' nome libero
                    SALVA_ambiente(d1)
                    TabControl1.SelectedTab = Me.TabControl1.TabPages(1)
                End If
                '-------------------------------
            Next d1
        End If
        ' The tree is rebuilt from disk, so it shows the files in the folder, including rooms
        ' saved earlier that are not on screen.
        Crea_sommario_AMBIENTI()
    End Sub
    Private Sub Crea_sommario_AMBIENTI()
        Sommario_AMBIENTI.Nodes.Clear()
        ' The folder must exist, since GetFiles throws DirectoryNotFoundException otherwise; this
        ' runs at load and after every room save.
        Dim dir As New System.IO.DirectoryInfo(DICHIARAZIONE_VARIABILI.Cartella_dati & "\ARCHILAB\AMBIENTI\")
        For Each files As System.IO.FileInfo In dir.GetFiles("*.xml")
            ' The node text is the room name, the file name without its ".xml" extension.
            Sommario_AMBIENTI.Nodes.Add(files.Name.Substring(0, files.Name.Length - 4))
        Next
    End Sub
#End Region

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' On OK both lists are emptied, so all rooms and all furniture go at once.
        If MsgBox("Cancellare tutti gli ambienti e gli arredi presenti?", vbCritical + vbQuestion + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ARREDAMENTO.Clear()
            SCHEMA.Clear()
            ' Box1 repaints from the emptied lists, and the three tool buttons are unchecked so
            ' none of those tools stays selected.
            Box1.Invalidate()
            btnCancella.Checked = False
            btnPan.Checked = False
            btnPoligono.Checked = False
        End If
    End Sub
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        ' Box1's drawing is captured as a bitmap and handed to the clipboard.
        Dim bmp As Bitmap = Module3.Hardcopy.CreateBitmap(Me.Box1)
        Clipboard.SetImage(bmp)
        ' Not disposed: under Mono the clipboard keeps this bitmap and reads it at each request.
    End Sub

    Private Sub btnSchede_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchede.Click
        ' The checked state decides whether the second pane is shown; it is filled afresh each
        ' time it opens.
        If btnSchede.Checked Then
            Me.SplitContainer4.Panel2Collapsed = False
            Me.Crea_sommario_SCHEDE()
        Else
            Me.SplitContainer4.Panel2Collapsed = True
        End If
        ' And evaluates both counts; the view is refit to _Rectangle only when something is drawn,
        ' since showing or hiding the pane changes the drawing area.
        If ARREDAMENTO.Count = 0 And SCHEMA.Count = 0 Then Exit Sub
        PanX = 0
        PanY = 0
        _ZoomActions.ZoomAll(_Rectangle)
    End Sub
    ''' <summary>
    ''' One node per room, with its area, holding its windows and doors, then its furniture.
    ''' </summary>
    Private Sub Crea_sommario_SCHEDE()
        ' Nodes are cleared first so repeated clicks do not duplicate the list.
        Sommario_schede.Nodes.Clear()
        For Each vano As PoliVANO In SCHEMA
            ' CStr formats the area with the current culture's decimal separator.
            Dim nodo As TreeNode = Sommario_schede.Nodes.Add(vano.Nome & " - " & CStr(vano.Area) & " mq")
            For Each infisso As Infisso In vano.Infissi
                nodo.Nodes.Add(infisso.Nome)
            Next
            For Each arredo As PoliARREDO In vano.Arredi
                nodo.Nodes.Add(arredo.Nome)
            Next
        Next
    End Sub

    Private Sub ArchiLAB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Show(Me) makes this form the owner of the properties window, so it stays in front of the
        ' form and closes with it below.
        ProprietàVani.Show(Me)
        ' The angle the rotate buttons read, as BARICENTRI sets it.
        txtAngolo.Text = 90
        ' The stored room tree is filled as soon as the form loads.
        Crea_sommario_AMBIENTI()
    End Sub
    Private Sub ArchiLAB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Both shared lists are emptied when the form closes; the preview's polylines are cleared
        ' only when a preview exists.
        SCHEMA.Clear()
        ARREDAMENTO.Clear()
        ProprietàVani.Close()
        If Arredo_preview IsNot Nothing Then Arredo_preview.Polilinee.Clear()
    End Sub
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoligono.Click
        ' Starting or stopping polygon mode drops _topVano and deselects every room.
        _topVano = Nothing
        deseleziona_tutte()
        If btnPoligono.Checked Then
            LblMsg.Text = "Doppio click per creare l'ambiente."
            ' Polygon mode and the delete tool are kept exclusive by unchecking delete.
            btnCancella.Checked = False
        End If
    End Sub
    Private Sub ToolStripButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        aggiorna_cursore()
    End Sub

    Private Sub btnFinestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinestre.Click
        ' Windows and doors are kept exclusive; unchecking one leaves both unchecked.
        If btnFinestre.Checked Then btnPorte.Checked = False
    End Sub

    Private Sub btnPorte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPorte.Click
        If btnPorte.Checked Then btnFinestre.Checked = False
    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Any exception from the refit is swallowed, so moving the splitter never shows an error.
        Try
            PanX = 0
            PanY = 0
            _ZoomActions.ZoomAll(_Rectangle)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AntialiasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AntialiasToolStripMenuItem.Click
        Me.Box1.Invalidate()
    End Sub
    Private Sub btnZoomTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomTutto.Click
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
    Private Sub btnPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan.Click
        If btnPan.Checked Then
            ' Unchecking pan calls Annulla_zoom and puts the cross cursor back on Box1.
            _ZoomActions.Pan()
        Else
            _ZoomActions.Annulla_zoom()
            Me.Box1.Cursor = Cursors.Cross
        End If
    End Sub
    Private Sub txtPasso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasso.TextChanged
        Try
            ' 0 becomes 0.1 and a negative value its opposite: typing -2 sets "2", which raises
            ' this event again and stores 2. Text that is not a number throws, is caught, and
            ' leaves passo_griglia2 unchanged.
            If CDbl(txtPasso.Text) = 0 Then txtPasso.Text = 0.1
            If CDbl(txtPasso.Text) < 0 Then txtPasso.Text = -1 * CDbl(txtPasso.Text)
            passo_griglia2 = CSng(txtPasso.Text)
            Refresh()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAngolo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAngolo.TextChanged
        Try
            ' Only the sign is corrected: -45 becomes 45, while 0 and non-numeric text are left as
            ' typed.
            If CDbl(txtAngolo.Text) < 0 Then txtAngolo.Text = -1 * CDbl(txtAngolo.Text)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub deseleziona_tutte()
        For Each PL As PoliVANO In SCHEMA
            PL.selezionata = False
        Next
    End Sub
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Avvia_tastiera("\PiliKeyboard.exe")
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Same pattern as btnSchede_Click, but for the first pane of SplitContainer1.
        If ToolStripButton2.Checked Then
            Me.SplitContainer1.Panel1Collapsed = False
        Else
            Me.SplitContainer1.Panel1Collapsed = True
        End If
        If ARREDAMENTO.Count = 0 And SCHEMA.Count = 0 Then Exit Sub
        PanX = 0
        PanY = 0
        _ZoomActions.ZoomAll(_Rectangle)
    End Sub
    Private Sub ArchiLAB_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any exception from the refit is swallowed, so resizing never shows an error.
        Try
            PanX = 0
            PanY = 0
            _ZoomActions.ZoomAll(_Rectangle)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        ' This changes the process's current directory, which affects every later relative path,
        ' not only this dialog.
        Environment.CurrentDirectory = Cartella_dati

        Dim dialogSave As New SaveFileDialog

        dialogSave.Filter = "DataSet (*.xml)|*.xml|Tutti i file (*.*)|*.*"
        ' Nothing is written when the dialog is cancelled.
        If dialogSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            SALVATAGGIO_SCHEMI(dialogSave.FileName)
        End If
    End Sub
    Private Sub btnApri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApri.Click
        Dim dialogOpen As New OpenFileDialog
        dialogOpen.InitialDirectory = Cartella_dati
        dialogOpen.Filter = "DataSet (*.xml)|*.xml|Tutti i file (*.*)|*.*"
        ' The layout read replaces the one on screen.
        If dialogOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Both lists are emptied before reading, so the file's content does not add to what
            ' was on screen.
            SCHEMA.Clear()
            ARREDAMENTO.Clear()
            LETTURA_SCHEMI(dialogOpen.FileName)
            Box1.Invalidate()
        End If
    End Sub
End Class
