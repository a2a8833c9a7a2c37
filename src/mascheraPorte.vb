' Implements the dialog that inserts a new single-leaf door into a wall or edits an existing one.
' The Load handler fills the fields from the shared defaults or from _topInfisso, according to the
' mode flags. On OK, the values are read and clamped to fit the wall, and the opening direction is
' taken from the radio buttons. Crea_porta then rebuilds the door outlines in local centimetre
' coordinates and moves them onto the wall with the two TrasportaPolilinea routines. In insert
' mode the new door is added to _topVano and the canvas is refreshed.
Imports System.Math

Public Class mascheraPorte
    ''' <summary>
    ''' The caller must set one of these flags before showing the dialog; if both stay False, OK
    ''' only clears the message and refreshes the canvas.
    ''' </summary>
    Public Inserimento As Boolean = False
    Public Modifica As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' If any field is not numeric, the handler returns without a result, so the dialog stays
        ' open for correction.
        If Not IsNumeric(txtH1.Text) OrElse Not IsNumeric(txtB1.Text) OrElse Not IsNumeric(txtDist.Text) Then Exit Sub
        ' Close only starts closing the dialog, so the rest of the handler still runs and applies
        ' the changes.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        ArchiLAB.LblMsg.Text = "" ' ad ogni modifica elimino il messaggio di errore

        If Modifica = True Then

            _topInfisso.Altezza = CSng(txtH1.Text)
            _topInfisso.Larghezza = CSng(txtB1.Text)
            _topInfisso.Posizione = CSng(txtDist.Text)

            _topInfisso.Altezza = Math.Abs(_topInfisso.Altezza)
            _topInfisso.Larghezza = Math.Abs(_topInfisso.Larghezza)
            _topInfisso.Posizione = Math.Abs(_topInfisso.Posizione)

            If _topInfisso.Posizione = 0 Then _topInfisso.Posizione = 0.1
            ' Vertices are in centimetres and Posizione and Larghezza are in metres, hence the
            ' divisions and multiplications by 100.
            Dim lato_muro As Single = Math.Sqrt((_topInfisso.Vertice1.X - _topInfisso.Vertice2.X) ^ 2 + _
                                                (_topInfisso.Vertice1.Y - _topInfisso.Vertice2.Y) ^ 2)
            ' The position is clamped so the door ends 0.1 m before the wall end. Example: a 300
            ' cm wall, width 0.9, position 2.5 gives 3.4 > 2.9, so position becomes
            ' (300-90-10)/100 = 2.0.
            If _topInfisso.Posizione > lato_muro / 100 Then _topInfisso.Posizione = (lato_muro - _topInfisso.Larghezza * 100 - 10) / 100
            If _topInfisso.Posizione + _topInfisso.Larghezza > lato_muro / 100 - 0.1 Then _topInfisso.Posizione = (lato_muro - _topInfisso.Larghezza * 100 - 10) / 100
            If _topInfisso.Posizione <= 0.1 Then _topInfisso.Posizione = 0.1
            ' When the door is wider than the wall, the position drops to 0.1 and the width
            ' shrinks instead. Example: width 3.5 on a 300 cm wall gives (300-10-10)/100 = 2.8,
            ' with a 0.5 m minimum afterwards.
            If _topInfisso.Posizione + _topInfisso.Larghezza > lato_muro / 100 - 0.1 Then _topInfisso.Larghezza = (lato_muro - _topInfisso.Posizione * 100 - 10) / 100
            If _topInfisso.Larghezza <= 0.5 Then _topInfisso.Larghezza = 0.5

            'Nome e superficie ricavate in automatico
            _topInfisso.Nome = "Porta ad un'anta" & _topInfisso.Larghezza & "x" & _topInfisso.Altezza
            _topInfisso.Superficie = _topInfisso.Altezza * _topInfisso.Larghezza

            ' The four radio buttons map to the sign pairs of Apertura and Verso; if none is
            ' checked, the door keeps its previous values.
            If Rdb1.Checked = True Then
                _topInfisso.Apertura = -1
                _topInfisso.Verso = -1
            End If
            If Rdb2.Checked = True Then
                _topInfisso.Apertura = -1
                _topInfisso.Verso = 1
            End If

            If Rdb3.Checked = True Then
                _topInfisso.Apertura = 1
                _topInfisso.Verso = -1
            End If

            If Rdb4.Checked = True Then
                _topInfisso.Apertura = 1
                _topInfisso.Verso = 1
            End If
            'svuoto il contenuto delle polilinee _topInfisso per ridisegnarlo più avanti
            _topInfisso.Polilinee.Clear()
            ' Both the outlines and the swing arc are rebuilt from scratch by Crea_porta, so stale
            ' geometry must be removed first.
            _topInfisso.Ingombro = Nothing

            ' This finds the wall that owns the edited door, to draw it at that wall's thickness.
            ' Exit For leaves only the inner loop, and if no wall matches, the previous
            ' spessore_lato is used.
            For Each pv As PoliVANO In ArchiLAB.SCHEMA
                For Each inf As Infisso In pv.Infissi
                    If inf.Equals(_topInfisso) Then
                        ArchiLAB.spessore_lato = pv.Spessore
                        Exit For
                    End If
                Next
            Next

            MyClass.Crea_porta(_topInfisso, ArchiLAB.spessore_lato)

        End If

        If Inserimento = True Then

            ' These shared values also prefill the next insertion in the Load handler.
            PorH1 = CSng(txtH1.Text)
            PorB1 = CSng(txtB1.Text)

            PorH1 = Math.Abs(PorH1)
            PorB1 = Math.Abs(PorB1)

            Dim Porta As New Infisso

            Porta.Tipo = "Porta"
            Porta.Vertice1 = ArchiLAB.vertice_collegato1
            Porta.Vertice2 = ArchiLAB.vertice_collegato2

            Porta.Posizione = CSng(txtDist.Text)
            Porta.Posizione = Math.Abs(Porta.Posizione)

            Porta.Angolo = ArchiLAB.angolo_lato
            Porta.Larghezza = PorB1
            Porta.Altezza = PorH1
            Porta.NroAnte = 1

            If Porta.Posizione = 0 Then Porta.Posizione = 0.1
            Dim lato_muro As Single = Math.Sqrt((Porta.Vertice1.X - Porta.Vertice2.X) ^ 2 + _
                                                (Porta.Vertice1.Y - Porta.Vertice2.Y) ^ 2)
            ' Same clamping rules as in the edit branch, applied to the new door.
            If Porta.Posizione > lato_muro / 100 Then Porta.Posizione = (lato_muro - Porta.Larghezza * 100 - 10) / 100
            If Porta.Posizione + Porta.Larghezza > lato_muro / 100 - 0.1 Then Porta.Posizione = (lato_muro - Porta.Larghezza * 100 - 10) / 100
            If Porta.Posizione <= 0.1 Then Porta.Posizione = 0.1
            If Porta.Posizione + Porta.Larghezza > lato_muro / 100 - 0.1 Then Porta.Larghezza = (lato_muro - Porta.Posizione * 100 - 10) / 100
            If Porta.Larghezza <= 0.5 Then Porta.Larghezza = 0.5

            'Nome e superficie ricavate in automatico
            Porta.Nome = "Porta ad un'anta" & Porta.Larghezza & "x" & Porta.Altezza
            Porta.Superficie = Porta.Larghezza * Porta.Altezza

            If Rdb1.Checked = True Then
                Porta.Apertura = -1
                Porta.Verso = -1
            End If
            If Rdb2.Checked = True Then
                Porta.Apertura = -1
                Porta.Verso = 1
            End If

            If Rdb3.Checked = True Then
                Porta.Apertura = 1
                Porta.Verso = -1
            End If

            If Rdb4.Checked = True Then
                Porta.Apertura = 1
                Porta.Verso = 1
            End If

            'disegno la porta
            MyClass.Crea_porta(Porta, ArchiLAB.spessore_lato)

            'e la aggiungo al vano
            Try
                ' Any exception from adding the door is discarded, and the handler still unchecks
                ' the button and refreshes.
                _topVano.Infissi.Add(Porta)
            Catch ex As Exception
            End Try

            'deseleziono il pulsante porta
            ArchiLAB.btnPorte.Checked = False
        End If

        ArchiLAB.Box1.Refresh()

    End Sub

    ''' <summary>
    ''' Builds the door outlines around a local origin at the hinge-side end of the opening, with x
    ''' along the wall and y across it. It stores the straight parts in INF.Polilinee and the swing
    ''' arc in INF.Ingombro, then places all of them on the wall.
    ''' </summary>
    Sub Crea_porta(ByVal INF As Infisso, ByVal spessore_lato As Single)
        'disegno della porta
        Dim porta, ante, Arco As Polilinea
        Dim angolo As Single
        Dim i As Integer

        porta = New Polilinea
        porta.Colore = Color.White
        porta.Spessore = spessore_lato
        ' The opening line is drawn white at the wall's thickness and goes out to the door width
        ' and back.
        porta.Vertici.Add(New Vertice(1, 0, 0))
        porta.Vertici.Add(New Vertice(2, INF.Larghezza * 100, 0))
        porta.Vertici.Add(New Vertice(3, 0, 0))
        INF.Polilinee.Add(porta)

        ante = New Polilinea
        ante.Colore = Color.Black
        ante.Spessore = 3
        ' Apertura picks the hinge end (x = 0 for 1, x = width for -1), and Verso picks the side
        ' the leaf extends to.
        If INF.Apertura = 1 Then
            ante.Vertici.Add(New Vertice(1, 0, 0))
            ante.Vertici.Add(New Vertice(2, 0, INF.Larghezza * 100 * INF.Verso))
            ante.Vertici.Add(New Vertice(3, 0, 0))
        End If
        If INF.Apertura = -1 Then
            ante.Vertici.Add(New Vertice(1, INF.Larghezza * 100, 0))
            ante.Vertici.Add(New Vertice(2, INF.Larghezza * 100, INF.Larghezza * 100 * INF.Verso))
            ante.Vertici.Add(New Vertice(3, INF.Larghezza * 100, 0))
        End If

        INF.Polilinee.Add(ante)

        Arco = New Polilinea
        Arco.Colore = Color.White
        Arco.Spessore = 0.0001
        If INF.Apertura = 1 Then
            Arco.Vertici.Add(New Vertice(1, 0, 0))
            ' Six points at 18° steps cover a quarter circle around the hinge. For a 0.9 m door
            ' with Verso 1, i = 1 gives (85.6, 27.8), and i = 5 reaches the leaf tip at (0, 90).
            For i = 0 To 5
                angolo = Math.PI / 10 * i
                Arco.Vertici.Add(New Vertice(i + 2, INF.Larghezza * 100 * Cos(angolo), INF.Larghezza * 100 * Sin(angolo) * INF.Verso))
            Next
        End If

        If INF.Apertura = -1 Then
            Arco.Vertici.Add(New Vertice(1, INF.Larghezza * 100, 0))
            For i = 0 To 5
                angolo = Math.PI / 10 * i
                Arco.Vertici.Add(New Vertice(i + 2, INF.Larghezza * 100 * (1 - Cos(angolo)), INF.Larghezza * 100 * Sin(angolo) * INF.Verso))
            Next
        End If

        ' The arc is kept apart from Polilinee, so the loops below must transform it separately.
        INF.Ingombro = Arco

        Dim Pinsert As New PointF
        ' The two tests are complementary, so one placement runs. The insertion point lies
        ' Posizione metres along the wall from Vertice1, with Y subtracted because screen Y grows
        ' downward.
        If INF.Vertice2.X >= INF.Vertice1.X Then

            Pinsert.X = INF.Vertice1.X + INF.Posizione * 100 * Cos(INF.Angolo)
            Pinsert.Y = INF.Vertice1.Y - INF.Posizione * 100 * Sin(INF.Angolo)

            For Each pl As Polilinea In INF.Polilinee
                TrasportaPolilinea(pl, Pinsert, INF.Angolo)

            Next
            ' trasporto anche l'ingombro
            TrasportaPolilinea(INF.Ingombro, Pinsert, INF.Angolo)

        End If

        ' For walls drawn right to left, the offset is reversed, and the mirrored transform is
        ' used.
        If INF.Vertice2.X < INF.Vertice1.X Then

            Pinsert.X = INF.Vertice1.X - INF.Posizione * 100 * Cos(INF.Angolo)
            Pinsert.Y = INF.Vertice1.Y + INF.Posizione * 100 * Sin(INF.Angolo)

            For Each pl As Polilinea In INF.Polilinee
                TrasportaPolilinea2(pl, Pinsert, INF.Angolo)

            Next
            ' trasporto anche l'ingombro
            TrasportaPolilinea2(INF.Ingombro, Pinsert, INF.Angolo)

        End If

    End Sub

    ''' <summary>
    ''' Rotates each vertex by the wall angle and negates its Y into screen orientation, then moves
    ''' it to the insertion point. Vertices are changed in place.
    ''' </summary>
    Sub TrasportaPolilinea(ByVal PL As Polilinea, ByVal punto As PointF, ByVal angolo As Single)
        Dim A, B As Single
        For Each v As Vertice In PL.Vertici
            A = v.X
            B = v.Y
            v.X = A * Cos(angolo) - B * Sin(angolo)
            v.Y = -A * Sin(angolo) - B * Cos(angolo)
        Next
        ' Translation comes after the whole rotation pass; otherwise the outline would swing
        ' around the canvas origin instead of the hinge.
        For Each v As Vertice In PL.Vertici
            v.X = v.X + punto.X
            v.Y = v.Y + punto.Y
        Next
    End Sub

    Sub TrasportaPolilinea2(ByVal PL As Polilinea, ByVal punto As PointF, ByVal angolo As Single)
        Dim A, B As Single

        For Each v As Vertice In PL.Vertici
            A = v.X
            B = v.Y

            ' Adding π negates the result of TrasportaPolilinea, so the door extends toward
            ' decreasing X from Vertice1.
            v.X = A * Cos(Math.PI + angolo) - B * Sin(Math.PI + angolo)
            v.Y = -A * Sin(Math.PI + angolo) - B * Cos(Math.PI + angolo)

        Next
        For Each v As Vertice In PL.Vertici
            v.X = v.X + punto.X
            v.Y = v.Y + punto.Y
        Next
    End Sub

    ''' <summary>
    ''' Closes without touching any door or shared value.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub mascheraPorte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumericBox.TextBoxToNumeric(txtH1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtB1, True, True, "", True)
        NumericBox.TextBoxToNumeric(txtDist, True, True, "", True)
        If Inserimento = True Then
            txtH1.Text = PorH1
            txtB1.Text = PorB1
            ' The stored distance is in centimetres and is shown in metres with two decimals.
            txtDist.Text = Format(0.01 * ArchiLAB.distanza_infisso, "0.00")
            Me.Text = "Inserisci porta"
        End If
        If Modifica = True Then
            txtH1.Text = _topInfisso.Altezza
            txtB1.Text = _topInfisso.Larghezza
            txtDist.Text = _topInfisso.Posizione
            Me.Text = "Modifica porta esistente"
            ' This selects the radio button matching the stored sign pair; a pair outside ±1
            ' leaves the buttons as they were.
            If _topInfisso.Apertura = -1 And _topInfisso.Verso = -1 Then
                Rdb1.Checked = True
            End If
            If _topInfisso.Apertura = -1 And _topInfisso.Verso = 1 Then
                Rdb2.Checked = True
            End If
            If _topInfisso.Apertura = 1 And _topInfisso.Verso = -1 Then
                Rdb3.Checked = True
            End If
            If _topInfisso.Apertura = 1 And _topInfisso.Verso = 1 Then
                Rdb4.Checked = True
            End If
        End If
    End Sub

End Class
