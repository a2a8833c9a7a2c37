<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3D
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.comboCOMBINAZIONE = New System.Windows.Forms.ToolStripComboBox()
        Me.btnSNormale = New System.Windows.Forms.ToolStripButton()
        Me.btnMomento = New System.Windows.Forms.ToolStripButton()
        Me.btnTaglio = New System.Windows.Forms.ToolStripButton()
        Me.btnDeformata = New System.Windows.Forms.ToolStripButton()
        Me.CtlGL1 = New CtlGL()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.comboCOMBINAZIONE, Me.btnSNormale, Me.btnMomento, Me.btnTaglio, Me.btnDeformata})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'comboCOMBINAZIONE
        '
        Me.comboCOMBINAZIONE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboCOMBINAZIONE.Name = "comboCOMBINAZIONE"
        Me.comboCOMBINAZIONE.Size = New System.Drawing.Size(160, 25)
        '
        'btnSNormale
        '
        Me.btnSNormale.CheckOnClick = True
        Me.btnSNormale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnSNormale.Name = "btnSNormale"
        Me.btnSNormale.Text = "N"
        '
        'btnMomento
        '
        Me.btnMomento.CheckOnClick = True
        Me.btnMomento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnMomento.Name = "btnMomento"
        Me.btnMomento.Text = "M"
        '
        'btnTaglio
        '
        Me.btnTaglio.CheckOnClick = True
        Me.btnTaglio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnTaglio.Name = "btnTaglio"
        Me.btnTaglio.Text = "T"
        '
        'btnDeformata
        '
        Me.btnDeformata.CheckOnClick = True
        Me.btnDeformata.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDeformata.Name = "btnDeformata"
        Me.btnDeformata.Text = "Deformata"
        '
        'CtlGL1
        '
        Me.CtlGL1.BackColor = System.Drawing.Color.White
        Me.CtlGL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGL1.Location = New System.Drawing.Point(0, 25)
        Me.CtlGL1.Name = "CtlGL1"
        Me.CtlGL1.Size = New System.Drawing.Size(800, 575)
        Me.CtlGL1.TabIndex = 1
        '
        'Form3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.CtlGL1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Form3D"
        Me.Text = "Struttura 3D"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents comboCOMBINAZIONE As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnSNormale As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnMomento As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTaglio As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeformata As System.Windows.Forms.ToolStripButton
    Friend WithEvents CtlGL1 As CtlGL
End Class
