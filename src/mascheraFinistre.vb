''' <summary>
''' A modal dialog that takes a window's height, width, sill height and offset along a wall, either
''' to insert a new window or to edit the existing one in _topInfisso, as chosen by the Inserimento
''' and Modifica flags the caller sets before showing it. Load fills the fields, from the shared
''' last-used values FinH1/FinB1/FinD1 or from _topInfisso. OK checks the input, fits the offset and
''' width to the wall, and sets the leaf count and swing side. Crea_finestra then builds the
''' window's polylines in local coordinates and moves them onto the wall through mascheraPorte,
''' after which ArchiLAB.Box1 is redrawn.
''' </summary>
Public Class mascheraFinistre
    ''' <summary>
    ''' Load and OK test Inserimento and Modifica separately, so if both were True one OK would edit
    ''' _topInfisso and also add a new window.
    ''' </summary>
    Public Inserimento As Boolean = False
    Public Modifica As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim INF As Infisso
        ' Any non-numeric field makes the handler return while the dialog stays open; the radio
        ' buttons are not checked here.
        If Not IsNumeric(txtH1.Text) OrElse Not IsNumeric(txtB1.Text) OrElse Not IsNumeric(txtD1.Text) OrElse Not IsNumeric(txtDist.Text) Then Exit Sub
        ' Close does not end the handler, so everything below still runs after the dialog is
        ' dismissed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        ArchiLAB.LblMsg.Text = ""
        If Modifica = True Then

            ' Text is converted implicitly to the numeric properties, and Math.Abs below turns
            ' negative entries positive.
            _topInfisso.Altezza = txtH1.Text
            _topInfisso.Larghezza = txtB1.Text
            _topInfisso.Davanzale = txtD1.Text
            _topInfisso.Posizione = txtDist.Text
            _topInfisso.Altezza = Math.Abs(_topInfisso.Altezza)
            _topInfisso.Larghezza = Math.Abs(_topInfisso.Larghezza)
            _topInfisso.Posizione = Math.Abs(_topInfisso.Posizione)
            _topInfisso.Davanzale = Math.Abs(_topInfisso.Davanzale)
            ' A zero offset becomes 0.1, the same minimum margin from the wall start that the
            ' fitting below enforces.
            If _topInfisso.Posizione = 0 Then _topInfisso.Posizione = 0.1

            ' Wall length in drawing units, the distance between the window's two wall vertices;
            ' dialog values are 100 times smaller, hence the /100 and *100 below.
            Dim lunghezzaParete As Single = Math.Sqrt((_topInfisso.Vertice1.X - _topInfisso.Vertice2.X) ^ 2 + (_topInfisso.Vertice1.Y - _topInfisso.Vertice2.Y) ^ 2)

            ' Fitting order: offset first, then the margin, then width, then the width floor. Wall
            ' 400, width 1.2, offset 3.5: 3.5+1.2 > 3.9, so offset = (400-120-10)/100 = 2.7, and
            ' 2.7+1.2 is not over 3.9, so width stays. Wall 100, width 1.2, offset 0.3: offset
            ' becomes -0.3, is raised to 0.1, and width becomes (100-10-10)/100 = 0.8.
            If _topInfisso.Posizione > lunghezzaParete / 100 Then _topInfisso.Posizione = (lunghezzaParete - (_topInfisso.Larghezza * 100) - 10) / 100
            If _topInfisso.Posizione + _topInfisso.Larghezza > lunghezzaParete / 100 - 0.1 Then _topInfisso.Posizione = (lunghezzaParete - (_topInfisso.Larghezza * 100) - 10) / 100
            If _topInfisso.Posizione <= 0.1 Then _topInfisso.Posizione = 0.1
            If _topInfisso.Posizione + _topInfisso.Larghezza > lunghezzaParete / 100 - 0.1 Then _topInfisso.Larghezza = (lunghezzaParete - (_topInfisso.Posizione * 100) - 10) / 100
            ' The 0.5 floor is applied last, so it wins over the fit on walls shorter than 70
            ' drawing units.
            If _topInfisso.Larghezza <= 0.5 Then _topInfisso.Larghezza = 0.5


            ' If neither leaf radio is checked, NroAnte and Nome keep their previous values; the
            ' name uses the width after fitting.
            If rdbAnte1.Checked = True Then
                _topInfisso.NroAnte = 1
                _topInfisso.Nome = "Finestra ad un'anta" & _topInfisso.Larghezza & "x" & _topInfisso.Altezza
            End If
            If rdbAnte2.Checked = True Then
                _topInfisso.NroAnte = 2
                _topInfisso.Nome = "Finestra a due ante" & _topInfisso.Larghezza & "x" & _topInfisso.Altezza
            End If
            _topInfisso.Superficie = _topInfisso.Altezza * _topInfisso.Larghezza

            ' This dialog always sets Apertura to 1; Verso gives the sign of the leaves' Y offset
            ' in Crea_finestra, that is, which side of the wall they swing to.
            If rdb1.Checked = True Then
                _topInfisso.Apertura = 1
                _topInfisso.Verso = -1
            End If
            If rdb2.Checked = True Then
                _topInfisso.Apertura = 1
                _topInfisso.Verso = 1
            End If

            ' Crea_finestra appends to Polilinee and writes world coordinates, so the old geometry
            ' must be cleared first or it would stay alongside the new.
            _topInfisso.Polilinee.Clear()
            _topInfisso.Ingombro = Nothing

            ' Finds the wall holding this window to take its thickness; Exit For leaves only the
            ' inner loop. If there is no match, the earlier spessore_lato is used.
            For Each PLG As PoliVANO In ArchiLAB.SCHEMA
                For Each infisso As Infisso In PLG.Infissi
                    If infisso.Equals(_topInfisso) = True Then
                        ArchiLAB.spessore_lato = PLG.Spessore
                        Exit For
                    End If
                Next
            Next

            Crea_finestra(_topInfisso, ArchiLAB.spessore_lato) 'chiamo la  routine di disegno 
        End If
        If Inserimento = True Then ' codice di inserimento
            ' Storing the inserted sizes in the shared values makes the next insert dialog open
            ' with them prefilled.
            FinH1 = txtH1.Text
            FinB1 = txtB1.Text
            FinD1 = txtD1.Text
            FinH1 = Math.Abs(FinH1)
            FinB1 = Math.Abs(FinB1)
            FinD1 = Math.Abs(FinD1)
            INF = New Infisso
            INF.Tipo = "Finestra"
            ' Wall endpoints and angle come from the wall currently selected in ArchiLAB.
            INF.Vertice1 = ArchiLAB.vertice_collegato1
            INF.Vertice2 = ArchiLAB.vertice_collegato2
            INF.Posizione = txtDist.Text
            INF.Posizione = Math.Abs(INF.Posizione)
            INF.Angolo = ArchiLAB.angolo_lato
            INF.Larghezza = FinB1
            INF.Altezza = FinH1
            INF.Davanzale = FinD1
            If INF.Posizione = 0 Then INF.Posizione = 0.1

            Dim lunghParete As Single = Math.Sqrt((INF.Vertice1.X - INF.Vertice2.X) ^ 2 + (INF.Vertice1.Y - INF.Vertice2.Y) ^ 2)

            If INF.Posizione > lunghParete / 100 Then INF.Posizione = (lunghParete - (INF.Larghezza * 100) - 10) / 100
            If INF.Posizione + INF.Larghezza > lunghParete / 100 - 0.1 Then INF.Posizione = (lunghParete - (INF.Larghezza * 100) - 10) / 100
            If INF.Posizione <= 0.1 Then INF.Posizione = 0.1
            If INF.Posizione + INF.Larghezza > lunghParete / 100 - 0.1 Then INF.Larghezza = (lunghParete - (INF.Posizione * 100) - 10) / 100
            If INF.Larghezza <= 0.5 Then INF.Larghezza = 0.5


            If rdbAnte1.Checked = True Then
                INF.NroAnte = 1
                INF.Nome = "Finestra ad un'anta" & INF.Larghezza & "x" & INF.Altezza
            End If
            If rdbAnte2.Checked = True Then
                INF.NroAnte = 2
                INF.Nome = "Finestra a due ante" & INF.Larghezza & "x" & INF.Altezza
            End If
            INF.Superficie = INF.Altezza * INF.Larghezza

            If rdb1.Checked = True Then
                INF.Apertura = 1
                INF.Verso = -1
            End If
            If rdb2.Checked = True Then
                INF.Apertura = 1
                INF.Verso = 1
            End If

            ' Unlike edit, insert uses the spessore_lato already set in ArchiLAB rather than
            ' searching the walls for it.
            Crea_finestra(INF, ArchiLAB.spessore_lato) 'chiamo la  routine di disegno 

            ' If Add throws, the error is shown and the button is still unchecked below.
            Try
                ' If Add throws, the window's geometry is already built but it is not stored in
                ' the wall.
                _topVano.Infissi.Add(INF)
            Catch EX As Exception
                MsgBox(EX.Message, MsgBoxStyle.Exclamation)
            End Try
            ' Unchecks the main form's window tool once an insert is done.
            ArchiLAB.btnFinestre.Checked = False
        End If
        ArchiLAB.Box1.Refresh()
    End Sub

    ''' <summary>
    ''' Builds the window in local coordinates, with X along the wall from the window's start, Y
    ''' across the wall and drawing units 100 times the dialog units, then moves it to its place on
    ''' the wall.
    ''' </summary>
    Sub Crea_finestra(ByVal INF As Infisso, ByVal Spessore_muro As Single)
        Dim SingoloS As Single

        Dim linea_base As Polilinea = New Polilinea
        linea_base.Colore = Color.White
        ' The base line spans the opening width and is stroked at the wall's thickness.
        linea_base.Spessore = Spessore_muro
        linea_base.Vertici.Add(New Vertice(1, 0, 0))
        linea_base.Vertici.Add(New Vertice(2, INF.Larghezza * 100, 0))
        linea_base.Vertici.Add(New Vertice(3, 0, 0))
        INF.Polilinee.Add(linea_base)

        ' Width of one leaf, e.g. width 1.2 with two leaves gives 60.
        SingoloS = (INF.Larghezza * 100) / INF.NroAnte

        ' A zero sill draws the leaves and their swing arcs; a nonzero sill draws only a thin line
        ' and a narrow marker instead.
        If INF.Davanzale = 0 Then

            Dim anta1 As Polilinea = New Polilinea
            anta1.Colore = Color.DarkGray
            anta1.Spessore = 3
            ' Apertura 1 hinges the first leaf at X=0 and -1 at the far end; each leaf is a line
            ' of length SingoloS perpendicular to the wall.
            If INF.Apertura = 1 Then
                anta1.Vertici.Add(New Vertice(1, 0, 0))
                anta1.Vertici.Add(New Vertice(2, 0, SingoloS * INF.Verso))
                anta1.Vertici.Add(New Vertice(3, 0, 0))
            End If
            If INF.Apertura = -1 Then
                anta1.Vertici.Add(New Vertice(1, SingoloS * INF.NroAnte, 0))
                anta1.Vertici.Add(New Vertice(2, SingoloS * INF.NroAnte, SingoloS * INF.Verso))
                anta1.Vertici.Add(New Vertice(3, SingoloS * INF.NroAnte, 0))
            End If
            INF.Polilinee.Add(anta1)
        End If


        If INF.Davanzale <> 0 Then
            Dim linea_davanzale As Polilinea = New Polilinea
            linea_davanzale.Colore = Color.DarkGray
            linea_davanzale.Spessore = 0.001
            linea_davanzale.Vertici.Add(New Vertice(1, 0, 0))
            linea_davanzale.Vertici.Add(New Vertice(2, SingoloS * INF.NroAnte, 0))
            linea_davanzale.Vertici.Add(New Vertice(3, 0, 0))
            INF.Polilinee.Add(linea_davanzale)
        End If


        ' The second leaf is hinged at the opposite end from the first.
        If INF.NroAnte = 2 AndAlso INF.Davanzale = 0 Then
            Dim anta2 As Polilinea = New Polilinea
            anta2.Colore = Color.DarkGray
            anta2.Spessore = 3
            If INF.Apertura = 1 Then
                anta2.Vertici.Add(New Vertice(1, SingoloS * INF.NroAnte, 0))
                anta2.Vertici.Add(New Vertice(2, SingoloS * INF.NroAnte, SingoloS * INF.Verso))
                anta2.Vertici.Add(New Vertice(3, SingoloS * INF.NroAnte, 0))
            End If
            If INF.Apertura = -1 Then
                anta2.Vertici.Add(New Vertice(1, 0, 0))
                anta2.Vertici.Add(New Vertice(2, 0, SingoloS * INF.Verso))
                anta2.Vertici.Add(New Vertice(3, 0, 0))
            End If
            INF.Polilinee.Add(anta2)
        End If

        If INF.Davanzale = 0 Then
            Dim Semicerchio As Polilinea = New Polilinea
            Semicerchio.Colore = Color.White
            Semicerchio.Spessore = 0.0001
            Dim idVertice As Integer = 1
            Dim ANGOLO As Single

            ' Angles go from 0 to π/2 in steps of π/10, six points per quarter circle. With
            ' SingoloS 60 the first arc runs from (0,60·Verso) to (60,0) and the second from
            ' (60,0) to (120,60·Verso), closed at (120,0).
            If INF.Apertura = 1 Then
                Semicerchio.Vertici.Add(New Vertice(1, 0, 0))

                For I As Integer = 0 To 5 'Per MODIFICHE ***
                    ANGOLO = Math.PI / 10 * I

                    Dim X As Single = SingoloS * Math.Sin(ANGOLO)
                    Dim Y As Single = SingoloS * Math.Cos(ANGOLO) * INF.Verso
                    Semicerchio.Vertici.Add(New Vertice(idVertice, X, Y))

                Next

                If INF.NroAnte = 2 Then
                    For I As Integer = 0 To 5 'Per MODIFICHE ***
                        ANGOLO = Math.PI / 10 * I

                        Dim X As Single = SingoloS * INF.NroAnte - SingoloS * Math.Cos(ANGOLO)
                        Dim Y As Single = SingoloS * Math.Sin(ANGOLO) * INF.Verso
                        Semicerchio.Vertici.Add(New Vertice(idVertice, X, Y))

                    Next
                    Semicerchio.Vertici.Add(New Vertice(idVertice, SingoloS * INF.NroAnte, 0))
                End If
            End If
            ' Mirror of the branch above, starting from the far end of the opening.
            If INF.Apertura = -1 Then
                Semicerchio.Vertici.Add(New Vertice(idVertice, SingoloS * INF.NroAnte, 0))
                For I As Integer = 0 To 5 'Per MODIFICHE ***
                    ANGOLO = Math.PI / 10 * I

                    Dim X As Single = SingoloS * INF.NroAnte - SingoloS * Math.Sin(ANGOLO)
                    Dim Y As Single = SingoloS * Math.Cos(ANGOLO) * INF.Verso
                    Semicerchio.Vertici.Add(New Vertice(idVertice, X, Y))
                Next

                If INF.NroAnte = 2 Then
                    For I As Integer = 0 To 5 'Per MODIFICHE ***
                        ANGOLO = Math.PI / 10 * I

                        Dim X As Single = SingoloS * Math.Cos(ANGOLO)
                        Dim Y As Single = SingoloS * Math.Sin(ANGOLO) * INF.Verso
                        Semicerchio.Vertici.Add(New Vertice(idVertice, X, Y))

                    Next
                    Semicerchio.Vertici.Add(New Vertice(idVertice, 0, 0))
                End If
            End If

            ' The swing outline goes in Ingombro, not Polilinee.
            INF.Ingombro = Semicerchio
        End If

        ' With a sill, Ingombro is a rectangle 0.1 wide spanning -40 to 40 across the wall at
        ' mid-opening, e.g. X 60 to 60.1 for width 120.
        If INF.Davanzale <> 0 Then
            Dim Ingombro1 As Polilinea = New Polilinea
            Ingombro1.Colore = Color.Black
            Ingombro1.Spessore = 0.0001
            Ingombro1.Vertici.Add(New Vertice(1, 0.5 * SingoloS * INF.NroAnte, -40))
            Ingombro1.Vertici.Add(New Vertice(2, 0.5 * SingoloS * INF.NroAnte + 0.1, -40))
            Ingombro1.Vertici.Add(New Vertice(3, 0.5 * SingoloS * INF.NroAnte + 0.1, 40))
            Ingombro1.Vertici.Add(New Vertice(4, 0.5 * SingoloS * INF.NroAnte, 40))
            INF.Ingombro = Ingombro1
        End If

        ' PT_ is the window start: Vertice1 moved Posizione*100 along the wall angle.
        Dim PT_ As PointF
        PT_ = Nothing

        ' Exactly one of the two branches runs, chosen by whether Vertice2 lies left of Vertice1.
        ' Ingombro is already set, since one of the two Davanzale branches always ran.
        If INF.Vertice2.X >= INF.Vertice1.X Then
            PT_.X = INF.Vertice1.X + (INF.Posizione) * 100 * (Math.Cos(INF.Angolo))
            PT_.Y = INF.Vertice1.Y - (INF.Posizione) * 100 * (Math.Sin(INF.Angolo))

            For Each PLG As Polilinea In INF.Polilinee
                mascheraPorte.TrasportaPolilinea(PLG, PT_, INF.Angolo)
            Next
            mascheraPorte.TrasportaPolilinea(INF.Ingombro, PT_, INF.Angolo)
        End If

        If INF.Vertice2.X < INF.Vertice1.X Then
            PT_.X = INF.Vertice1.X - (INF.Posizione) * 100 * (Math.Cos(INF.Angolo))
            PT_.Y = INF.Vertice1.Y + (INF.Posizione) * 100 * (Math.Sin(INF.Angolo))

            For Each PLG As Polilinea In INF.Polilinee
                mascheraPorte.TrasportaPolilinea2(PLG, PT_, INF.Angolo)
            Next
            mascheraPorte.TrasportaPolilinea2(INF.Ingombro, PT_, INF.Angolo)
        End If
    End Sub
    Private Sub mascheraFinistre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxToNumeric(txtH1, True, True, "", True)
        TextBoxToNumeric(txtB1, True, True, "", True)
        TextBoxToNumeric(txtD1, True, True, "", True)
        TextBoxToNumeric(txtDist, True, True, "", True)

        If Inserimento = True Then
            txtH1.Text = FinH1
            txtB1.Text = FinB1
            txtD1.Text = FinD1
            ' The offset is scaled from drawing units to dialog units and shown with two decimals.
            txtDist.Text = Format(0.01 * (ArchiLAB.distanza_infisso), "0.00")
            Me.Text = "Inserisci finestra"
        End If
        ' Leaf count and swing side are restored from the window; Apertura is not shown in the
        ' dialog.
        If Modifica = True Then
            txtH1.Text = _topInfisso.Altezza
            txtB1.Text = _topInfisso.Larghezza
            txtD1.Text = _topInfisso.Davanzale
            txtDist.Text = _topInfisso.Posizione
            Me.Text = "Modifica finestra esistente"
            If _topInfisso.Verso = -1 Then rdb1.Checked = True
            If _topInfisso.Verso = 1 Then rdb2.Checked = True
            If _topInfisso.NroAnte = 1 Then rdbAnte1.Checked = True
            If _topInfisso.NroAnte = 2 Then rdbAnte2.Checked = True
        End If

    End Sub


    ''' <summary>
    ''' Nothing is applied, and the insert tool button in the main form stays checked.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
