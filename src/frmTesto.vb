''' <summary>
''' Provides a text editor for a single "TESTO" drawing primitive. Load fills the font and size
''' lists, then either prepares a blank box for a new text (when FormLIM.btnTesto is checked) or
''' loads the text, font and style of _topPrimitive. The three style buttons and the size and font
''' boxes change the RichTextBox selection, and the style mask they build is kept in newfont. The OK
''' button copies the font name, pixel size, newfont and text into the edited primitive, or into a
''' new one added to FormLIM._primitives, and then repaints FormLIM.Box1. The toolbar and the
''' context menu share the same cut, copy and paste helpers.
''' </summary>
Public Class frmTesto
    Private cambiato As Boolean
    Private impostato As Boolean
    Private skin_cambiato As Boolean
    Private salvato As Boolean
    Private stile As Boolean
    Private aperto As Boolean
    Private variabile_da_salvare As String
    Private percorso_file As String
    Private parola As String
    Private indice As Integer
    ''' <summary>
    ''' Default font name and size read by Load. FormClosing overwrites them, so a later Load of the
    ''' same instance starts from the last chosen values.
    ''' </summary>
    Private font_iniziale As String = "Century Gothic"
    Private grandezza_font As Integer = 14
    ''' <summary>
    ''' Style mask saved by OK. sistema_font sets it from the buttons, and the edit path of Load
    ''' sets it from the primitive.
    ''' </summary>
    Private newfont As FontStyle
    ''' <summary>
    ''' Maps the eight on/off combinations of bold, italic and underline to one FontStyle. For
    ''' example, bold and underline without italic give Bold + Underline. It then applies that style
    ''' to the selection, keeping the selection's family and size. The flags are distinct bits, so
    ''' "+" combines them like Or.
    ''' </summary>
    Private Sub sistema_font()
        Dim vecchiofont As Font

        vecchiofont = box.SelectionFont()     'eseguo il controllo se è già pigiato uno dei tr
        ' RichTextBox.SelectionFont is Nothing when the selection mixes fonts, so the control's
        ' base font supplies family and size instead.
        If vecchiofont Is Nothing Then vecchiofont = box.Font
        If grassetto.Checked = True And corsivo.Checked = True And sottolineato.Checked = True Then
            newfont = FontStyle.Bold + FontStyle.Italic + FontStyle.Underline
        ElseIf grassetto.Checked = True And corsivo.Checked = True And sottolineato.Checked = False Then
            newfont = FontStyle.Bold + FontStyle.Italic
        ElseIf grassetto.Checked = True And corsivo.Checked = False And sottolineato.Checked = True Then
            newfont = FontStyle.Bold + FontStyle.Underline
        ElseIf grassetto.Checked = False And corsivo.Checked = True And sottolineato.Checked = True Then
            newfont = FontStyle.Italic + FontStyle.Underline
        ElseIf grassetto.Checked = False And corsivo.Checked = False And sottolineato.Checked = True Then
            newfont = FontStyle.Underline
        ElseIf grassetto.Checked = False And corsivo.Checked = True And sottolineato.Checked = False Then
            newfont = FontStyle.Italic
        ElseIf grassetto.Checked = True And corsivo.Checked = False And sottolineato.Checked = False Then
            newfont = FontStyle.Bold
        Else
            newfont = FontStyle.Regular
        End If
        box.SelectionFont = New Font(vecchiofont.FontFamily, vecchiofont.Size, newfont)

    End Sub
    ''' <summary>
    ''' Cut copies the selection to the clipboard and then clears it. The empty-selection guard
    ''' matters because Clipboard.SetText rejects an empty string.
    ''' </summary>
    Private Sub taglia()
        If box.SelectedText <> "" Then
            Clipboard.SetText(box.SelectedText)
            box.SelectedText = ""
        Else
            MsgBox("Selezionare prima il testo da tagliare.", MsgBoxStyle.Information, Text)
        End If
    End Sub
    Private Sub copia()
        If box.SelectedText <> "" Then
            Clipboard.SetText(box.SelectedText)
        Else
            MessageBox.Show("Selezionare prima il testo da copiare.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Paste replaces the current selection, or inserts at the caret, with the clipboard text. It
    ''' does nothing when the clipboard holds no text.
    ''' </summary>
    Private Sub incolla()
        If Clipboard.ContainsText Then
            box.SelectedText = Clipboard.GetText
        End If
    End Sub
    Private Sub Principale_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        font_iniziale = cbfont.Text
        ' An empty size box keeps the previous stored size.
        If cbgrandezza.Text.Trim() <> "" Then grandezza_font = CInt(cbgrandezza.Text)
    End Sub
    ''' <summary>
    ''' Setting cbfont.Text and cbgrandezza.Text here raises their TextChanged handlers. The font
    ''' handler does nothing yet, because impostato is still False at that point.
    ''' </summary>
    Private Sub Principale_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim font_instagranti As New System.Drawing.Text.InstalledFontCollection
        Dim cont As Short

        For Each t As FontFamily In font_instagranti.Families ' la prima variabile è simile ad un array quindi ogni volta assumerà un cella, la seconda no, aventi lo stesso nome, quindi si è utilizzata un'altro for each.
            cbfont.Items.Add(t.Name)
        Next

        cbfont.Text = font_iniziale
        ' Sizes run 6, 8, … 28 (twelve entries), followed by 32, 36, 48 and 72, for sixteen
        ' entries in all.
        cont = 6
        Do While cont <= 28
            cbgrandezza.Items.Add(cont)
            cont = cont + 2
        Loop
        cbgrandezza.Items.Add(32)
        cbgrandezza.Items.Add(36)
        cbgrandezza.Items.Add(48)
        cbgrandezza.Items.Add(72)
        cbgrandezza.Text = grandezza_font


        ' New-text path: the box gets the chosen font in pixels. impostato becomes True only here,
        ' so font-name changes are applied to the selection only for new texts.
        If FormLIM.btnTesto.Checked = True Then
            Dim fo As Font
            fo = New Font(cbfont.Text, cbgrandezza.Text, FontStyle.Regular, GraphicsUnit.Pixel)
            box.Font = New Font(fo, FontStyle.Regular)
            impostato = True
        End If

        If FormLIM.btnTesto.Checked = False Then
            ' If the font cannot be built, the box keeps its default font; the text, font name and
            ' style are still loaded.
            box.Text = _topPrimitive.testo
            cbfont.Text = _topPrimitive.NomeFont
            newfont = _topPrimitive.StileFont
            ' Each button is set from its own bit of the stored mask. For example, Bold |
            ' Underline checks grassetto and sottolineato and leaves corsivo off.
            grassetto.Checked = (newfont And FontStyle.Bold) = FontStyle.Bold
            corsivo.Checked = (newfont And FontStyle.Italic) = FontStyle.Italic
            sottolineato.Checked = (newfont And FontStyle.Underline) = FontStyle.Underline
            Try
                Dim fo As Font
                fo = New Font(_topPrimitive.NomeFont, _topPrimitive.SizeFont, _topPrimitive.StileFont, GraphicsUnit.Pixel)
                box.Font = New Font(fo, FontStyle.Regular)
                cbgrandezza.Text = _topPrimitive.SizeFont
            Catch ex As Exception

            End Try

        End If

    End Sub
    ''' <summary>
    ''' Any edit marks the text as changed and not saved.
    ''' </summary>
    Private Sub testo1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles box.TextChanged
        cambiato = True
        salvato = False
    End Sub
    Private Sub TrovaSuccessivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Searches for the next whole-word match of parola after indice. Find returns -1 when
        ' there is no match, so the next search starts again from position 0.
        If indice < box.Text.Length - 1 Then
            indice = box.Find(parola, indice + 1, RichTextBoxFinds.WholeWord)
        End If
    End Sub
    Private Sub IndietroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnullaToolStripMenuItem.Click
        box.Undo()
    End Sub
    Private Sub IncollaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        incolla()
    End Sub
    Private Sub DeselezionaTuttoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        box.DeselectAll()
    End Sub
    Private Sub AvantiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        box.Redo()
    End Sub
    Private Sub cbgrandezza_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbgrandezza.TextChanged
        Try
            ' Text below 1 or not a number fails here; for example "abc" throws, the catch sets
            ' "1", and the handler runs again and applies a 1-pixel font. An empty box is left empty.
            If CDbl(cbgrandezza.Text) >= 1 AndAlso CBool(Int(cbgrandezza.Text)) = True Then
                Dim fo As Font
                fo = New Font(cbfont.Text, cbgrandezza.Text, FontStyle.Regular, GraphicsUnit.Pixel)
                ' Only the selection, or the text typed next at the caret, takes the new size. The
                ' base font of the box stays as it was.
                box.SelectionFont = New Font(fo, FontStyle.Regular)
            End If
        Catch ex As Exception
            If cbgrandezza.Text.Trim() <> "" Then cbgrandezza.Text = 1
        End Try
    End Sub
    Private Sub Sttaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sttaglia.Click
        taglia()
    End Sub
    Private Sub stcopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stcopia.Click
        copia()
    End Sub
    Private Sub stincolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stincolla.Click
        incolla()
    End Sub
    Private Sub stindietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stindietro.Click
        box.Undo()
        ' After an undo, redo becomes possible, so its button is enabled.
        stavanti.Enabled = True
    End Sub
    Private Sub stavanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stavanti.Click
        box.Redo()
    End Sub
    Private Sub cbfont_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbfont.TextChanged
        Try
            ' The catch also absorbs the failure when the size box is empty or not numeric.
            If impostato = True Then
                Dim fo As Font
                fo = New Font(cbfont.Text, cbgrandezza.Text, FontStyle.Regular, GraphicsUnit.Pixel)
                box.SelectionFont = New Font(fo, FontStyle.Regular)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TagliaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagliaToolStripMenuItem1.Click
        taglia()
    End Sub
    Private Sub CopiaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem1.Click
        copia()
    End Sub
    Private Sub IncollaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncollaToolStripMenuItem1.Click
        incolla()
    End Sub
    ''' <summary>
    ''' Before the context menu shows, Paste is enabled only when the clipboard holds text, and Cut,
    ''' Copy and Delete only when text is selected.
    ''' </summary>
    Private Sub menutesto_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles menutesto.Opening
        If Clipboard.ContainsText Then
            IncollaToolStripMenuItem1.Enabled = True
        Else
            IncollaToolStripMenuItem1.Enabled = False
        End If

        If box.SelectedText <> "" Then
            TagliaToolStripMenuItem1.Enabled = True
            CopiaToolStripMenuItem1.Enabled = True
            EliminaToolStripMenuItem1.Enabled = True
        Else
            TagliaToolStripMenuItem1.Enabled = False
            CopiaToolStripMenuItem1.Enabled = False
            EliminaToolStripMenuItem1.Enabled = False
        End If
    End Sub
    Private Sub EliminaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminaToolStripMenuItem1.Click
        If box.SelectedText <> "" Then
            box.SelectedText = ""
        Else
            MessageBox.Show("Selezionare prima il testo da eliminare.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub SelezionaTuttoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelezionaTuttoToolStripMenuItem1.Click
        box.SelectAll()
    End Sub
    ''' <summary>
    ''' Each style button rebuilds the whole mask from all three buttons, not only its own.
    ''' </summary>
    Private Sub grassetto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles grassetto.Click
        sistema_font()
    End Sub
    Private Sub EliminaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If box.SelectedText <> "" Then
            box.SelectedText = ""
        Else
            MessageBox.Show("Selezionare prima il testo da eliminare.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub corsivo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles corsivo.Click
        sistema_font()
    End Sub
    Private Sub sottolineato_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sottolineato.Click
        sistema_font()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim riposta As String
        ' The answer is kept as its number in text form, so Yes is stored as "6" and compared back
        ' with MsgBoxResult.Yes (6).
        riposta = CInt(MsgBox("ciao", vbYesNoCancel))

        If riposta = MsgBoxResult.Yes Then
            MsgBox("ciao")
        ElseIf riposta = MsgBoxResult.No Then
            MsgBox("no")
        ElseIf riposta = MsgBoxResult.Cancel Then
            MsgBox("cancel")
        End If

        MsgBox("ok")
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Inserts the short time, a space and then the short date at the caret, replacing any
        ' selection.
        box.SelectedText = DateTime.Now.ToShortTimeString & " " & (DateTime.Now.ToShortDateString)
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' An emptied size box is left empty, so OK waits for a size.
        If cbgrandezza.Text.Trim() = "" Then Exit Sub

        ' Edit path: the values are written back into _topPrimitive. This branch closes the form
        ' and leaves btnTesto unchecked, so the new-text branch below does not also run.
        If FormLIM.btnTesto.Checked = False Then

            Dim testofont As Font
            ' This Font only yields the name and pixel size; the style saved is the newfont field,
            ' which is loaded from the item and changed by the style buttons.
            testofont = New Font(cbfont.Text, cbgrandezza.Text, FontStyle.Regular, GraphicsUnit.Pixel)
            _topPrimitive.NomeFont = testofont.Name
            _topPrimitive.StileFont = newfont
            ' The font was built in pixels, so Size gives the pixel size typed in the box. For
            ' example, "14" is stored as 14.
            _topPrimitive.SizeFont = testofont.Size
            _topPrimitive.testo = box.Text
            _topPrimitive.Location = Puntotesto
            ' The bounding size is only estimated from the character count: "Ciao" gives 20 × 10.
            _topPrimitive.Size = New Size(_topPrimitive.testo.Length * 5, 10)
            _topPrimitive.Color = LAYERS(LayerCorrente).Colore
            _topPrimitive.Layer = LayerCorrente
            _topPrimitive.Tipo = "TESTO"
            FormLIM.Box1.Invalidate()
            Me.Close()
        End If


        ' New-text path: a FormTesto object is filled as a Primitive and appended to FormLIM's
        ' list. It takes the current layer's colour, line type and thickness.
        If FormLIM.btnTesto.Checked = True Then
            Dim prim As Primitive = Nothing
            prim = New FormTesto
            Dim testofont As Font
            testofont = New Font(cbfont.Text, cbgrandezza.Text, FontStyle.Regular, GraphicsUnit.Pixel)
            prim.Tipo = "TESTO"
            prim.NomeFont = testofont.Name
            prim.StileFont = newfont
            prim.SizeFont = testofont.Size
            prim.testo = box.Text
            prim.Location = Puntotesto
            prim.Size = New Size(prim.testo.Length * 5, 10)
            prim.Color = LAYERS(LayerCorrente).Colore
            prim.Layer = LayerCorrente
            FormLIM._primitives.Add(prim)
            ' Invalidate only queues a repaint, so the properties set after it are already in
            ' place when Box1 paints.
            FormLIM.Box1.Invalidate()
            prim.Tipolinea = LAYERS(LayerCorrente).Tipolinea
            prim.sp = LAYERS(LayerCorrente).Spessore
            ' The primitive holds a single point at (0, 0), and its Pi and Pj both equal the
            ' insertion point.
            prim.Punti.Add(New PointF(0, 0))
            prim.Pi = prim.Location
            prim.Pj = prim.Location
            prim.immagine = Nothing
            prim.percorso_immagine = ""
            Me.Close()
            ' Unchecking the text button ends text-insertion mode, so the next opening of this
            ' form takes the edit path.
            FormLIM.btnTesto.Checked = False
        End If
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Passes the keyboard executable's path to Avvia_tastiera, then returns focus to the box
        ' so keystrokes land in the text.
        Avvia_tastiera("\DaltarexKeyboard.exe")
        box.Focus()
    End Sub
End Class
