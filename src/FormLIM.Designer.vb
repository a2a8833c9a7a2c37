<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLIM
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
        Me.strumenti = New System.Windows.Forms.ToolStrip()
        Me.btnTesto = New System.Windows.Forms.ToolStripButton()
        Me.Box1 = New System.Windows.Forms.PictureBox()
        Me.strumenti.SuspendLayout()
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'strumenti
        '
        Me.strumenti.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnTesto})
        Me.strumenti.Location = New System.Drawing.Point(0, 0)
        Me.strumenti.Name = "strumenti"
        Me.strumenti.Size = New System.Drawing.Size(624, 25)
        Me.strumenti.TabIndex = 1
        '
        'btnTesto
        '
        Me.btnTesto.CheckOnClick = True
        Me.btnTesto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnTesto.Name = "btnTesto"
        Me.btnTesto.Size = New System.Drawing.Size(40, 22)
        Me.btnTesto.Text = "Testo"
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.White
        Me.Box1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Box1.Location = New System.Drawing.Point(0, 25)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(624, 416)
        Me.Box1.TabIndex = 0
        Me.Box1.TabStop = False
        '
        'FormLIM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 441)
        Me.Controls.Add(Me.Box1)
        Me.Controls.Add(Me.strumenti)
        Me.Name = "FormLIM"
        Me.Text = "Disegno"
        Me.strumenti.ResumeLayout(False)
        Me.strumenti.PerformLayout()
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents strumenti As System.Windows.Forms.ToolStrip
    Friend WithEvents btnTesto As System.Windows.Forms.ToolStripButton
    Friend WithEvents Box1 As System.Windows.Forms.PictureBox
End Class
