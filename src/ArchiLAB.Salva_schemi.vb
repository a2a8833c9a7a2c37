' Saves the floor plan held in SCHEMA, a collection of PoliVANO rooms, to an XML file. It does
' this by copying the plan into a DataSet named "SCHEMA". Each room, each of its furniture items
' and each of its fixtures gets its own small tables. Table names combine a 1-based room counter
' with a per-room item counter, and the stored counts tell a reader how far each numbered series
' runs. Every row array leaves index 0 unset to match a leading column named "0", so array index
' and column position line up. Nothing is written until every table is built, and any failure ends
' in one message box.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Drawing2D
Partial Public Class ArchiLAB
    Inherits Form
    ''' <summary>
    ''' FILENAME is the full output path. N_Arredi = 3 in a room table means tables "iArredo1" to
    ''' "iArredo3" exist for that room.
    ''' </summary>
    Private Sub SALVATAGGIO_SCHEMI(ByVal FILENAME As String)
        Try
            Dim DATA As DataSet = New DataSet
            DATA.DataSetName = "SCHEMA"
            DATA.Tables.Add("Numero_ambienti")
            DATA.Tables("Numero_ambienti").Columns.Add("0")
            DATA.Tables("Numero_ambienti").Columns.Add("Numero")
            ' Holds one row with the room count, which bounds the series "Ambiente1" to
            ' "AmbienteN" and "Vertici1" to "VerticiN".
            DATA.Tables("Numero_ambienti").Rows.Add(SCHEMA.Count)
            ' i numbers rooms from 1 in enumeration order and appears in every table name for that
            ' room. It advances only at the end of the room loop.
            Dim i As Integer = 1
            For Each AMBIENTE As PoliVANO In SCHEMA
                ' DataTableCollection.Add throws on a duplicate name, so the counters are what
                ' keep every table name unique.
                DATA.Tables.Add("Ambiente" & i)
                DATA.Tables("Ambiente" & i).Columns.Add("0")
                DATA.Tables("Ambiente" & i).Columns.Add("Nome")
                DATA.Tables("Ambiente" & i).Columns.Add("Colore")
                DATA.Tables("Ambiente" & i).Columns.Add("Spessore")
                DATA.Tables("Ambiente" & i).Columns.Add("Tipolinea")
                DATA.Tables("Ambiente" & i).Columns.Add("N_Arredi")
                DATA.Tables("Ambiente" & i).Columns.Add("N_Infissi")
                ' Size 6 gives indices 0 to 6, one per column, with index 0 left empty for column
                ' "0". The colour is stored as its ARGB integer, and numbers become text by
                ' implicit conversion.
                Dim RigaAMBIENTE(6) As String
                RigaAMBIENTE(1) = AMBIENTE.Nome
                RigaAMBIENTE(2) = AMBIENTE.Colore.ToArgb
                RigaAMBIENTE(3) = AMBIENTE.Spessore
                RigaAMBIENTE(4) = AMBIENTE.Tipolinea
                RigaAMBIENTE(5) = AMBIENTE.Arredi.Count.ToString
                RigaAMBIENTE(6) = AMBIENTE.Infissi.Count.ToString
                DATA.Tables("Ambiente" & i).Rows.Add(RigaAMBIENTE)
                DATA.Tables.Add("Vertici" & i)
                DATA.Tables("Vertici" & i).Columns.Add("0")
                DATA.Tables("Vertici" & i).Columns.Add("X")
                DATA.Tables("Vertici" & i).Columns.Add("Y")
                ' This array is declared once per room and reused for every vertex. Each Rows.Add
                ' takes the current X and Y into a new row.
                Dim RigaVERTICEPOLIVANO(2) As String
                For Each VERTICEAMBIENTE As Vertice In AMBIENTE.Vertici
                    RigaVERTICEPOLIVANO(1) = VERTICEAMBIENTE.X
                    RigaVERTICEPOLIVANO(2) = VERTICEAMBIENTE.Y
                    DATA.Tables("Vertici" & i).Rows.Add(RigaVERTICEPOLIVANO)
                Next
                ' j numbers furniture within this room. For example, the third item of room 2
                ' produces "2Arredo3", "2Vertici3" and "2Ingombro3". Putting the number before the
                ' word keeps these names apart from the room-level "Vertici" & i table.
                Dim j As Integer = 1
                For Each arredo As PoliARREDO In AMBIENTE.Arredi
                    DATA.Tables.Add(i & "Arredo" & j)
                    DATA.Tables(i & "Arredo" & j).Columns.Add("0")
                    DATA.Tables(i & "Arredo" & j).Columns.Add("Numero")
                    DATA.Tables(i & "Arredo" & j).Columns.Add("Nome")
                    DATA.Tables(i & "Arredo" & j).Columns.Add("N_polilinee")
                    Dim RigaARREDO(3) As String
                    RigaARREDO(1) = j
                    RigaARREDO(2) = arredo.Nome
                    RigaARREDO(3) = arredo.Polilinee.Count
                    DATA.Tables(i & "Arredo" & j).Rows.Add(RigaARREDO)
                    DATA.Tables.Add(i & "Vertici" & j)
                    DATA.Tables(i & "Vertici" & j).Columns.Add("0")
                    DATA.Tables(i & "Vertici" & j).Columns.Add("Polilinea")
                    DATA.Tables(i & "Vertici" & j).Columns.Add("X")
                    DATA.Tables(i & "Vertici" & j).Columns.Add("Y")
                    Dim k As Integer = 1
                    ' All polylines of one item share a single table, and k tags each vertex with
                    ' its polyline's position so they can be split apart again. Polylines with 4
                    ' and 3 vertices give 7 rows with Polilinea values 1,1,1,1,2,2,2.
                    For Each POLILINEAARREDO As Polilinea In arredo.Polilinee
                        Dim RigaVERTICEARREDO(3) As String
                        For Each VERTICEARREDO As Vertice In POLILINEAARREDO.Vertici
                            RigaVERTICEARREDO(1) = k
                            RigaVERTICEARREDO(2) = VERTICEARREDO.X
                            RigaVERTICEARREDO(3) = VERTICEARREDO.Y
                            DATA.Tables(i & "Vertici" & j).Rows.Add(RigaVERTICEARREDO)
                        Next
                        ' k advances even after a polyline with no vertices, so that polyline's
                        ' number simply never appears in the table.
                        k += 1
                    Next
                    DATA.Tables.Add(i & "Ingombro" & j)
                    DATA.Tables(i & "Ingombro" & j).Columns.Add("0")
                    DATA.Tables(i & "Ingombro" & j).Columns.Add("X")
                    DATA.Tables(i & "Ingombro" & j).Columns.Add("Y")
                    Dim RigaVerticeIngombro(2) As String

                    ' The outline is walked polyline by polyline, but no polyline number is
                    ' written. The rows of all its polylines therefore form one continuous list.
                    For Each POLILINEAINGOMBRO As Polilinea In arredo.Ingombro
                        For Each VERTICEINGOMBRO As Vertice In POLILINEAINGOMBRO.Vertici
                            RigaVerticeIngombro(1) = VERTICEINGOMBRO.X
                            RigaVerticeIngombro(2) = VERTICEINGOMBRO.Y
                            DATA.Tables(i & "Ingombro" & j).Rows.Add(RigaVerticeIngombro)
                        Next
                    Next
                    j += 1
                Next
                ' m numbers fixtures within this room, counted separately from j, which gives
                ' names such as "2Infisso1" next to "2Arredo1".
                Dim m As Integer = 1
                For Each infissoCorrente As Infisso In AMBIENTE.Infissi
                    DATA.Tables.Add(i & "Infisso" & m)
                    DATA.Tables(i & "Infisso" & m).Columns.Add("0")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Numero")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Nome")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("N_polilinee")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Posizione")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Vertice1")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Xv1")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Yv1")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Vertice2")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Xv2")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Yv2")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Larghezza")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Altezza")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Davanzale")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("NroAnte")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Apertura")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Verso")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Angolo")
                    DATA.Tables(i & "Infisso" & m).Columns.Add("Tipo")
                    ' There are 19 slots for the 19 columns, with index 0 unset. Each end vertex
                    ' is written as its N_ro plus its coordinates, so a reader can tie the fixture
                    ' to the room's wall vertices.
                    Dim RigaINFISSO(18) As String
                    RigaINFISSO(1) = m
                    RigaINFISSO(2) = infissoCorrente.Nome
                    RigaINFISSO(3) = infissoCorrente.Polilinee.Count
                    RigaINFISSO(4) = infissoCorrente.Posizione
                    RigaINFISSO(5) = infissoCorrente.Vertice1.N_ro
                    RigaINFISSO(6) = infissoCorrente.Vertice1.X
                    RigaINFISSO(7) = infissoCorrente.Vertice1.Y
                    RigaINFISSO(8) = infissoCorrente.Vertice2.N_ro
                    RigaINFISSO(9) = infissoCorrente.Vertice2.X
                    RigaINFISSO(10) = infissoCorrente.Vertice2.Y
                    RigaINFISSO(11) = infissoCorrente.Larghezza
                    RigaINFISSO(12) = infissoCorrente.Altezza
                    RigaINFISSO(13) = infissoCorrente.Davanzale
                    RigaINFISSO(14) = infissoCorrente.NroAnte
                    RigaINFISSO(15) = infissoCorrente.Apertura
                    RigaINFISSO(16) = infissoCorrente.Verso
                    RigaINFISSO(17) = infissoCorrente.Angolo
                    RigaINFISSO(18) = infissoCorrente.Tipo
                    DATA.Tables(i & "Infisso" & m).Rows.Add(RigaINFISSO)

                    DATA.Tables.Add(i & "Vertici_INF" & m)
                    DATA.Tables(i & "Vertici_INF" & m).Columns.Add("0")
                    DATA.Tables(i & "Vertici_INF" & m).Columns.Add("Polilinea")
                    DATA.Tables(i & "Vertici_INF" & m).Columns.Add("X")
                    DATA.Tables(i & "Vertici_INF" & m).Columns.Add("Y")
                    DATA.Tables(i & "Vertici_INF" & m).Columns.Add("Colore")
                    DATA.Tables(i & "Vertici_INF" & m).Columns.Add("Spessore")

                    ' o works like k but per fixture. Each vertex row also repeats its polyline's
                    ' ARGB colour and thickness, so the drawing style can be restored per
                    ' polyline.
                    Dim o As Integer = 1
                    For Each DIS_INFISSO As Polilinea In infissoCorrente.Polilinee
                        Dim RigaVERTICEINFISSO(5) As String
                        For Each VERTICEINFISSO As Vertice In DIS_INFISSO.Vertici
                            RigaVERTICEINFISSO(1) = o
                            RigaVERTICEINFISSO(2) = VERTICEINFISSO.X
                            RigaVERTICEINFISSO(3) = VERTICEINFISSO.Y
                            RigaVERTICEINFISSO(4) = DIS_INFISSO.Colore.ToArgb
                            RigaVERTICEINFISSO(5) = DIS_INFISSO.Spessore
                            DATA.Tables(i & "Vertici_INF" & m).Rows.Add(RigaVERTICEINFISSO)
                        Next
                        o += 1
                    Next
                    ' SALVATAGGIO DEL QUADRILATERO DI CONTENIMENTO DELL'INFISSO ''''''''''''''''''''''''''''''''''''
                    DATA.Tables.Add(i & "Ingombro_INF" & m)
                    DATA.Tables(i & "Ingombro_INF" & m).Columns.Add("0")
                    DATA.Tables(i & "Ingombro_INF" & m).Columns.Add("X")
                    DATA.Tables(i & "Ingombro_INF" & m).Columns.Add("Y")
                    Dim RigaIngombroINFISSO(2) As String
                    ' A fixture's Ingombro is a single polyline here, so its vertices are written
                    ' straight in their stored order.
                    For Each VERTICEQUADRILATERO As Vertice In infissoCorrente.Ingombro.Vertici
                        RigaIngombroINFISSO(1) = VERTICEQUADRILATERO.X
                        RigaIngombroINFISSO(2) = VERTICEQUADRILATERO.Y
                        DATA.Tables(i & "Ingombro_INF" & m).Rows.Add(RigaIngombroINFISSO)
                    Next
                    ' FINE SALVATAGGIO DEL QUADRILATERO DI CONTENIMENTO DELL'INFISSO '''''''''''''''''''''''''''''''''
                    m += 1
                Next
                ' The counter moves to the next room only after all tables for the current room
                ' have been added.
                i += 1
            Next
            ' Writing happens only once every table exists, so an exception raised earlier leaves
            ' no file written by this call. WriteXml with a path creates or overwrites the file at
            ' FILENAME.
            DATA.WriteXml(FILENAME)
        Catch ex As Exception
            ' Any exception ends here, including one from a Nothing SCHEMA or a missing vertex.
            ' Only a generic message is shown and the error is not rethrown, so the caller gets no
            ' sign that the save failed.
            MsgBox("Errore nel salvataggio dello schema distributivo!")
        End Try
    End Sub
End Class
