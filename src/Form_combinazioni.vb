''' <summary>
''' Lets the user edit load combinations as a grid in which each column is a combination, named by
''' its header, and each row is one entry of CONDIZIONI, labelled with its CONDNOME. On load the
''' grid is rebuilt from the global 1-based arrays COMBOnome and COMBINAZIONE. Cell values and
''' headers stay in the grid until OK passes its numeric check. OK then overwrites the globals and
''' refills the combination list on Form3D, while Annulla closes without copying anything back.
''' colonnacorrente, set by clicking a cell, is the column that delete and the rename box act on.
''' </summary>
Public Class Form_combinazioni

    Private colonnacorrente As Integer
    Private cellacorrente As DataGridViewCellEventArgs


    Private Sub Form_combinazioni_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim i, h, numerodirighe As Integer

        numerodirighe = CONDIZIONI.Count

        Try
            ' InitGrid first sizes the grid and fills it with zeros, then the stored values
            ' overwrite them. Any exception ends the filling and is swallowed, so the form still
            ' opens with whatever was written.
            InitGrid(NumCOMB)

            For i = 1 To NumCOMB
                Griglia.Columns(i - 1).HeaderCell.Value = COMBOnome(i)
                For h = 1 To numerodirighe
                    Griglia.Rows(h - 1).Cells(i - 1).Value = COMBINAZIONE(i, h)
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        Dim i, numerodirighe As Integer

        For i = 1 To Griglia.Columns.Count
            For y As Integer = 1 To CONDIZIONI.Count
                ' IsNumeric is False both for an empty cell (Nothing) and for text, so either one
                ' stops the save before any global is touched.
                If Not IsNumeric(Griglia.Rows(y - 1).Cells(i - 1).Value) Then
                    MsgBox("Valore non valido nella griglia!")
                    Exit Sub
                End If
            Next
        Next

        AZZERAMENTO_RISULTATI()

        numerodirighe = (CONDIZIONI.Count)

        NumCOMB = Griglia.Columns.Count
        ' ReDim discards the old values and sets the upper bounds to NumCOMB and the row count.
        ' Index 0 of each dimension is left unused because every loop here starts at 1.
        ReDim COMBINAZIONE(NumCOMB, numerodirighe)

        For i = 1 To NumCOMB
            COMBOnome(i) = ""
            For y = 1 To numerodirighe
                COMBINAZIONE(i, y) = 0
            Next
        Next

        For i = 1 To NumCOMB
            COMBOnome(i) = Griglia.Columns(i - 1).HeaderCell.Value
        Next


        For i = 1 To NumCOMB
            For y = 1 To numerodirighe
                COMBINAZIONE(i, y) = Griglia.Rows(y - 1).Cells(i - 1).Value
            Next
        Next

        Form3D.comboCOMBINAZIONE.Items.Clear()

        For i = 1 To NumCOMB
            ' Items read as "2 - name", so item index i-1 matches combination i.
            Form3D.comboCOMBINAZIONE.Items.Add(CStr(i) & " - " & COMBOnome(i))
        Next

        ' Restores the current combination if it still exists. For example, COMB_cor 5 with 3
        ' combinations falls back to the first item.
        If COMB_cor <= NumCOMB Then
            Form3D.comboCOMBINAZIONE.SelectedIndex = COMB_cor - 1
        Else
            Form3D.comboCOMBINAZIONE.SelectedIndex = 0
        End If

        Me.Close()
    End Sub

    Public Sub InitGrid(numeroCombinazioni As Integer)

        Dim i, y, numerodirighe As Integer
        Dim Colonne As System.Windows.Forms.DataGridViewColumn


        numerodirighe = CONDIZIONI.Count

        Griglia.Columns.Clear()
        Griglia.AutoGenerateColumns = True

        For i = 1 To numeroCombinazioni
            Colonne = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Colonne.HeaderCell.Value = ("COMBO" & CStr(i))
            Colonne.SortMode = DataGridViewColumnSortMode.NotSortable
            Griglia.Columns.Add(Colonne)
        Next

        ' Rows are added only after the columns, since a DataGridView cannot hold rows without
        ' columns. With zero combinations, PrimaColonna swallows the resulting exception and the
        ' zero-fill loop does not run.
        PrimaColonna()

        For i = 1 To numeroCombinazioni
            For y = 1 To numerodirighe
                Griglia.Rows(y - 1).Cells(i - 1).Value = 0
            Next
        Next

    End Sub

    Private Sub Griglia_MouseEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Griglia.CellMouseEnter

        cellacorrente = e
    End Sub

    Private Sub btnAggiungi_Click(sender As System.Object, e As System.EventArgs) Handles btnAggiungi.Click

        Dim numerocolonne, numerodirighe As Integer

        Dim Colonne As System.Windows.Forms.DataGridViewColumn

        numerocolonne = NumCOMB
        numerodirighe = CONDIZIONI.Count

        Colonne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ' & binds looser than +, so the number is ColumnCount + 1. With three columns the new
        ' header is COMBO4, even if another header already has that text.
        Colonne.HeaderCell.Value = ("COMBO" & Griglia.ColumnCount + 1)
        Colonne.SortMode = DataGridViewColumnSortMode.NotSortable
        Griglia.Columns.Add(Colonne)

        For i = 1 To numerodirighe
            ' The new column is filled with zeros so that OK's numeric check passes unless the
            ' user changes a value.
            Griglia.Rows(i - 1).Cells(Griglia.Columns.Count - 1).Value = 0
        Next

    End Sub

    Private Sub btnElimina_Click(sender As System.Object, e As System.EventArgs) Handles btnElimina.Click
        Try
            ' At least one column always remains. Whatever the answer, NumCOMB is then set to the
            ' grid's column count and COMB_cor to 1.
            If Griglia.Columns.Count <> 1 Then
                Select Case MsgBox("Confermi cancellazione combinazione?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                    Case Is = MsgBoxResult.Yes
                        Griglia.Columns.RemoveAt(colonnacorrente)
                End Select
            Else
                MsgBox("Almeno una combinazione di carico deve essere presente!")
            End If
            NumCOMB = Griglia.Columns.Count
            COMB_cor = 1
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Griglia_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Griglia.CellMouseDown

        Try
            ' ColumnIndex is -1 on a row header, so the handler returns and the text box keeps its
            ' old text.
            If e.ColumnIndex < 0 Then Exit Sub
            colonnacorrente = e.ColumnIndex
            ' The header text is copied into txtComb for editing, and txtComb_Leave writes it back
            ' to this same column.
            txtComb.Text = Griglia.Columns(colonnacorrente).HeaderCell.Value
        Catch ex As Exception
        End Try


    End Sub

    Private Sub txtComb_Leave(sender As Object, e As System.EventArgs) Handles txtComb.Leave
        Try
            ' Empty text leaves the header unchanged. Clearing the box afterwards means a later
            ' Leave without a new click changes nothing.
            If txtComb.Text <> "" Then
                Griglia.Columns.Item(colonnacorrente).HeaderCell.Value = txtComb.Text
                txtComb.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles BtnAnnulla.Click
        Me.Close()
    End Sub

    Public Sub PrimaColonna()

        Dim i As Integer
        Dim MyRow As DataGridViewRow

        Dim numerodirighe As Integer
        numerodirighe = CONDIZIONI.Count

        Try
            For i = 0 To numerodirighe - 1
                MyRow = New DataGridViewRow

                ' The row header shows the condition name. Rows keep CONDIZIONI order, so row i
                ' holds CONDIZIONI(i), which is COMBINAZIONE's second index i + 1.
                MyRow.HeaderCell.Value = CONDIZIONI(i).CONDNOME
                Griglia.Rows.AddRange(New DataGridViewRow() {MyRow})
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Only the grid is reset to a single zeroed column COMBO1. The global arrays keep their
        ' values until OK saves.
        Select Case MsgBox("Attenzione: Le combinazioni esistenti verranno eliminate!", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            Case MsgBoxResult.Yes
                InitGrid(1)
                COMB_cor = 1
        End Select
    End Sub
End Class
