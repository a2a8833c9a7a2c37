' Reads a room-layout scheme from an XML file into in-memory rooms and writes those rooms out as a
' DXF drawing. LETTURA_SCHEMI loads the file into a DataSet and walks tables named by room and
' item number. From them it builds PoliVANO rooms with their furniture and openings, appending
' each room to SCHEMA and each furniture item to ARREDAMENTO. The export button asks for a target
' path, then DXF_Schema walks SCHEMA and writes room outlines, furniture polylines, opening
' polylines, opening footprints and one text label per room. All writers share the file number
' from FreeFile, and geometry writers also share a running handle counter, so they may only be
' called between FileOpen and FileClose, after dxf_open_file_schema.
Partial Public Class ArchiLAB
    Inherits System.Windows.Forms.Form

    'Variabili ARCHITETTONICO 

    Private Sub LETTURA_SCHEMI(ByVal FILENAME As String)
        ' Any failure inside, such as a missing table or row or a cell that will not convert, ends
        ' in the single Catch. Nothing is rolled back, so rooms already added to SCHEMA and
        ' furniture already added to ARREDAMENTO stay.
        Try
            Dim dataset As New DataSet()
            Dim nr_amb, indice, nr_arredo, nr_infissi As Integer
            Dim settings As New System.Xml.XmlReaderSettings()
            ' Ignoring the DTD and clearing the resolver keeps the reader from loading external
            ' DTDs or entities while ReadXml infers tables from element names.
            settings.DtdProcessing = System.Xml.DtdProcessing.Ignore
            settings.XmlResolver = Nothing
            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(FILENAME, settings)
                dataset.ReadXml(reader)
            End Using
            ' The room count is cell (0,0) of "Numero_ambienti". A count of 0 skips the loop and
            ' leaves SCHEMA unchanged.
            nr_amb = dataset.Tables("Numero_ambienti").Rows(0)(0)
            For indice = 1 To nr_amb
                Dim NewSpazio As New PoliVANO
                Dim indice_ambiente, indice_vertice, indice_arredo, indice_polilinea, indice_infisso As Integer
                NewSpazio = New PoliVANO
                ' Room data comes from table "Ambiente" & indice, e.g. "Ambiente3" for the third
                ' room. Row 0 columns 0–5 hold Nome, packed ARGB colour, Spessore, Tipolinea,
                ' furniture count and opening count.
                NewSpazio.Nome = dataset.Tables("Ambiente" & indice).Rows(0)(0)
                NewSpazio.Colore = Color.FromArgb(dataset.Tables("Ambiente" & indice).Rows(0)(1))
                NewSpazio.Spessore = dataset.Tables("Ambiente" & indice).Rows(0)(2)
                NewSpazio.Tipolinea = dataset.Tables("Ambiente" & indice).Rows(0)(3)
                ' Room vertices are numbered from 1 in table row order. The loop counter is
                ' 1-based, so the row index is indice_ambiente - 1, and columns 0 and 1 are passed
                ' after the running number.
                indice_vertice = 1
                For indice_ambiente = 1 To dataset.Tables("Vertici" & indice).Rows.Count
                    NewSpazio.Vertici.Add(New Vertice(indice_vertice, dataset.Tables("Vertici" & indice).Rows(indice_ambiente - 1)(0), dataset.Tables("Vertici" & indice).Rows(indice_ambiente - 1)(1)))
                    indice_vertice += 1
                Next
                ' Furniture tables put the room number first, e.g. room 2, item 3 reads "2Arredo3"
                ' and its vertices from "2Vertici3".
                nr_arredo = dataset.Tables("Ambiente" & indice).Rows(0)(4)
                For indice_arredo = 1 To nr_arredo
                    Dim NewArredo As New PoliARREDO
                    'IMPOSTAZIONE CARATTERISTICHE POLILINEA
                    NewArredo.Nome = dataset.Tables(indice & "Arredo" & indice_arredo).Rows(0)(1)
                    ' Column 1 of the furniture row is the name and column 2 the number of
                    ' polylines. Column 0 is not read.
                    Dim nr_polilinee As Integer = dataset.Tables(indice & "Arredo" & indice_arredo).Rows(0)(2)
                    For indice_polilinea = 1 To nr_polilinee
                        Dim NewPoly As New Polilinea
                        ' Furniture polylines take the room's colour from its Ambiente row, with a
                        ' fixed thin width and solid line type.
                        NewPoly.Colore = Color.FromArgb(dataset.Tables("Ambiente" & indice).Rows(0)(1))
                        NewPoly.Spessore = 0.0001
                        NewPoly.Tipolinea = "Solid"
                        indice_vertice = 1
                        ' All polylines of one item share a single vertex table whose column 0
                        ' tags the 1-based polyline each row belongs to. Each pass scans the whole
                        ' table and keeps matching rows, renumbering from 1. With tags 1,1,2,1,
                        ' polyline 1 gets three vertices numbered 1–3 and polyline 2 gets one.
                        For indice_ambiente = 1 To dataset.Tables(indice & "Vertici" & indice_arredo).Rows.Count
                            If dataset.Tables(indice & "Vertici" & indice_arredo).Rows(indice_ambiente - 1)(0) = indice_polilinea Then
                                NewPoly.Vertici.Add(New Vertice(indice_vertice, dataset.Tables(indice & "Vertici" & indice_arredo).Rows(indice_ambiente - 1)(1), dataset.Tables(indice & "Vertici" & indice_arredo).Rows(indice_ambiente - 1)(2)))
                                indice_vertice += 1
                            End If
                        Next
                        ' A polyline with no matching rows is still added, with no vertices; the
                        ' export skips such polylines.
                        NewArredo.Polilinee.Add(NewPoly)
                    Next

                    ' The footprint is optional and is read only when its table exists.
                    If dataset.Tables.Contains(indice & "Ingombro" & indice_arredo) = True Then
                        Dim NewIngombro As New Polilinea
                        NewIngombro.Colore = Color.Green
                        NewIngombro.Spessore = 0.0001
                        NewIngombro.Tipolinea = "Solid"
                        indice_vertice = 1
                        ' Footprint rows carry no polyline tag, so columns 0 and 1 of every row
                        ' form one outline.
                        For indice_ambiente = 1 To dataset.Tables(indice & "Ingombro" & indice_arredo).Rows.Count
                            NewIngombro.Vertici.Add(New Vertice(indice_vertice, dataset.Tables(indice & "Ingombro" & indice_arredo).Rows(indice_ambiente - 1)(0), dataset.Tables(indice & "Ingombro" & indice_arredo).Rows(indice_ambiente - 1)(1)))
                            indice_vertice += 1
                        Next
                        ' Furniture keeps footprints in a collection, while an opening holds a
                        ' single Polilinea in Ingombro.
                        NewArredo.Ingombro.Add(NewIngombro)
                    End If

                    ' Furniture goes into the form-wide ARREDAMENTO list and into the room being
                    ' built.
                    ARREDAMENTO.Add(NewArredo)
                    NewSpazio.Arredi.Add(NewArredo)
                Next

                'IMPOSTAZIONE CARATTERISTICHE INFISSI
                nr_infissi = dataset.Tables("Ambiente" & indice).Rows(0)(5)
                ' Each opening reads one row of table room & "Infisso" & number. Columns 4–6 and
                ' 7–9 fill Vertice1 and Vertice2 (N_ro, X, Y), and columns 10–17 fill Larghezza
                ' through Tipo in the order written.
                For indice_infisso = 1 To nr_infissi
                    Dim NewInfisso As New Infisso
                    NewInfisso.Nome = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(1)
                    NewInfisso.Posizione = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(3)

                    Dim NewVertice1 As New Vertice
                    NewVertice1.N_ro = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(4)
                    NewVertice1.X = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(5)
                    NewVertice1.Y = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(6)

                    NewInfisso.Vertice1 = NewVertice1

                    Dim NewVertice2 As New Vertice
                    NewVertice2.N_ro = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(7)
                    NewVertice2.X = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(8)
                    NewVertice2.Y = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(9)

                    NewInfisso.Vertice2 = NewVertice2
                    NewInfisso.Larghezza = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(10)
                    NewInfisso.Altezza = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(11)

                    NewInfisso.Davanzale = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(12)

                    NewInfisso.NroAnte = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(13)
                    NewInfisso.Apertura = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(14)
                    NewInfisso.Verso = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(15)
                    NewInfisso.Angolo = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(16)
                    NewInfisso.Tipo = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(17)
                    ' The opening's polyline count sits in column 2 of the same row.
                    Dim nr_polilinee As Integer = dataset.Tables(indice & "Infisso" & indice_infisso).Rows(0)(2)
                    For indice_polilinea = 1 To nr_polilinee

                        'IMPOSTAZIONE CARATTERISTICHE POLILINEA
                        Dim NewPolyInfisso As New Polilinea
                        NewPolyInfisso.Tipolinea = "Solid"

                        indice_vertice = 1
                        ' Opening vertices follow the same tag-and-scan scheme as furniture, but
                        ' each row also carries a colour (column 3) and a width (column 4).
                        For indice_ambiente = 1 To dataset.Tables(indice & "Vertici_INF" & indice_infisso).Rows.Count
                            If dataset.Tables(indice & "Vertici_INF" & indice_infisso).Rows(indice_ambiente - 1)(0) = indice_polilinea Then
                                ' Each matching row overwrites Colore and Spessore, so the
                                ' polyline ends up with the values of its last matching row.
                                NewPolyInfisso.Colore = Color.FromArgb(dataset.Tables(indice & "Vertici_INF" & indice_infisso).Rows(indice_ambiente - 1)(3))
                                NewPolyInfisso.Spessore = dataset.Tables(indice & "Vertici_INF" & indice_infisso).Rows(indice_ambiente - 1)(4)
                                NewPolyInfisso.Vertici.Add(New Vertice(indice_vertice, dataset.Tables(indice & "Vertici_INF" & indice_infisso).Rows(indice_ambiente - 1)(1), dataset.Tables(indice & "Vertici_INF" & indice_infisso).Rows(indice_ambiente - 1)(2)))
                                indice_vertice += 1
                            End If

                        Next

                        NewInfisso.Polilinee.Add(NewPolyInfisso)
                    Next

                    ' Only one footprint per opening is read, from "Ingombro_INF", and it is
                    ' assigned rather than added.
                    If dataset.Tables.Contains(indice & "Ingombro_INF" & indice_infisso) = True Then
                        Dim NewIngombroInfisso As New Polilinea
                        NewIngombroInfisso.Colore = Color.Green
                        NewIngombroInfisso.Spessore = 0.0001
                        NewIngombroInfisso.Tipolinea = "Solid"
                        indice_vertice = 1
                        For indice_ambiente = 1 To dataset.Tables(indice & "Ingombro_INF" & indice_infisso).Rows.Count
                            NewIngombroInfisso.Vertici.Add(New Vertice(indice_vertice, dataset.Tables(indice & "Ingombro_INF" & indice_infisso).Rows(indice_ambiente - 1)(0), dataset.Tables(indice & "Ingombro_INF" & indice_infisso).Rows(indice_ambiente - 1)(1)))
                            indice_vertice += 1
                        Next
                        NewInfisso.Ingombro = NewIngombroInfisso
                    End If
                    NewSpazio.Infissi.Add(NewInfisso)

                Next

                ' A room reaches SCHEMA only after all its furniture and openings were read
                ' without error.
                SCHEMA.Add(NewSpazio)
            Next

        Catch ex As Exception
            ' The message is the only feedback; the exception detail is dropped.
            MsgBox("Errore nella lettura dello schema distributivo!")
        End Try
    End Sub

    Private Sub BTNdxfOUT_Click(sender As Object, e As EventArgs) Handles BTNdxfOUT.Click
        ' The whole export, including the file dialog, runs on the UI thread.
        DXF_Schema()
    End Sub

    Private Sub DXF_Schema()
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "DataSet (*.dxf)|*.dxf|Tutti i file (*.*)|*.*"
        ' If the dialog is cancelled, nothing is opened or written.
        If saveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim NomeDisegno As String = saveFileDialog1.FileName
            Dim n_file As Long
            ' FreeFile gives the next unused VB file number, which every writer below uses.
            n_file = FreeFile()
            Try
                ' If the file cannot be opened, for example because it is locked, the method
                ' returns before any write and before the second Try, so there is no FileClose for
                ' an unopened number.
                FileOpen(n_file, NomeDisegno, OpenMode.Output)
            Catch ex As Exception
                MessageBox.Show("Errore di esportazione o file DXF in uso!")
                Exit Sub
            End Try
            ' The Finally closes the file even if a writer throws. That exception has no Catch
            ' here and propagates out of DXF_Schema.
            Try
                dxf_open_file_schema(n_file)
                ' n_handle goes up by one after every call, so each record written gets its own
                ' increasing number. The starting value is kept as it stands.
                Dim n_handle As Integer = 173
                ' Z and the vertex angle are always written as 0, so the drawing is flat.
                Dim x_x As Double
                Dim y_y As Double
                Dim z_z As Double
                Dim angolo As Double
                ' Each outline uses one handle for the open record, one per stored vertex, one for
                ' the repeated first vertex and one for the close record. A room with 4 vertices
                ' starting at 173 takes handles 173–179, and the next record starts at 180.
                For Each PoliVANO_exp In SCHEMA
                    '
                    'disegno dell'ambiente
                    '
                    dxf_open_poly_vano(n_file, n_handle, PoliVANO_exp.Nome, PoliVANO_exp.Spessore, 0)
                    n_handle += 1
                    For Each Vertice_poly_vano_exp In PoliVANO_exp.Vertici
                        x_x = Vertice_poly_vano_exp.X
                        y_y = Vertice_poly_vano_exp.Y
                        z_z = 0.0
                        angolo = 0.0
                        dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                        n_handle += 1
                    Next
                    ' Writing vertex 0 again brings the outline back to its starting point.
                    x_x = PoliVANO_exp.Vertici.Item(0).X
                    y_y = PoliVANO_exp.Vertici.Item(0).Y
                    z_z = 0.0
                    angolo = 0.0
                    dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                    n_handle += 1
                    dxf_close_poly_vano(n_file, n_handle)
                    n_handle += 1
                    '
                    'disegno Arredamento 
                    '
                    For Each Arredo_exp In PoliVANO_exp.Arredi
                        For Each Polilinea_arredo_exp In Arredo_exp.Polilinee
                            ' Skipping polylines with no vertices keeps the Item(0) call below
                            ' valid and spends no handles on them.
                            If Polilinea_arredo_exp.Vertici.Count = 0 Then Continue For
                            ' Furniture and opening polylines are written with the room's Nome,
                            ' thickness 0 and a final argument that differs by kind: 0 for rooms,
                            ' 252 for furniture, 3 for opening lines and 2 for footprints.
                            dxf_open_poly_vano(n_file, n_handle, PoliVANO_exp.Nome, 0, 252)
                            n_handle += 1
                            For Each Vertice_polilinea_arredo_exp In Polilinea_arredo_exp.Vertici
                                x_x = Vertice_polilinea_arredo_exp.X
                                y_y = Vertice_polilinea_arredo_exp.Y
                                z_z = 0.0
                                angolo = 0.0
                                dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                                n_handle += 1
                            Next
                            x_x = Polilinea_arredo_exp.Vertici.Item(0).X
                            y_y = Polilinea_arredo_exp.Vertici.Item(0).Y
                            z_z = 0.0
                            angolo = 0.0
                            dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                            n_handle += 1
                            dxf_close_poly_vano(n_file, n_handle)
                            n_handle += 1
                        Next
                    Next

                    '
                    'disegno infisso 
                    '
                    For Each infisso_exp In PoliVANO_exp.Infissi
                        For Each polilinea_infisso_exp In infisso_exp.Polilinee
                            If polilinea_infisso_exp.Vertici.Count = 0 Then Continue For
                            ' Opening polylines follow the same open, vertices, first vertex,
                            ' close pattern, so each uses vertex count plus three handles.
                            dxf_open_poly_vano(n_file, n_handle, PoliVANO_exp.Nome, 0, 3)
                            n_handle += 1
                            For Each Vertice_polilinea_infisso_exp In polilinea_infisso_exp.Vertici
                                x_x = Vertice_polilinea_infisso_exp.X
                                y_y = Vertice_polilinea_infisso_exp.Y
                                z_z = 0.0
                                angolo = 0.0
                                dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                                n_handle += 1
                            Next
                            x_x = polilinea_infisso_exp.Vertici.Item(0).X
                            y_y = polilinea_infisso_exp.Vertici.Item(0).Y
                            z_z = 0.0
                            angolo = 0.0
                            dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                            n_handle += 1
                            dxf_close_poly_vano(n_file, n_handle)
                            n_handle += 1
                        Next
                        If infisso_exp.Ingombro IsNot Nothing AndAlso infisso_exp.Ingombro.Vertici.Count > 0 Then
                            ' The footprint outline is closed the same way as the other polylines.
                            dxf_open_poly_vano(n_file, n_handle, PoliVANO_exp.Nome, 0, 2)
                            n_handle += 1
                            ' A footprint is written only when the opening has one with at least one vertex.
                            ' The read only sets Ingombro when an "Ingombro_INF" table exists.
                            For Each Vertice_infisso_ingombro_exp In infisso_exp.Ingombro.Vertici
                                x_x = Vertice_infisso_ingombro_exp.X
                                y_y = Vertice_infisso_ingombro_exp.Y
                                z_z = 0.0
                                angolo = 0.0
                                dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                                n_handle += 1
                            Next
                            x_x = infisso_exp.Ingombro.Vertici.Item(0).X
                            y_y = infisso_exp.Ingombro.Vertici.Item(0).Y
                            z_z = 0.0
                            angolo = 0.0
                            dxf_vertex_vano(n_file, n_handle, x_x, y_y, z_z, angolo)
                            n_handle += 1
                            dxf_close_poly_vano(n_file, n_handle)
                            n_handle += 1
                        End If
                    Next
                Next
                '
                'disegno testo
                '
                For Each PoliVANO_indice_exp In SCHEMA
                    ' Labels are written in a second pass after all geometry and use no handles.
                    ' The numbers 1 and 10 convert to the String parameters colore and altezza.
                    ' LETTURA_SCHEMI never sets Posizione, so the label position comes from
                    ' elsewhere.
                    dxf_testo(n_file, PoliVANO_indice_exp.Nome, PoliVANO_indice_exp.Nome, 1, 10, PoliVANO_indice_exp.Posizione)
                Next
                ' The section must be closed after the last entity and before FileClose in the
                ' Finally.
                dxf_close_file_schema(n_file)
            Finally
                FileClose(n_file)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes one DXF TEXT entity as pairs of group-code and value lines: 8 layer, 62 colour
    ''' number, 10/20/30 insertion X/Y/Z with Z fixed at 0, 40 height and 1 the text. Print adds no
    ''' line break, so each value carries vbNewLine.
    ''' </summary>
    Sub dxf_testo(ByVal n_file As Integer, ByVal testo As String, ByVal layer As String, ByVal colore As String, ByVal altezza As String, ByVal posizione As PointF)
        Print(n_file, "0" & vbNewLine)
        Print(n_file, "TEXT" & vbNewLine)
        Print(n_file, "8" & vbNewLine)
        Print(n_file, layer & vbNewLine)
        Print(n_file, "62" & vbNewLine)
        Print(n_file, colore & vbNewLine)
        Print(n_file, "10" & vbNewLine)
        Print(n_file, posizione.X.ToString & vbNewLine)
        Print(n_file, "20" & vbNewLine)
        Print(n_file, posizione.Y.ToString & vbNewLine)
        Print(n_file, "30" & vbNewLine)
        Print(n_file, "0" & vbNewLine)
        Print(n_file, "40" & vbNewLine)
        Print(n_file, altezza & vbNewLine)
        Print(n_file, "1" & vbNewLine)
        Print(n_file, testo & vbNewLine)
    End Sub

    ''' <summary>
    ''' Starts an ENTITIES section only, with no header or tables. Every entity written after it
    ''' belongs to this section until dxf_close_file_schema is called.
    ''' </summary>
    Sub dxf_open_file_schema(ByVal n_file As Integer)
        Print(n_file, "0" & vbNewLine)
        Print(n_file, "SECTION" & vbNewLine)
        Print(n_file, "2" & vbNewLine)
        Print(n_file, "ENTITIES" & vbNewLine)
    End Sub
End Class
