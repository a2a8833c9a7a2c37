''' <summary>
''' Keeps door and window openings consistent with values edited in a property grid. When a grid
''' property changes, the selected door or window is first normalised and its name and area
''' recomputed. Then every opening in ArchiLAB.SCHEMA has its geometry rebuilt, and the drawing box
''' is repainted. Rigenera_infisso mutates the Infisso in place before handing it to mascheraPorte
''' or mascheraFinistre. Rigenera_infissi runs afterwards, so the final shapes use each wall's own
''' Spessore rather than ArchiLAB.spessore_lato.
''' </summary>
Public Class ProprietàVani
    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As PropertyValueChangedEventArgs) Handles PropertyGrid1.PropertyValueChanged
        ' The late-bound read of tipo throws when the selected object has no such member. The
        ' Catch then skips normalisation, but the full rebuild below still runs.
        Try
            If PropertyGrid1.SelectedObject.tipo = "Porta" Or PropertyGrid1.SelectedObject.tipo = "Finestra" Then
                Rigenera_infisso(PropertyGrid1.SelectedObject)
            End If
        Catch ex As Exception

        End Try
        ' Invalidate only schedules a repaint, so the geometry must be rebuilt before it.
        Rigenera_infissi()
        ArchiLAB.Box1.Invalidate()
    End Sub
    Sub Rigenera_infissi()
        For Each ff As PoliVANO In ArchiLAB.SCHEMA
            For Each infissoCorrente As Infisso In ff.Infissi

                If infissoCorrente.Tipo = "Porta" Then
                    ' Old polylines and the bounding shape are dropped so the builder draws from
                    ' an empty state instead of appending to stale geometry.
                    infissoCorrente.Polilinee.Clear()
                    infissoCorrente.Ingombro = Nothing
                    mascheraPorte.Crea_porta(infissoCorrente, ff.Spessore)
                End If
                If infissoCorrente.Tipo = "Finestra" Then
                    infissoCorrente.Polilinee.Clear()
                    infissoCorrente.Ingombro = Nothing
                    mascheraFinistre.Crea_finestra(infissoCorrente, ff.Spessore)
                End If
            Next
        Next
    End Sub

    Sub Rigenera_infisso(ByVal INF As Infisso)
        If INF.Tipo = "Porta" Then

            If INF.Altezza < 0 Then
                INF.Altezza = INF.Altezza * -1
            End If
            If INF.Larghezza < 0 Then
                INF.Larghezza = INF.Larghezza * -1
            End If
            If INF.Posizione < 0 Then
                INF.Posizione = INF.Posizione * -1
            End If
            ' A door always has a single leaf. Any Apertura or Verso value other than -1 is
            ' coerced to 1, so both act as two-state flags.
            If INF.NroAnte <> 1 Then
                INF.NroAnte = 1
            End If
            If INF.Tipo <> "Porta" Then
                INF.Tipo = "Porta"
            End If
            If INF.Apertura <> -1 Then
                INF.Apertura = 1
            End If
            If INF.Verso <> -1 Then
                INF.Verso = 1
            End If
            Dim delta_L As Single
            ' The Y difference is negated before dividing. A vertical segment gets a tiny delta
            ' instead of zero, so Atan returns close to ±π/2 rather than dividing by zero. The
            ' result always lies between -π/2 and π/2.
            delta_L = INF.Vertice2.X - INF.Vertice1.X
            If delta_L = 0 Then delta_L = 0.000001
            INF.Angolo = Math.Atan((-INF.Vertice2.Y + INF.Vertice1.Y) / delta_L)

            If INF.Posizione = 0 Then
                INF.Posizione = 0.1
            End If
            Dim lunghezza As Single
            ' The segment length is in drawing units, and Posizione and Larghezza are compared
            ' against length/100, leaving a 10-unit (0.1) margin at the far end.
            lunghezza = Math.Sqrt((INF.Vertice1.X - INF.Vertice2.X) ^ 2 + (INF.Vertice1.Y - INF.Vertice2.Y) ^ 2)
            If INF.Posizione > lunghezza / 100 Then
                INF.Posizione = (lunghezza - INF.Larghezza * 100 - 10) / 100
            End If
            ' For example, with length 500, Posizione 4 and Larghezza 1.2: 5.2 > 4.9, so Posizione
            ' becomes (500-120-10)/100 = 3.7.
            If INF.Posizione + INF.Larghezza > lunghezza / 100 - 0.1 Then
                INF.Posizione = (lunghezza - INF.Larghezza * 100 - 10) / 100
            End If
            If INF.Posizione <= 0.1 Then
                INF.Posizione = 0.1
            End If

            ' For an opening wider than the wall, for example Larghezza 6 on length 500: Posizione
            ' goes negative, is clamped to 0.1, and then Larghezza shrinks to (500-10-10)/100 =
            ' 4.8.
            If INF.Posizione + INF.Larghezza > lunghezza / 100 - 0.1 Then
                INF.Larghezza = (lunghezza - INF.Posizione * 100 - 10) / 100
            End If
            If INF.Larghezza <= 0.5 Then INF.Larghezza = 0.5

            ' The name concatenates width and height with no separator after the label text.
            INF.Nome = "Porta ad un'anta" & INF.Larghezza & "x" & INF.Altezza
            INF.Superficie = INF.Larghezza * INF.Altezza
            INF.Polilinee.Clear()
            INF.Ingombro = Nothing
            mascheraPorte.Crea_porta(INF, ArchiLAB.spessore_lato)

        End If


        If INF.Tipo = "Finestra" Then
            If INF.Altezza < 0 Then
                INF.Altezza = INF.Altezza * -1
            End If
            If INF.Larghezza < 0 Then
                INF.Larghezza = INF.Larghezza * -1
            End If
            If INF.Posizione < 0 Then
                INF.Posizione = INF.Posizione * -1
            End If
            If INF.Davanzale < 0 Then
                INF.Davanzale = INF.Davanzale * -1
            End If
            ' Windows are capped at two leaves, but values below 1 are left unchanged. Davanzale
            ' is only made non-negative.
            If INF.NroAnte > 2 Then
                INF.NroAnte = 2
            End If
            If INF.Tipo <> "Finestra" Then
                INF.Tipo = "Finestra"
            End If
            If INF.Apertura <> -1 Then
                INF.Apertura = 1
            End If
            If INF.Verso <> -1 Then
                INF.Verso = 1
            End If

            Dim delta_L As Single
            delta_L = INF.Vertice2.X - INF.Vertice1.X
            If delta_L = 0 Then delta_L = 0.000001
            INF.Angolo = Math.Atan((-INF.Vertice2.Y + INF.Vertice1.Y) / delta_L)
            If INF.Posizione = 0 Then
                INF.Posizione = 0.1
            End If
            Dim lunghezza As Single
            lunghezza = Math.Sqrt((INF.Vertice1.X - INF.Vertice2.X) ^ 2 + (INF.Vertice1.Y - INF.Vertice2.Y) ^ 2)
            If INF.Posizione > lunghezza / 100 Then
                INF.Posizione = (lunghezza - INF.Larghezza * 100 - 10) / 100
            End If
            If INF.Posizione + INF.Larghezza > lunghezza / 100 - 0.1 Then
                INF.Posizione = (lunghezza - INF.Larghezza * 100 - 10) / 100
            End If
            If INF.Posizione <= 0.1 Then
                INF.Posizione = 0.1
            End If

            If INF.Posizione + INF.Larghezza > lunghezza / 100 - 0.1 Then
                INF.Larghezza = (lunghezza - INF.Posizione * 100 - 10) / 100
            End If
            If INF.Larghezza <= 0.5 Then INF.Larghezza = 0.5
            ' The name is set only when NroAnte is 1 or 2, so any other count keeps the previous
            ' name.
            If INF.NroAnte = 1 Then INF.Nome = "Finestra ad un'anta" & INF.Larghezza & "x" & INF.Altezza
            If INF.NroAnte = 2 Then INF.Nome = "Finestra a due ante" & INF.Larghezza & "x" & INF.Altezza
            INF.Superficie = INF.Larghezza * INF.Altezza
            INF.Polilinee.Clear()
            INF.Ingombro = Nothing
            mascheraFinistre.Crea_finestra(INF, ArchiLAB.spessore_lato)
        End If
    End Sub
End Class
