' Defines one structural cross-section of six possible shapes, each on its own tab of TabControl1,
' and writes it into the shared SezioneList behind the grid on Form_sezioni. On load the text
' boxes are filled from global dimension variables, and a preview is drawn into Box1:
' CreaCoordinate builds the outline, the bounds MinXs..MaxYs are turned into a rectangle, and
' ZoomActions fits that rectangle to the box. OK rebuilds the outline from the boxes as they are
' now. It then either appends a new Sezione or overwrites the one at the grid's current row, as
' ModalitàMODIFICA says, and asks Form_sezioni to recompute properties. The globals SEZ_sel,
' ModalitàMODIFICA and punti_sezione carry state between this form and the rest of the program.
Partial Public Class Wizard
    Inherits System.Windows.Forms.Form

    Private pen3 As New Pen(Color.White, 0.0001)
    Private pen5 As New Pen(Color.Red, 0.1)
    Private brusch2 As New SolidBrush(Color.SandyBrown)
#Region "Form Load"


    ''' <summary>
    ''' Builds the view transform and zoom helper once per form instance; the preview and OK both
    ''' reuse them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' InitializeComponent must run before these lines, because Box1 does not exist until the
        ' designer code has created it.
        Me._Tranform = New Drawing2D.Matrix
        ' Matrix is a reference type, so ZoomActions holds the same _Tranform instance this form
        ' keeps; a change made through either is seen by both.
        Me._ZoomActions = New ZoomActions(Me.Box1, Me._Tranform)
        ' The zoom step factor of 1.1 is handed to the helper; it is not used anywhere else in
        ' this form.
        Me._ZoomActions.Fattore_di_zoom = 1.1

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Fills the boxes from the globals and starts on the tab of the shape SEZ_sel names.
    ''' </summary>
    Private Sub Wizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Scrivo le dimensioni delle sezioni standard
        RB.Text = R_B : RH.Text = R_H
        ' Each shape has its own set of boxes, paired by name with a global, for example TTB1 with
        ' TT_B1. All six sets are filled, not only the selected tab, so switching tabs shows
        ' stored values.
        TTB1.Text = TT_B1 : TTB2.Text = TT_B2 : TTB3.Text = TT_B3 : TTB4.Text = TT_B4 : TTC1.Text = TT_c1 : TTC2.Text = TT_c2 : TTH.Text = TT_H
        TTS1.Text = TT_s1 : TTS2.Text = TT_s2 : TTS3.Text = TT_s3 : TTS4.Text = TT_s4 : TTS5.Text = TT_s5 : TTS6.Text = TT_s6
        C1B1.Text = C1_B1 : C1B2.Text = C1_B2 : C1B3.Text = C1_B3 : C1B4.Text = C1_B4 : C1c1.Text = C1_c1 : C1c2.Text = C1_c2 : C1H.Text = C1_H
        C1s1.Text = C1_s1 : C1s2.Text = C1_s2 : C1s3.Text = C1_s3 : C1s4.Text = C1_s4 : C1s5.Text = C1_s5 : C1s6.Text = C1_s6 : C1s7.Text = C1_s7
        C2B1.Text = C2_B1 : C2B2.Text = C2_B2 : C2B3.Text = C2_B3 : C2B4.Text = C2_B4 : C2c1.Text = C2_c1 : C2c2.Text = C2_c2 : C2c3.Text = C2_c3 : C2H.Text = C2_H
        C2s1.Text = C2_s1 : C2s2.Text = C2_s2 : C2s3.Text = C2_s3 : C2s4.Text = C2_s4 : C2s5.Text = C2_s5 : C2s6.Text = C2_s6
        C2s7.Text = C2_s7 : C2s8.Text = C2_s8 : C2s9.Text = C2_s9 : C2s10.Text = C2_s10 : C2S11.Text = C2_s11
        T1B1.Text = T1_B1 : T1B2.Text = T1_B2 : T1B3.Text = T1_B3 : T1c1.Text = T1_c1 : T1s1.Text = T1_s1 : T1s2.Text = T1_s2 : T1s3.Text = T1_s3 : T1H.Text = T1_H
        T2B1.Text = T2_B1 : T2B2.Text = T2_B2 : T2B3.Text = T2_B3 : T2c1.Text = T2_c1 : T2s1.Text = T2_s1 : T2s2.Text = T2_s2 : T2s3.Text = T2_s3 : T2H.Text = T2_H

        ' SEZ_sel is the tab index plus one; 0 (no shape chosen yet) means the first tab.
        If SEZ_sel < 1 Or SEZ_sel > 6 Then SEZ_sel = 1
        ' SelectTab is zero-based: SEZ_sel 3 selects the third tab, index 2.
        TabControl1.SelectTab(SEZ_sel - 1)
        ' Runs the preview once so Box1 already shows the outline when the form opens. Nothing is
        ' passed for sender and e, which the handler does not read.
        Call btnAggiorna_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Preview: builds the outline from the boxes and fits it to Box1.
    ''' </summary>
    Private Sub btnAggiorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAggiorna.Click
        ' The steps keep this order: the outline is rebuilt from the boxes, then its bounds are
        ' measured, and only then are the shared MinXs, MinYs, MaxXs and MaxYs read to build the
        ' drawing rectangle.
        Call CreaCoordinate()
        Call Ingombro_vertici()
        _Rectangle = ZoomActions.Rettangolo_disegno(MinXs, MinYs, MaxXs, MaxYs)
        ' Fits the whole rectangle into Box1, and Refresh then repaints it with the new view.
        _ZoomActions.ZoomAll(_Rectangle)
        Box1.Refresh()
    End Sub

#End Region


    ''' <summary>
    ''' Writes the section defined on this form into SezioneList and closes. Any exception inside
    ''' the Try, for example from an empty current row in edit mode, skips Close and keeps the form
    ''' open with its values so the user can correct them.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The dimensions and the outline are read from the boxes as they are now.
            Call CreaCoordinate()
            ' Form_sezioni is the owning list form. Its grid supplies the numbering in add mode
            ' and the target row in edit mode.
            With Form_sezioni

                ' SEZ_sel picks which globals and which FORMA text are stored. A value outside 1
                ' to 6 matches no case, so nothing is added or changed, but the steps after the
                ' Select still run.
                Select Case SEZ_sel

                    Case 1

                        If Not ModalitàMODIFICA Then

                            ' Constructor arguments after number, shape and description go in the
                            ' order B1, B2, B3, B4, H, c1, c2, c3, s1 to s11, which is 19 values.
                            ' A rectangle uses only B1 and H, so Nothing fills the other 17 slots.
                            ' The new number is the grid row count plus one.
                            SezioneList.Add(New Sezione(.GrigliaSezioni.Rows.Count + 1, _
                                                        "RETTANGOLARE", _
                                                        Me.txtSEZ.Text, _
                                                        R_B, _
                                                        Nothing, Nothing, Nothing, R_H, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))


                            ' Element 0 of punti_sezione is skipped: with Length 5, i runs 0 to 3
                            ' and reads elements 1 to 4 as vertices 1 to 4. A length of 1 or less
                            ' adds no vertices.
                            For i As Integer = 0 To punti_sezione.Length - 2

                                ' Rows.Count - 1 is used as the index of the item just added. That
                                ' holds only when the grid had one more row than SezioneList had
                                ' items before the Add. Y is stored with its sign flipped, so a
                                ' point (10, -20) becomes vertex (10, 20).
                                SezioneList(.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))

                            Next

                        Else


                            ' Edit mode overwrites the item at the grid's current row in place.
                            ' CurrentRow must not be Nothing, or the exception ends in the error
                            ' message.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).FORMA = "RETTANGOLARE"
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).DESCRIZIONE = txtSEZ.Text
                            ' Only B1 and H are written for a rectangle. Any other dimension
                            ' fields the item held, for example after it was a different shape,
                            ' keep their old values.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B1 = R_B
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).H = R_H
                            ' The old vertices are cleared before the loop refills them, so the
                            ' old and new outlines never mix.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Clear()

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))
                            Next
                        End If

                    ' Double T fills B1 to B4, H, c1, c2 and s1 to s6. c3 and s7 to s11 are passed
                    ' as Nothing.
                    Case 2

                        If Not ModalitàMODIFICA Then

                            SezioneList.Add(New Sezione(.GrigliaSezioni.Rows.Count + 1, _
                                                        "DOPPIO T", Me.txtSEZ.Text, _
                                                        TT_B1, TT_B2, TT_B3, TT_B4, TT_H, TT_c1, TT_c2, Nothing, TT_s1, TT_s2, TT_s3, TT_s4, TT_s5, TT_s6, Nothing, Nothing, Nothing, Nothing, Nothing))

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))

                            Next

                        Else
                            ' Edit mode writes the same fields as the constructor call above,
                            ' leaving c3 and s7 to s11 as they were.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).FORMA = "DOPPIO T"
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).DESCRIZIONE = txtSEZ.Text
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B1 = TT_B1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B2 = TT_B2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B3 = TT_B3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B4 = TT_B4
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).H = TT_H
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c1 = TT_c1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c2 = TT_c2

                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s1 = TT_s1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s2 = TT_s2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s3 = TT_s3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s4 = TT_s4
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s5 = TT_s5
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s6 = TT_s6
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Clear()

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))
                            Next
                        End If

                    ' The first box shape uses c1, c2 and s1 to s7. c3 and s8 to s11 stay Nothing.
                    Case 3

                        If Not ModalitàMODIFICA Then

                            SezioneList.Add(New Sezione(.GrigliaSezioni.Rows.Count + 1, _
                                                        "CASSONE", Me.txtSEZ.Text, _
                                                        C1_B1, C1_B2, C1_B3, C1_B4, C1_H, C1_c1, C1_c2, Nothing, C1_s1, C1_s2, C1_s3, C1_s4, C1_s5, C1_s6, C1_s7, Nothing, Nothing, Nothing, Nothing))


                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))

                            Next

                        Else

                            ' As in add mode, c3 and s8 to s11 are not written, so earlier values
                            ' stay on the item.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).FORMA = "CASSONE"
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).DESCRIZIONE = txtSEZ.Text
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B1 = C1_B1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B2 = C1_B2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B3 = C1_B3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B4 = C1_B4
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).H = C1_H
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c1 = C1_c1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c2 = C1_c2


                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s1 = C1_s1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s2 = C1_s2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s3 = C1_s3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s4 = C1_s4
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s5 = C1_s5
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s6 = C1_s6
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s7 = C1_s7
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Clear()


                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))
                            Next

                        End If

                    ' This is the only shape that fills all 19 dimension slots, including c3 and
                    ' s8 to s11.
                    Case 4

                        If Not ModalitàMODIFICA Then

                            SezioneList.Add(New Sezione(.GrigliaSezioni.Rows.Count + 1, _
                                                        "CASSONE AD ALI INF. LARGHE", Me.txtSEZ.Text, _
                                                        C2_B1, C2_B2, C2_B3, C2_B4, C2_H, C2_c1, C2_c2, C2_c3, C2_s1, C2_s2, C2_s3, C2_s4, C2_s5, C2_s6, C2_s7, C2_s8, C2_s9, C2_s10, C2_s11))


                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))

                            Next

                        Else

                            ' Every dimension field is overwritten here, so no value from an
                            ' earlier shape survives an edit into this shape.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).FORMA = "CASSONE AD ALI INF. LARGHE"
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).DESCRIZIONE = txtSEZ.Text
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B1 = C2_B1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B2 = C2_B2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B3 = C2_B3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B4 = C2_B4
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).H = C2_H
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c1 = C2_c1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c2 = C2_c2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c3 = C2_c3

                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s1 = C2_s1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s2 = C2_s2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s3 = C2_s3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s4 = C2_s4
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s5 = C2_s5
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s6 = C2_s6
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s7 = C2_s7
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s8 = C2_s8
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s9 = C2_s9
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s10 = C2_s10
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s11 = C2_s11
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Clear()

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))
                            Next
                        End If

                    ' The T shape uses B1 to B3, H, c1 and s1 to s3. B4, c2, c3 and s4 to s11 are
                    ' Nothing.
                    Case 5

                        If Not ModalitàMODIFICA Then

                            SezioneList.Add(New Sezione(.GrigliaSezioni.Rows.Count + 1, _
                            "A T", Me.txtSEZ.Text, _
                            T1_B1, T1_B2, T1_B3, Nothing, T1_H, T1_c1, Nothing, Nothing, T1_s1, T1_s2, T1_s3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))

                            Next

                        Else


                            ' B4, c2, c3 and s4 to s11 are left untouched when editing.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).FORMA = "A T"
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).DESCRIZIONE = txtSEZ.Text
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B1 = T1_B1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B2 = T1_B2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B3 = T1_B3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).H = T1_H
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c1 = T1_c1


                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s1 = T1_s1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s2 = T1_s2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s3 = T1_s3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Clear()

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))
                            Next
                        End If

                    ' The inverted T takes the same slots as case 5, read from the T2 globals.
                    Case 6

                        If Not ModalitàMODIFICA Then

                            SezioneList.Add(New Sezione(.GrigliaSezioni.Rows.Count + 1, _
                            "A T ROVESCIO", Me.txtSEZ.Text, _
                            T2_B1, T2_B2, T2_B3, Nothing, T2_H, T2_c1, Nothing, Nothing, T2_s1, T2_s2, T2_s3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.Rows.Count - 1).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))

                            Next

                        Else


                            ' This mirrors the case 5 edit, using the T2 values and the inverted-T
                            ' shape text.
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).FORMA = "A T ROVESCIO"
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).DESCRIZIONE = txtSEZ.Text
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B1 = T2_B1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B2 = T2_B2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).B3 = T2_B3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).H = T2_H
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).c1 = T2_c1


                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s1 = T2_s1
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s2 = T2_s2
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).s3 = T2_s3
                            SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Clear()

                            For i As Integer = 0 To punti_sezione.Length - 2

                                SezioneList(.GrigliaSezioni.CurrentRow.Index).Vertici.Add(New Vertice(i + 1, punti_sezione(i + 1).X, -1 * punti_sezione(i + 1).Y))
                            Next
                        End If

                End Select

                ' Clears the edit flag, so the next opening of the wizard adds a section unless
                ' the caller sets it again.
                ModalitàMODIFICA = False
                ' Reassigning the data source makes the grid reflect the changed SezioneList. It
                ' comes before the property calculation, which indexes by the grid's current row.
                .SezioniBindingSource.DataSource = SezioneList

                'Calcola proprietà
                .calcola_proprietà(.GrigliaSezioni.CurrentRow.Index)
                ' Repaints this form and refits the last preview rectangle before closing. That
                ' rectangle was computed by the most recent preview, not from the outline rebuilt
                ' at the top of this method.
                Me.Refresh()

                Me._ZoomActions.ZoomAll(CType(Me._Rectangle, System.Drawing.RectangleF))


            End With

            ' Reached only when every step above succeeded.
            Me.Close()
        Catch ex As Exception
            ' The message says the section was not created or modified correctly and asks the user
            ' to check the values and try again. The form stays open, and the changes already made
            ' to SezioneList before the failure are kept.
            MessageBox.Show("La sezione non è stata creata o modificata correttamente. Controllare i valori inseriti e ripetere l'operazione.", "Creazione/Modifica sezione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try



    End Sub


End Class
