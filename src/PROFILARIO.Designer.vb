<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PROFILARIO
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PROFILARIO))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Sommario = New System.Windows.Forms.TreeView
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Box1 = New System.Windows.Forms.PictureBox
        Me.GRDProprietà = New System.Windows.Forms.PropertyGrid
        Me.Comando = New System.Windows.Forms.ToolStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.LblMsg = New System.Windows.Forms.ToolStripLabel
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.btnEsporta = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.AntialiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.btnESCI = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Comando.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 43)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Sommario)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(518, 520)
        Me.SplitContainer1.SplitterDistance = 148
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 16
        '
        'Sommario
        '
        Me.Sommario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sommario.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sommario.ForeColor = System.Drawing.Color.Blue
        Me.Sommario.FullRowSelect = True
        Me.Sommario.HotTracking = True
        Me.Sommario.ItemHeight = 18
        Me.Sommario.Location = New System.Drawing.Point(0, 0)
        Me.Sommario.Name = "Sommario"
        Me.Sommario.ShowNodeToolTips = True
        Me.Sommario.Size = New System.Drawing.Size(146, 518)
        Me.Sommario.TabIndex = 43
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Box1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GRDProprietà)
        Me.SplitContainer2.Size = New System.Drawing.Size(365, 520)
        Me.SplitContainer2.SplitterDistance = 259
        Me.SplitContainer2.SplitterWidth = 5
        Me.SplitContainer2.TabIndex = 17
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.White
        Me.Box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Box1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Box1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Box1.Location = New System.Drawing.Point(0, 0)
        Me.Box1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(363, 257)
        Me.Box1.TabIndex = 15
        Me.Box1.TabStop = False
        '
        'GRDProprietà
        '
        Me.GRDProprietà.CommandsDisabledLinkColor = System.Drawing.Color.Black
        Me.GRDProprietà.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRDProprietà.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRDProprietà.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GRDProprietà.Location = New System.Drawing.Point(0, 0)
        Me.GRDProprietà.Name = "GRDProprietà"
        Me.GRDProprietà.PropertySort = System.Windows.Forms.PropertySort.Categorized
        Me.GRDProprietà.Size = New System.Drawing.Size(363, 254)
        Me.GRDProprietà.TabIndex = 52
        Me.GRDProprietà.ToolbarVisible = False
        '
        'Comando
        '
        Me.Comando.BackColor = System.Drawing.SystemColors.Control
        Me.Comando.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comando.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comando.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.LblMsg})
        Me.Comando.Location = New System.Drawing.Point(0, 563)
        Me.Comando.Name = "Comando"
        Me.Comando.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comando.Size = New System.Drawing.Size(518, 25)
        Me.Comando.TabIndex = 17
        Me.Comando.Text = "ToolStrip2"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = False
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(150, 20)
        Me.lblStatus.Text = "In attesa..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 22)
        '
        'LblMsg
        '
        Me.LblMsg.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMsg.ForeColor = System.Drawing.Color.Blue
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(72, 22)
        Me.LblMsg.Text = "messaggio"
        Me.LblMsg.Visible = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AllowMerge = False
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator19, Me.ToolStripButton9, Me.ToolStripButton6, Me.ToolStripButton11, Me.ToolStripSeparator20, Me.ToolStripButton14, Me.ToolStripSeparator1, Me.ToolStripDropDownButton2, Me.ToolStripSeparator10, Me.btnESCI, Me.ToolStripSeparator18, Me.btnEsporta})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip3.Size = New System.Drawing.Size(518, 43)
        Me.ToolStrip3.Stretch = True
        Me.ToolStrip3.TabIndex = 18
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.AutoSize = False
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton9.Text = "Zoom +"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AutoSize = False
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton6.Text = "Zoom -"
        '
        'btnEsporta
        '
        Me.btnEsporta.BackColor = System.Drawing.Color.Yellow
        Me.btnEsporta.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsporta.ForeColor = System.Drawing.Color.Red
        Me.btnEsporta.Image = CType(resources.GetObject("btnEsporta.Image"), System.Drawing.Image)
        Me.btnEsporta.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnEsporta.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnEsporta.Name = "btnEsporta"
        Me.btnEsporta.Size = New System.Drawing.Size(79, 40)
        Me.btnEsporta.Text = "ESPORTA"
        Me.btnEsporta.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEsporta.Visible = False
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.AutoSize = False
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton11.Text = "Zoom Tutto"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.AutoSize = False
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton14.ToolTipText = "Copia immagine negli appunti"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AntialiasToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(45, 40)
        Me.ToolStripDropDownButton2.Text = "Numerazione"
        Me.ToolStripDropDownButton2.Visible = False
        '
        'AntialiasToolStripMenuItem
        '
        Me.AntialiasToolStripMenuItem.Checked = True
        Me.AntialiasToolStripMenuItem.CheckOnClick = True
        Me.AntialiasToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AntialiasToolStripMenuItem.Name = "AntialiasToolStripMenuItem"
        Me.AntialiasToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.AntialiasToolStripMenuItem.Text = "Anti aliasing"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 43)
        Me.ToolStripSeparator10.Visible = False
        '
        'btnESCI
        '
        Me.btnESCI.AutoSize = False
        Me.btnESCI.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnESCI.Image = CType(resources.GetObject("btnESCI.Image"), System.Drawing.Image)
        Me.btnESCI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnESCI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnESCI.Name = "btnESCI"
        Me.btnESCI.Size = New System.Drawing.Size(40, 40)
        Me.btnESCI.Text = "Esci"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 43)
        '
        'PROFILARIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 588)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.Comando)
        Me.Name = "PROFILARIO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PROFILARIO"
        Me.TopMost = True
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Comando.ResumeLayout(False)
        Me.Comando.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Comando As System.Windows.Forms.ToolStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LblMsg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEsporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AntialiasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnESCI As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Box1 As System.Windows.Forms.PictureBox
    Friend WithEvents GRDProprietà As System.Windows.Forms.PropertyGrid
    Friend WithEvents Sommario As System.Windows.Forms.TreeView
End Class
