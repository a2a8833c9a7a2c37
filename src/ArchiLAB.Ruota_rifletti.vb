Imports System.Math

Partial Public Class ArchiLAB
    Inherits System.Windows.Forms.Form

#Region "FUNZIONI RUOTA E RIFLETTI"


    ''' <summary>
    ''' Mirrors the selected shapes about their own Posizione. "verticale" negates the relative X
    ''' and "orizzontale" negates the relative Y.
    ''' </summary>
    Private Sub Rifletti(ByVal direzione As String)
        Dim xP As Single
        Dim yP As Single

        '<****** RIFLETTI ARREDI
        For Each oggetto As PoliARREDO In ARREDAMENTO
            If oggetto.selezionata Then
                For Each poli As Polilinea In oggetto.Polilinee
                    For Each nodo As Vertice In poli.Vertici
                        'riporto il nodo in coordinate RCS
                        nodo.X = nodo.X - oggetto.Posizione.X
                        nodo.Y = nodo.Y - oggetto.Posizione.Y
                        'ruoto coordinate RCS nodo
                        If direzione = "verticale" Then xP = -nodo.X : yP = nodo.Y
                        If direzione = "orizzontale" Then xP = nodo.X : yP = -nodo.Y
                        'riporto il nodo in coordinate RCUG
                        nodo.X = xP + oggetto.Posizione.X
                        nodo.Y = yP + oggetto.Posizione.Y
                    Next
                Next
                For Each pol As Polilinea In oggetto.Ingombro
                    For Each Nodo As Vertice In pol.Vertici
                        'riporto il nodo in coordinate RCS
                        Nodo.X = Nodo.X - oggetto.Posizione.X
                        Nodo.Y = Nodo.Y - oggetto.Posizione.Y
                        'ruoto coordinate RCS nodo
                        If direzione = "verticale" Then xP = -Nodo.X : yP = Nodo.Y
                        If direzione = "orizzontale" Then xP = Nodo.X : yP = -Nodo.Y
                        'riporto il nodo in coordinate RCUG
                        Nodo.X = xP + oggetto.Posizione.X
                        Nodo.Y = yP + oggetto.Posizione.Y
                    Next
                Next
                ' Only the first selected item in ARREDAMENTO is transformed. The rooms below are
                ' handled whether or not a furniture item was found.
                Exit For
            End If
        Next
        '<****** RIFLETTI VANI
        For Each vano As PoliVANO In SCHEMA
            If vano.selezionata Then
                For Each Nodo As Vertice In vano.Vertici
                    'riporto il nodo in coordinate RCS
                    Nodo.X = Nodo.X - vano.Posizione.X
                    Nodo.Y = Nodo.Y - vano.Posizione.Y
                    'ruoto coordinate RCS nodo
                    If direzione = "verticale" Then xP = -Nodo.X : yP = Nodo.Y
                    If direzione = "orizzontale" Then xP = Nodo.X : yP = -Nodo.Y
                    'riporto il nodo in coordinate RCUG
                    Nodo.X = xP + vano.Posizione.X
                    Nodo.Y = yP + vano.Posizione.Y
                Next
                For Each arredo As PoliARREDO In vano.Arredi
                    For Each poli As Polilinea In arredo.Polilinee
                        For Each nodo As Vertice In poli.Vertici
                            'riporto il nodo in coordinate RCS
                            nodo.X = nodo.X - vano.Posizione.X
                            nodo.Y = nodo.Y - vano.Posizione.Y
                            'ruoto coordinate RCS nodo
                            If direzione = "verticale" Then xP = -nodo.X : yP = nodo.Y
                            If direzione = "orizzontale" Then xP = nodo.X : yP = -nodo.Y
                            'riporto il nodo in coordinate RCUG
                            nodo.X = xP + vano.Posizione.X
                            nodo.Y = yP + vano.Posizione.Y
                        Next
                    Next
                    For Each pol As Polilinea In arredo.Ingombro
                        For Each Nodo As Vertice In pol.Vertici
                            'riporto il nodo in coordinate RCS
                            Nodo.X = Nodo.X - vano.Posizione.X
                            Nodo.Y = Nodo.Y - vano.Posizione.Y
                            'ruoto coordinate RCS nodo
                            If direzione = "verticale" Then xP = -Nodo.X : yP = Nodo.Y
                            If direzione = "orizzontale" Then xP = Nodo.X : yP = -Nodo.Y
                            'riporto il nodo in coordinate RCUG
                            Nodo.X = xP + vano.Posizione.X
                            Nodo.Y = yP + vano.Posizione.Y
                        Next
                    Next
                Next
                For Each mura As Infisso In vano.Infissi
                    ' Windows are not moved node by node. Each one is passed to Rigenera_infisso
                    ' only after the room outline has been changed.
                    ProprietàVani.Rigenera_infisso(mura)

                Next


            End If
        Next
        Me.Box1.Invalidate()

    End Sub

    Private Sub btnRiflettiV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiflettiV.Click

        Call Rifletti("verticale")

    End Sub

    Private Sub btnRiflettiO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiflettiO.Click

        Call Rifletti("orizzontale")

    End Sub

    ''' <summary>
    ''' angolo is in radians. A positive value turns +X toward +Y about Posizione, and distances
    ''' from Posizione are kept, so shapes are not resized.
    ''' </summary>
    Private Sub Ruota(ByVal angolo As Single)
        Dim xP As Single
        Dim yP As Single

        '<****** RUOTA ARREDI
        For Each oggetto As PoliARREDO In ARREDAMENTO
            If oggetto.selezionata Then
                For Each poli As Polilinea In oggetto.Polilinee
                    For Each nodo As Vertice In poli.Vertici
                        'riporto il nodo in coordinate RCS
                        nodo.X = nodo.X - oggetto.Posizione.X
                        nodo.Y = nodo.Y - oggetto.Posizione.Y
                        'ruoto coordinate RCS nodo
                        xP = nodo.X * Math.Cos(angolo) - nodo.Y * Math.Sin(angolo)
                        yP = nodo.X * Math.Sin(angolo) + nodo.Y * Math.Cos(angolo)
                        'riporto il nodo in coordinate RCUG
                        nodo.X = xP + oggetto.Posizione.X
                        nodo.Y = yP + oggetto.Posizione.Y
                    Next
                Next
                For Each pol As Polilinea In oggetto.Ingombro
                    For Each Nodo As Vertice In pol.Vertici
                        'riporto il nodo in coordinate RCS
                        Nodo.X = Nodo.X - oggetto.Posizione.X
                        Nodo.Y = Nodo.Y - oggetto.Posizione.Y
                        'ruoto coordinate RCS nodo
                        xP = Nodo.X * Math.Cos(angolo) - Nodo.Y * Math.Sin(angolo)
                        yP = Nodo.X * Math.Sin(angolo) + Nodo.Y * Math.Cos(angolo)
                        'riporto il nodo in coordinate RCUG
                        Nodo.X = xP + oggetto.Posizione.X
                        Nodo.Y = yP + oggetto.Posizione.Y
                    Next
                Next
                ' Only the first selected item in ARREDAMENTO is rotated. Selected rooms are still
                ' rotated below.
                Exit For
            End If
        Next
        '<****** RUOTA VANI
        For Each vano As PoliVANO In SCHEMA
            If vano.selezionata Then
                For Each Nodo As Vertice In vano.Vertici
                    'riporto il nodo in coordinate RCS
                    Nodo.X = Nodo.X - vano.Posizione.X
                    Nodo.Y = Nodo.Y - vano.Posizione.Y
                    'ruoto coordinate RCS nodo
                    xP = Nodo.X * Math.Cos(angolo) - Nodo.Y * Math.Sin(angolo)
                    yP = Nodo.X * Math.Sin(angolo) + Nodo.Y * Math.Cos(angolo)
                    'riporto il nodo in coordinate RCUG
                    Nodo.X = xP + vano.Posizione.X
                    Nodo.Y = yP + vano.Posizione.Y
                Next
                For Each arredo As PoliARREDO In vano.Arredi
                    For Each poli As Polilinea In arredo.Polilinee
                        For Each nodo As Vertice In poli.Vertici
                            'riporto il nodo in coordinate RCS
                            nodo.X = nodo.X - vano.Posizione.X
                            nodo.Y = nodo.Y - vano.Posizione.Y
                            'ruoto coordinate RCS nodo
                            xP = nodo.X * Math.Cos(angolo) - nodo.Y * Math.Sin(angolo)
                            yP = nodo.X * Math.Sin(angolo) + nodo.Y * Math.Cos(angolo)
                            'riporto il nodo in coordinate RCUG
                            nodo.X = xP + vano.Posizione.X
                            nodo.Y = yP + vano.Posizione.Y
                        Next
                    Next
                    For Each pol As Polilinea In arredo.Ingombro
                        For Each Nodo As Vertice In pol.Vertici
                            'riporto il nodo in coordinate RCS
                            Nodo.X = Nodo.X - vano.Posizione.X
                            Nodo.Y = Nodo.Y - vano.Posizione.Y
                            'ruoto coordinate RCS nodo
                            xP = Nodo.X * Math.Cos(angolo) - Nodo.Y * Math.Sin(angolo)
                            yP = Nodo.X * Math.Sin(angolo) + Nodo.Y * Math.Cos(angolo)
                            'riporto il nodo in coordinate RCUG
                            Nodo.X = xP + vano.Posizione.X
                            Nodo.Y = yP + vano.Posizione.Y
                        Next
                    Next
                Next

                ' This runs after the room vertices are rotated, so Rigenera_infisso sees the new
                ' outline.
                For Each mura As Infisso In vano.Infissi
                    ProprietàVani.Rigenera_infisso(mura)
                Next
            End If
        Next
        Me.Box1.Invalidate()

    End Sub

    Private Sub btnRuotaA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuotaA.Click
        Dim angolo As Single

        ' Degrees to radians, e.g. 90 becomes about 1.5708. Nothing is rotated if the box is empty or
        ' does not hold a number in the current culture.
        Dim gradi As Double
        If Not Double.TryParse(txtAngolo.Text, gradi) Then Exit Sub
        angolo = gradi * PI / 180

        Call Ruota(angolo)

    End Sub

    Private Sub btnRuotaO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuotaO.Click
        Dim angolo As Single

        ' Same as btnRuotaA_Click with the sign reversed, so the same typed angle turns the other
        ' way.
        Dim gradi As Double
        If Not Double.TryParse(txtAngolo.Text, gradi) Then Exit Sub
        angolo = gradi * -PI / 180

        Call Ruota(angolo)

    End Sub

#End Region

    Private _cursoreCancella As Cursor

    ''' <summary>The erase-mode cursor, read from its file once and then reused.</summary>
    Private ReadOnly Property Cursore_cancella As Cursor
        Get
            If _cursoreCancella Is Nothing Then _cursoreCancella = New Cursor(Cursore_quadrato)
            Return _cursoreCancella
        End Get
    End Property

    Public Sub aggiorna_cursore()

        ' Each later If overrides the earlier ones, so the priority is pan, then dragging, then
        ' erase, then the default cross.
        Box1.Cursor = Cursors.Cross
        If btnCancella.Checked Then Box1.Cursor = Cursore_cancella         '<*************** cursori
        If _dragging Then Box1.Cursor = Cursors.Hand
        If btnPan.Checked Then Box1.Cursor = Cursors.NoMove2D

    End Sub

    ''' <summary>
    ''' Builds a room for preview only; nothing is added to SCHEMA. Looking up a missing table by
    ''' name gives Nothing, so "Ambiente", "Vertici" and every numbered Arredo, Vertici, Infisso and
    ''' Vertici_INF table that the counts call for must exist. Only the Ingombro tables are checked
    ''' first.
    ''' </summary>
    Private Sub Preview_AMBIENTE(ByVal FILENAME As String)
        Dim ds As New DataSet
        ds.ReadXml(FILENAME)

        ' Assigned before any table is read, so an exception further down leaves Vano_preview
        ' partly filled.
        Vano_preview = New PoliVANO

        ' Row 0 of "Ambiente" holds, by column: name, ARGB colour, thickness, line type, furniture
        ' count and window count.
        Vano_preview.Nome = ds.Tables("Ambiente").Rows.Item(0).Item(0)
        Vano_preview.Colore = Color.FromArgb(ds.Tables("Ambiente").Rows.Item(0).Item(1))
        Vano_preview.Spessore = ds.Tables("Ambiente").Rows.Item(0).Item(2)
        Vano_preview.Tipolinea = ds.Tables("Ambiente").Rows.Item(0).Item(3)

        Dim ID As Integer = 1

        Dim n_vertici As Integer = ds.Tables.Item("Vertici").Rows.Count

        For I = 1 To n_vertici

            ' Each row of "Vertici" is X, Y in file order, and IDs are numbered from 1.
            Vano_preview.Vertici.Add(New Vertice(ID, ds.Tables("Vertici").Rows.Item(I - 1).Item(0), ds.Tables("Vertici").Rows.Item(I - 1).Item(1)))

            ID += 1
        Next


        '________________________ARREDI________________________

        Dim n_arredi As Integer = ds.Tables("Ambiente").Rows.Item(0).Item(4)

        For A = 1 To n_arredi

            Dim arredo As New PoliARREDO

            ' Table names are numbered from 1 to match A.
            arredo.Nome = ds.Tables("Arredo" & A).Rows.Item(0).Item(1)

            Dim n_poli As Integer = ds.Tables("Arredo" & A).Rows.Item(0).Item(2)

            For P = 1 To n_poli

                Dim NewPoli As New Polilinea

                ' Furniture outlines take the room colour from "Ambiente", not a colour of their
                ' own.
                NewPoli.Colore = Color.FromArgb(ds.Tables("Ambiente").Rows.Item(0).Item(1))
                NewPoli.Spessore = 0.0001
                NewPoli.Tipolinea = "Solid"

                ' IDs restart at 1 for each polyline.
                ID = 1

                Dim n_vertici_POLY As Integer = ds.Tables("Vertici" & A).Rows.Count

                For I = 1 To n_vertici_POLY
                    ' Column 0 names the polyline a row belongs to. All rows are scanned for every
                    ' polyline, and a polyline with no matching rows is still added, empty.
                    If ds.Tables("Vertici" & A).Rows.Item(I - 1).Item(0) = P Then

                        NewPoli.Vertici.Add(New Vertice(ID, ds.Tables("Vertici" & A).Rows.Item(I - 1).Item(1), ds.Tables("Vertici" & A).Rows.Item(I - 1).Item(2)))

                        ID += 1
                    End If
                Next

                arredo.Polilinee.Add(NewPoli)

            Next

            ' A furniture footprint is optional and is drawn in green.
            If ds.Tables.Contains("Ingombro" & A) Then
                Dim NewPoli As New Polilinea

                NewPoli.Colore = Color.Green
                NewPoli.Spessore = 0.0001
                NewPoli.Tipolinea = "Solid"


                ID = 1

                Dim n_vertici_POLY As Integer = ds.Tables("Ingombro" & A).Rows.Count

                For I = 1 To n_vertici_POLY

                    NewPoli.Vertici.Add(New Vertice(ID, ds.Tables("Ingombro" & A).Rows.Item(I - 1).Item(0), ds.Tables("Ingombro" & A).Rows.Item(I - 1).Item(1)))
                    ID += 1

                Next

                arredo.Ingombro.Add(NewPoli)

            End If

            Vano_preview.Arredi.Add(arredo)

        Next

        '________________________INFISSI________________________

        Dim n_inf As Integer = ds.Tables("Ambiente").Rows.Item(0).Item(5)

        For A = 1 To n_inf

            Dim inf As New Infisso

            inf.Nome = ds.Tables("Infisso" & A).Rows.Item(0).Item(1)
            ' Column 3 holds Posizione, and column 2 holds the polyline count read below.
            inf.Posizione = ds.Tables("Infisso" & A).Rows.Item(0).Item(3)

            Dim nodo1 As New Vertice
            ' Columns 4-6 and 7-9 hold the number, X and Y of the two end nodes.
            nodo1.N_ro = ds.Tables("Infisso" & A).Rows.Item(0).Item(4)
            nodo1.X = ds.Tables("Infisso" & A).Rows.Item(0).Item(5)
            nodo1.Y = ds.Tables("Infisso" & A).Rows.Item(0).Item(6)
            inf.Vertice1 = nodo1

            Dim nodo2 As New Vertice
            nodo2.N_ro = ds.Tables("Infisso" & A).Rows.Item(0).Item(7)
            nodo2.X = ds.Tables("Infisso" & A).Rows.Item(0).Item(8)
            nodo2.Y = ds.Tables("Infisso" & A).Rows.Item(0).Item(9)
            inf.Vertice2 = nodo2

            inf.Larghezza = ds.Tables("Infisso" & A).Rows.Item(0).Item(10)
            inf.Altezza = ds.Tables("Infisso" & A).Rows.Item(0).Item(11)
            inf.Davanzale = ds.Tables("Infisso" & A).Rows.Item(0).Item(12)
            inf.NroAnte = ds.Tables("Infisso" & A).Rows.Item(0).Item(13)
            inf.Apertura = ds.Tables("Infisso" & A).Rows.Item(0).Item(14)
            inf.Verso = ds.Tables("Infisso" & A).Rows.Item(0).Item(15)
            inf.Angolo = ds.Tables("Infisso" & A).Rows.Item(0).Item(16)
            inf.Tipo = ds.Tables("Infisso" & A).Rows.Item(0).Item(17)

            '_________________POLYLINEE

            Dim n_poly_INFISSO As Integer = ds.Tables("Infisso" & A).Rows.Item(0).Item(2)

            For PINF = 1 To n_poly_INFISSO

                Dim poli_inf As New Polilinea

                poli_inf.Tipolinea = "Solid"

                ID = 1

                Dim n_vertici_POLY As Integer = ds.Tables("Vertici_INF" & A).Rows.Count

                For I = 1 To n_vertici_POLY


                    If ds.Tables("Vertici_INF" & A).Rows.Item(I - 1).Item(0) = PINF Then

                        ' Colour and thickness are set from every matching row, so the last
                        ' matching row wins. With no match they keep the Polilinea defaults.
                        poli_inf.Colore = Color.FromArgb(ds.Tables("Vertici_INF" & A).Rows.Item(I - 1).Item(3))
                        poli_inf.Spessore = ds.Tables("Vertici_INF" & A).Rows.Item(I - 1).Item(4)

                        poli_inf.Vertici.Add(New Vertice(ID, ds.Tables("Vertici_INF" & A).Rows.Item(I - 1).Item(1), ds.Tables("Vertici_INF" & A).Rows.Item(I - 1).Item(2)))

                        ID += 1
                    End If


                Next

                inf.Polilinee.Add(poli_inf)

            Next

            If ds.Tables.Contains("Ingombro_INF" & A) Then
                Dim NewPoli As New Polilinea

                NewPoli.Colore = Color.Green
                NewPoli.Spessore = 0.0001
                NewPoli.Tipolinea = "Solid"

                ID = 1

                Dim n_vertici_POLY As Integer = ds.Tables("Ingombro_INF" & A).Rows.Count

                For I = 1 To n_vertici_POLY


                    NewPoli.Vertici.Add(New Vertice(ID, ds.Tables("Ingombro_INF" & A).Rows.Item(I - 1).Item(0), ds.Tables("Ingombro_INF" & A).Rows.Item(I - 1).Item(1)))

                    ID += 1

                Next

                ' A window keeps a single footprint polyline, while furniture keeps a list.
                inf.Ingombro = NewPoli

            End If


            Vano_preview.Infissi.Add(inf)

        Next
    End Sub
End Class
