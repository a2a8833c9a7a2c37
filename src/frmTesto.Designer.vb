<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTesto
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTesto))
        Me.box = New System.Windows.Forms.RichTextBox()
        Me.menutesto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AnnullaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TagliaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncollaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelezionaTuttoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Font1 = New System.Windows.Forms.FontDialog()
        Me.Aprifile1 = New System.Windows.Forms.OpenFileDialog()
        Me.Salvafile1 = New System.Windows.Forms.SaveFileDialog()
        Me.strumenti = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.stindietro = New System.Windows.Forms.ToolStripButton()
        Me.stavanti = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Sttaglia = New System.Windows.Forms.ToolStripButton()
        Me.stcopia = New System.Windows.Forms.ToolStripButton()
        Me.stincolla = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.grassetto = New System.Windows.Forms.ToolStripButton()
        Me.corsivo = New System.Windows.Forms.ToolStripButton()
        Me.sottolineato = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cbfont = New System.Windows.Forms.ToolStripComboBox()
        Me.cbgrandezza = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnOk = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.menutesto.SuspendLayout()
        Me.strumenti.SuspendLayout()
        Me.SuspendLayout()
        '
        'box
        '
        Me.box.BackColor = System.Drawing.Color.White
        Me.box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.box.ContextMenuStrip = Me.menutesto
        Me.box.Dock = System.Windows.Forms.DockStyle.Fill
        Me.box.EnableAutoDragDrop = True
        Me.box.ForeColor = System.Drawing.Color.Black
        Me.box.HideSelection = False
        Me.box.Location = New System.Drawing.Point(0, 25)
        Me.box.Name = "box"
        Me.box.Size = New System.Drawing.Size(592, 138)
        Me.box.TabIndex = 0
        Me.box.TabStop = False
        Me.box.Text = ""
        Me.box.WordWrap = False
        '
        'menutesto
        '
        Me.menutesto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnnullaToolStripMenuItem, Me.ToolStripMenuItem6, Me.TagliaToolStripMenuItem1, Me.CopiaToolStripMenuItem1, Me.IncollaToolStripMenuItem1, Me.EliminaToolStripMenuItem1, Me.ToolStripMenuItem7, Me.SelezionaTuttoToolStripMenuItem1})
        Me.menutesto.Name = "menutesto"
        Me.menutesto.Size = New System.Drawing.Size(153, 148)
        '
        'AnnullaToolStripMenuItem
        '
        Me.AnnullaToolStripMenuItem.Image = CType(resources.GetObject("AnnullaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnnullaToolStripMenuItem.Name = "AnnullaToolStripMenuItem"
        Me.AnnullaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AnnullaToolStripMenuItem.Text = "Indietro"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(149, 6)
        '
        'TagliaToolStripMenuItem1
        '
        Me.TagliaToolStripMenuItem1.Image = CType(resources.GetObject("TagliaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TagliaToolStripMenuItem1.Name = "TagliaToolStripMenuItem1"
        Me.TagliaToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.TagliaToolStripMenuItem1.Text = "Taglia"
        '
        'CopiaToolStripMenuItem1
        '
        Me.CopiaToolStripMenuItem1.Image = CType(resources.GetObject("CopiaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CopiaToolStripMenuItem1.Name = "CopiaToolStripMenuItem1"
        Me.CopiaToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.CopiaToolStripMenuItem1.Text = "Copia"
        '
        'IncollaToolStripMenuItem1
        '
        Me.IncollaToolStripMenuItem1.Image = CType(resources.GetObject("IncollaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.IncollaToolStripMenuItem1.Name = "IncollaToolStripMenuItem1"
        Me.IncollaToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.IncollaToolStripMenuItem1.Text = "Incolla"
        '
        'EliminaToolStripMenuItem1
        '
        Me.EliminaToolStripMenuItem1.Image = CType(resources.GetObject("EliminaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EliminaToolStripMenuItem1.Name = "EliminaToolStripMenuItem1"
        Me.EliminaToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.EliminaToolStripMenuItem1.Text = "Elimina"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(149, 6)
        '
        'SelezionaTuttoToolStripMenuItem1
        '
        Me.SelezionaTuttoToolStripMenuItem1.Image = CType(resources.GetObject("SelezionaTuttoToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SelezionaTuttoToolStripMenuItem1.Name = "SelezionaTuttoToolStripMenuItem1"
        Me.SelezionaTuttoToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.SelezionaTuttoToolStripMenuItem1.Text = "Seleziona tutto"
        '
        'Font1
        '
        Me.Font1.FontMustExist = True
        Me.Font1.ShowApply = True
        '
        'Aprifile1
        '
        Me.Aprifile1.AddExtension = False
        Me.Aprifile1.Filter = "File di testo (*.txt *.tst)|*.txt; *.tst;|File testo (*.txt)|*.txt; |File di test" & _
            "o (*.tst)|*.tst;|Tutti i file|*.*;"
        Me.Aprifile1.InitialDirectory = "Desktop"
        Me.Aprifile1.Title = "Apri"
        '
        'Salvafile1
        '
        Me.Salvafile1.DefaultExt = "tst"
        Me.Salvafile1.Filter = "File testo (*.txt)|*.txt; |File di testo (*.tst)|*.tst;|Tutti i file|*.*;"
        Me.Salvafile1.InitialDirectory = "Desktop"
        Me.Salvafile1.Title = "Salva con nome"
        '
        'strumenti
        '
        Me.strumenti.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.strumenti.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.stindietro, Me.stavanti, Me.ToolStripSeparator4, Me.Sttaglia, Me.stcopia, Me.stincolla, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.grassetto, Me.corsivo, Me.sottolineato, Me.ToolStripSeparator1, Me.cbfont, Me.cbgrandezza, Me.ToolStripSeparator5, Me.ToolStripButton1, Me.btnOk, Me.ToolStripSeparator7})
        Me.strumenti.Location = New System.Drawing.Point(0, 0)
        Me.strumenti.Name = "strumenti"
        Me.strumenti.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.strumenti.Size = New System.Drawing.Size(592, 25)
        Me.strumenti.TabIndex = 3
        Me.strumenti.Text = "ToolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'stindietro
        '
        Me.stindietro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stindietro.Image = CType(resources.GetObject("stindietro.Image"), System.Drawing.Image)
        Me.stindietro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stindietro.Name = "stindietro"
        Me.stindietro.Size = New System.Drawing.Size(23, 22)
        Me.stindietro.Text = "Indietro"
        '
        'stavanti
        '
        Me.stavanti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stavanti.Enabled = False
        Me.stavanti.Image = CType(resources.GetObject("stavanti.Image"), System.Drawing.Image)
        Me.stavanti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stavanti.Name = "stavanti"
        Me.stavanti.Size = New System.Drawing.Size(23, 22)
        Me.stavanti.Text = "Ripeti"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Sttaglia
        '
        Me.Sttaglia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Sttaglia.Image = CType(resources.GetObject("Sttaglia.Image"), System.Drawing.Image)
        Me.Sttaglia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Sttaglia.Name = "Sttaglia"
        Me.Sttaglia.Size = New System.Drawing.Size(23, 22)
        Me.Sttaglia.Text = "Taglia"
        '
        'stcopia
        '
        Me.stcopia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stcopia.Image = CType(resources.GetObject("stcopia.Image"), System.Drawing.Image)
        Me.stcopia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stcopia.Name = "stcopia"
        Me.stcopia.Size = New System.Drawing.Size(23, 22)
        Me.stcopia.Text = "Copia"
        '
        'stincolla
        '
        Me.stincolla.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stincolla.Image = CType(resources.GetObject("stincolla.Image"), System.Drawing.Image)
        Me.stincolla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stincolla.Name = "stincolla"
        Me.stincolla.Size = New System.Drawing.Size(23, 22)
        Me.stincolla.Text = "Incolla"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Inserisci ora e data"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'grassetto
        '
        Me.grassetto.CheckOnClick = True
        Me.grassetto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.grassetto.Image = CType(resources.GetObject("grassetto.Image"), System.Drawing.Image)
        Me.grassetto.ImageTransparentColor = System.Drawing.Color.White
        Me.grassetto.Name = "grassetto"
        Me.grassetto.Size = New System.Drawing.Size(23, 22)
        Me.grassetto.Text = "Grassetto"
        '
        'corsivo
        '
        Me.corsivo.CheckOnClick = True
        Me.corsivo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.corsivo.Image = CType(resources.GetObject("corsivo.Image"), System.Drawing.Image)
        Me.corsivo.ImageTransparentColor = System.Drawing.Color.White
        Me.corsivo.Name = "corsivo"
        Me.corsivo.Size = New System.Drawing.Size(23, 22)
        Me.corsivo.Text = "Corsivo"
        '
        'sottolineato
        '
        Me.sottolineato.CheckOnClick = True
        Me.sottolineato.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.sottolineato.Image = CType(resources.GetObject("sottolineato.Image"), System.Drawing.Image)
        Me.sottolineato.ImageTransparentColor = System.Drawing.Color.White
        Me.sottolineato.Name = "sottolineato"
        Me.sottolineato.Size = New System.Drawing.Size(23, 22)
        Me.sottolineato.Text = "Sottolineato"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cbfont
        '
        Me.cbfont.Name = "cbfont"
        Me.cbfont.Size = New System.Drawing.Size(180, 25)
        '
        'cbgrandezza
        '
        Me.cbgrandezza.AutoSize = False
        Me.cbgrandezza.DropDownHeight = 80
        Me.cbgrandezza.IntegralHeight = False
        Me.cbgrandezza.Name = "cbgrandezza"
        Me.cbgrandezza.Size = New System.Drawing.Size(65, 23)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "OK"
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnOk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Image = CType(resources.GetObject("btnOk.Image"), System.Drawing.Image)
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(28, 22)
        Me.btnOk.Text = "OK"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'frmTesto
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(592, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.box)
        Me.Controls.Add(Me.strumenti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTesto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Inserisci testo"
        Me.menutesto.ResumeLayout(False)
        Me.strumenti.ResumeLayout(False)
        Me.strumenti.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Font1 As System.Windows.Forms.FontDialog
    Friend WithEvents Aprifile1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Salvafile1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents menutesto As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AnnullaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TagliaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncollaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliminaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelezionaTuttoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents box As System.Windows.Forms.RichTextBox
    Friend WithEvents strumenti As System.Windows.Forms.ToolStrip
    Friend WithEvents grassetto As System.Windows.Forms.ToolStripButton
    Friend WithEvents corsivo As System.Windows.Forms.ToolStripButton
    Friend WithEvents sottolineato As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cbfont As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cbgrandezza As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents stindietro As System.Windows.Forms.ToolStripButton
    Friend WithEvents stavanti As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Sttaglia As System.Windows.Forms.ToolStripButton
    Friend WithEvents stcopia As System.Windows.Forms.ToolStripButton
    Friend WithEvents stincolla As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
