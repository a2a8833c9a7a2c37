Partial Class ArchiLAB
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArchiLAB))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Sommario_ARREDI = New System.Windows.Forms.TreeView()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Sommario_AMBIENTI = New System.Windows.Forms.TreeView()
        Me.Box2 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Box1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnPoligono = New System.Windows.Forms.ToolStripButton()
        Me.btnFinestre = New System.Windows.Forms.ToolStripButton()
        Me.btnPorte = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCancella = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnSalva = New System.Windows.Forms.ToolStripButton()
        Me.btnApri = New System.Windows.Forms.ToolStripButton()
        Me.BTNdxfOUT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDXF_IN = New System.Windows.Forms.ToolStripButton()
        Me.btnSalvaAmbiente = New System.Windows.Forms.ToolStripButton()
        Me.btnPan = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.btnZoomTutto = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSelVano = New System.Windows.Forms.ToolStripButton()
        Me.btnSelArredo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRiflettiV = New System.Windows.Forms.ToolStripButton()
        Me.btnRiflettiO = New System.Windows.Forms.ToolStripButton()
        Me.btnRuotaA = New System.Windows.Forms.ToolStripButton()
        Me.btnRuotaO = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.btnIngombro = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuNumeraVertici = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRighello = New System.Windows.Forms.ToolStripMenuItem()
        Me.AntialiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGriglia = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSchede = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.btnEsci = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Comando = New System.Windows.Forms.ToolStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblTotaleAmbienti = New System.Windows.Forms.ToolStripLabel()
        Me.lblAmbienti = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbOMO = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.txtAngolo = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.txtPasso = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblMsg = New System.Windows.Forms.ToolStripLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Sommario_schede = New System.Windows.Forms.TreeView()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Box2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.Comando.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(838, 693)
        Me.SplitContainer1.SplitterDistance = 168
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 16
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Box2)
        Me.SplitContainer2.Size = New System.Drawing.Size(166, 691)
        Me.SplitContainer2.SplitterDistance = 421
        Me.SplitContainer2.TabIndex = 16
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(166, 421)
        Me.TabControl1.TabIndex = 16
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Sommario_ARREDI)
        Me.TabPage2.ForeColor = System.Drawing.Color.Blue
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(158, 392)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ARREDI"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Sommario_ARREDI
        '
        Me.Sommario_ARREDI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sommario_ARREDI.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sommario_ARREDI.ForeColor = System.Drawing.Color.Blue
        Me.Sommario_ARREDI.FullRowSelect = True
        Me.Sommario_ARREDI.HotTracking = True
        Me.Sommario_ARREDI.ItemHeight = 18
        Me.Sommario_ARREDI.Location = New System.Drawing.Point(3, 3)
        Me.Sommario_ARREDI.Name = "Sommario_ARREDI"
        Me.Sommario_ARREDI.ShowNodeToolTips = True
        Me.Sommario_ARREDI.Size = New System.Drawing.Size(152, 386)
        Me.Sommario_ARREDI.TabIndex = 44
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Sommario_AMBIENTI)
        Me.TabPage1.ForeColor = System.Drawing.Color.Blue
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(158, 392)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "AMBIENTI"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Sommario_AMBIENTI
        '
        Me.Sommario_AMBIENTI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sommario_AMBIENTI.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sommario_AMBIENTI.ForeColor = System.Drawing.Color.Blue
        Me.Sommario_AMBIENTI.FullRowSelect = True
        Me.Sommario_AMBIENTI.HotTracking = True
        Me.Sommario_AMBIENTI.ItemHeight = 22
        Me.Sommario_AMBIENTI.LabelEdit = True
        Me.Sommario_AMBIENTI.Location = New System.Drawing.Point(3, 3)
        Me.Sommario_AMBIENTI.Name = "Sommario_AMBIENTI"
        Me.Sommario_AMBIENTI.ShowNodeToolTips = True
        Me.Sommario_AMBIENTI.Size = New System.Drawing.Size(152, 386)
        Me.Sommario_AMBIENTI.TabIndex = 44
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.White
        Me.Box2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Box2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Box2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Box2.Location = New System.Drawing.Point(0, 0)
        Me.Box2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(166, 266)
        Me.Box2.TabIndex = 15
        Me.Box2.TabStop = False
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Box1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TrackBar1)
        Me.SplitContainer3.Panel2Collapsed = True
        Me.SplitContainer3.Size = New System.Drawing.Size(663, 691)
        Me.SplitContainer3.SplitterDistance = 171
        Me.SplitContainer3.SplitterWidth = 5
        Me.SplitContainer3.TabIndex = 16
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.White
        Me.Box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Box1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Box1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Box1.Location = New System.Drawing.Point(41, 0)
        Me.Box1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(598, 691)
        Me.Box1.TabIndex = 14
        Me.Box1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPoligono, Me.btnFinestre, Me.btnPorte, Me.ToolStripSeparator11, Me.btnCancella, Me.ToolStripSeparator14})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(41, 691)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 18
        '
        'btnPoligono
        '
        Me.btnPoligono.AutoSize = False
        Me.btnPoligono.CheckOnClick = True
        Me.btnPoligono.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPoligono.Image = CType(resources.GetObject("btnPoligono.Image"), System.Drawing.Image)
        Me.btnPoligono.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPoligono.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPoligono.Name = "btnPoligono"
        Me.btnPoligono.Size = New System.Drawing.Size(40, 40)
        Me.btnPoligono.Text = "Nuovo ambiente"
        '
        'btnFinestre
        '
        Me.btnFinestre.AutoSize = False
        Me.btnFinestre.CheckOnClick = True
        Me.btnFinestre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFinestre.Image = CType(resources.GetObject("btnFinestre.Image"), System.Drawing.Image)
        Me.btnFinestre.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnFinestre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFinestre.Name = "btnFinestre"
        Me.btnFinestre.Size = New System.Drawing.Size(40, 40)
        Me.btnFinestre.Text = "Inserisci finestra"
        '
        'btnPorte
        '
        Me.btnPorte.AutoSize = False
        Me.btnPorte.CheckOnClick = True
        Me.btnPorte.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPorte.Image = CType(resources.GetObject("btnPorte.Image"), System.Drawing.Image)
        Me.btnPorte.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPorte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPorte.Name = "btnPorte"
        Me.btnPorte.Size = New System.Drawing.Size(40, 40)
        Me.btnPorte.Text = "Inserisci porta"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(38, 6)
        '
        'btnCancella
        '
        Me.btnCancella.AutoSize = False
        Me.btnCancella.CheckOnClick = True
        Me.btnCancella.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancella.Image = CType(resources.GetObject("btnCancella.Image"), System.Drawing.Image)
        Me.btnCancella.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnCancella.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(40, 40)
        Me.btnCancella.Text = "Cancella oggetto"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(38, 6)
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TrackBar1.Location = New System.Drawing.Point(639, 0)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(24, 691)
        Me.TrackBar1.TabIndex = 15
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AllowMerge = False
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSalva, Me.btnApri, Me.BTNdxfOUT, Me.ToolStripSeparator19, Me.btnDXF_IN, Me.btnSalvaAmbiente, Me.btnPan, Me.ToolStripButton9, Me.ToolStripButton6, Me.ToolStripButton10, Me.btnZoomTutto, Me.ToolStripSeparator20, Me.btnSelVano, Me.btnSelArredo, Me.ToolStripSeparator4, Me.btnRiflettiV, Me.btnRiflettiO, Me.btnRuotaA, Me.btnRuotaO, Me.ToolStripSeparator1, Me.ToolStripButton5, Me.ToolStripSeparator12, Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripButton2, Me.btnIngombro, Me.ToolStripDropDownButton2, Me.btnSchede, Me.ToolStripSeparator10, Me.ToolStripButton16, Me.btnEsci, Me.ToolStripSeparator18})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip3.Size = New System.Drawing.Size(1029, 43)
        Me.ToolStrip3.Stretch = True
        Me.ToolStrip3.TabIndex = 17
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnSalva
        '
        Me.btnSalva.AutoSize = False
        Me.btnSalva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalva.Image = CType(resources.GetObject("btnSalva.Image"), System.Drawing.Image)
        Me.btnSalva.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSalva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(40, 40)
        Me.btnSalva.Text = "Salva sezione"
        '
        'btnApri
        '
        Me.btnApri.AutoSize = False
        Me.btnApri.Image = CType(resources.GetObject("btnApri.Image"), System.Drawing.Image)
        Me.btnApri.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnApri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnApri.Name = "btnApri"
        Me.btnApri.Size = New System.Drawing.Size(40, 40)
        Me.btnApri.ToolTipText = "Apri sezione"
        '
        'BTNdxfOUT
        '
        Me.BTNdxfOUT.AutoSize = False
        Me.BTNdxfOUT.CheckOnClick = True
        Me.BTNdxfOUT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BTNdxfOUT.Image = CType(resources.GetObject("BTNdxfOUT.Image"), System.Drawing.Image)
        Me.BTNdxfOUT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BTNdxfOUT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTNdxfOUT.Name = "BTNdxfOUT"
        Me.BTNdxfOUT.Size = New System.Drawing.Size(40, 40)
        Me.BTNdxfOUT.Text = "Esporta in DXF"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 43)
        '
        'btnDXF_IN
        '
        Me.btnDXF_IN.AutoSize = False
        Me.btnDXF_IN.CheckOnClick = True
        Me.btnDXF_IN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDXF_IN.Image = CType(resources.GetObject("btnDXF_IN.Image"), System.Drawing.Image)
        Me.btnDXF_IN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnDXF_IN.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDXF_IN.Name = "btnDXF_IN"
        Me.btnDXF_IN.Size = New System.Drawing.Size(40, 40)
        Me.btnDXF_IN.Text = "Importa poligono"
        Me.btnDXF_IN.Visible = False
        '
        'btnSalvaAmbiente
        '
        Me.btnSalvaAmbiente.AutoSize = False
        Me.btnSalvaAmbiente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalvaAmbiente.Image = CType(resources.GetObject("btnSalvaAmbiente.Image"), System.Drawing.Image)
        Me.btnSalvaAmbiente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSalvaAmbiente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvaAmbiente.Name = "btnSalvaAmbiente"
        Me.btnSalvaAmbiente.Size = New System.Drawing.Size(40, 40)
        Me.btnSalvaAmbiente.Text = "Salva come ambiente"
        '
        'btnPan
        '
        Me.btnPan.AutoSize = False
        Me.btnPan.CheckOnClick = True
        Me.btnPan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPan.Image = CType(resources.GetObject("btnPan.Image"), System.Drawing.Image)
        Me.btnPan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPan.Name = "btnPan"
        Me.btnPan.Size = New System.Drawing.Size(40, 40)
        Me.btnPan.Text = "Pan"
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
        'ToolStripButton10
        '
        Me.ToolStripButton10.AutoSize = False
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton10.Text = "Zoom Finestra"
        '
        'btnZoomTutto
        '
        Me.btnZoomTutto.AutoSize = False
        Me.btnZoomTutto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnZoomTutto.Image = CType(resources.GetObject("btnZoomTutto.Image"), System.Drawing.Image)
        Me.btnZoomTutto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnZoomTutto.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnZoomTutto.Name = "btnZoomTutto"
        Me.btnZoomTutto.Size = New System.Drawing.Size(40, 40)
        Me.btnZoomTutto.Text = "Zoom Tutto"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 43)
        '
        'btnSelVano
        '
        Me.btnSelVano.AutoSize = False
        Me.btnSelVano.Checked = True
        Me.btnSelVano.CheckOnClick = True
        Me.btnSelVano.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnSelVano.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSelVano.Image = CType(resources.GetObject("btnSelVano.Image"), System.Drawing.Image)
        Me.btnSelVano.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSelVano.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSelVano.Name = "btnSelVano"
        Me.btnSelVano.Size = New System.Drawing.Size(40, 40)
        Me.btnSelVano.Text = "Selezione ambienti"
        '
        'btnSelArredo
        '
        Me.btnSelArredo.AutoSize = False
        Me.btnSelArredo.Checked = True
        Me.btnSelArredo.CheckOnClick = True
        Me.btnSelArredo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnSelArredo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSelArredo.Image = CType(resources.GetObject("btnSelArredo.Image"), System.Drawing.Image)
        Me.btnSelArredo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSelArredo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSelArredo.Name = "btnSelArredo"
        Me.btnSelArredo.Size = New System.Drawing.Size(40, 40)
        Me.btnSelArredo.Text = "Selezione arredi"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 43)
        '
        'btnRiflettiV
        '
        Me.btnRiflettiV.AutoSize = False
        Me.btnRiflettiV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRiflettiV.Image = CType(resources.GetObject("btnRiflettiV.Image"), System.Drawing.Image)
        Me.btnRiflettiV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnRiflettiV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRiflettiV.Name = "btnRiflettiV"
        Me.btnRiflettiV.Size = New System.Drawing.Size(40, 40)
        Me.btnRiflettiV.Text = "Rifletti verticale"
        '
        'btnRiflettiO
        '
        Me.btnRiflettiO.AutoSize = False
        Me.btnRiflettiO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRiflettiO.Image = CType(resources.GetObject("btnRiflettiO.Image"), System.Drawing.Image)
        Me.btnRiflettiO.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnRiflettiO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRiflettiO.Name = "btnRiflettiO"
        Me.btnRiflettiO.Size = New System.Drawing.Size(40, 40)
        Me.btnRiflettiO.Text = "Rifletti orizzontale"
        '
        'btnRuotaA
        '
        Me.btnRuotaA.AutoSize = False
        Me.btnRuotaA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRuotaA.Image = CType(resources.GetObject("btnRuotaA.Image"), System.Drawing.Image)
        Me.btnRuotaA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnRuotaA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRuotaA.Name = "btnRuotaA"
        Me.btnRuotaA.Size = New System.Drawing.Size(40, 40)
        Me.btnRuotaA.Text = "Rotazione antioraria"
        '
        'btnRuotaO
        '
        Me.btnRuotaO.AutoSize = False
        Me.btnRuotaO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRuotaO.Image = CType(resources.GetObject("btnRuotaO.Image"), System.Drawing.Image)
        Me.btnRuotaO.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnRuotaO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRuotaO.Name = "btnRuotaO"
        Me.btnRuotaO.Size = New System.Drawing.Size(40, 40)
        Me.btnRuotaO.Text = "Rotazione oraria"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.CheckOnClick = True
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton5.Text = "Cancella tutto"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.AutoSize = False
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton13.Text = "Parametri di calcolo"
        Me.ToolStripButton13.Visible = False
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
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.Checked = True
        Me.ToolStripButton2.CheckOnClick = True
        Me.ToolStripButton2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton2.Text = "Visualizza librerie"
        '
        'btnIngombro
        '
        Me.btnIngombro.AutoSize = False
        Me.btnIngombro.Checked = True
        Me.btnIngombro.CheckOnClick = True
        Me.btnIngombro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnIngombro.Image = CType(resources.GetObject("btnIngombro.Image"), System.Drawing.Image)
        Me.btnIngombro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnIngombro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnIngombro.Name = "btnIngombro"
        Me.btnIngombro.Size = New System.Drawing.Size(40, 40)
        Me.btnIngombro.ToolTipText = "Visualizza ingombro"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNumeraVertici, Me.btnRighello, Me.AntialiasToolStripMenuItem, Me.mnuQuote, Me.mnuGriglia})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(45, 40)
        Me.ToolStripDropDownButton2.Text = "Numerazione"
        '
        'mnuNumeraVertici
        '
        Me.mnuNumeraVertici.CheckOnClick = True
        Me.mnuNumeraVertici.Name = "mnuNumeraVertici"
        Me.mnuNumeraVertici.Size = New System.Drawing.Size(158, 22)
        Me.mnuNumeraVertici.Text = "Numera vertici"
        '
        'btnRighello
        '
        Me.btnRighello.Checked = True
        Me.btnRighello.CheckOnClick = True
        Me.btnRighello.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnRighello.Name = "btnRighello"
        Me.btnRighello.Size = New System.Drawing.Size(158, 22)
        Me.btnRighello.Text = "Righello On/Off"
        '
        'AntialiasToolStripMenuItem
        '
        Me.AntialiasToolStripMenuItem.Checked = True
        Me.AntialiasToolStripMenuItem.CheckOnClick = True
        Me.AntialiasToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AntialiasToolStripMenuItem.Name = "AntialiasToolStripMenuItem"
        Me.AntialiasToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AntialiasToolStripMenuItem.Text = "Anti aliasing"
        '
        'mnuQuote
        '
        Me.mnuQuote.CheckOnClick = True
        Me.mnuQuote.Name = "mnuQuote"
        Me.mnuQuote.Size = New System.Drawing.Size(158, 22)
        Me.mnuQuote.Text = "Visualizza quote"
        '
        'mnuGriglia
        '
        Me.mnuGriglia.Checked = True
        Me.mnuGriglia.CheckOnClick = True
        Me.mnuGriglia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGriglia.Name = "mnuGriglia"
        Me.mnuGriglia.Size = New System.Drawing.Size(158, 22)
        Me.mnuGriglia.Text = "Snap alla griglia"
        '
        'btnSchede
        '
        Me.btnSchede.AutoSize = False
        Me.btnSchede.CheckOnClick = True
        Me.btnSchede.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSchede.Image = CType(resources.GetObject("btnSchede.Image"), System.Drawing.Image)
        Me.btnSchede.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSchede.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSchede.Name = "btnSchede"
        Me.btnSchede.Size = New System.Drawing.Size(40, 40)
        Me.btnSchede.Text = "Visualizza schede"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 43)
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.AutoSize = False
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(40, 40)
        Me.ToolStripButton16.Text = "Tastiera su schermo"
        Me.ToolStripButton16.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.ToolStripButton16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEsci
        '
        Me.btnEsci.AutoSize = False
        Me.btnEsci.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEsci.Image = CType(resources.GetObject("btnEsci.Image"), System.Drawing.Image)
        Me.btnEsci.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(40, 40)
        Me.btnEsci.Text = "Esci"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 43)
        '
        'Comando
        '
        Me.Comando.BackColor = System.Drawing.SystemColors.Control
        Me.Comando.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Comando.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comando.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.ToolStripSeparator2, Me.LblTotaleAmbienti, Me.lblAmbienti, Me.ToolStripSeparator3, Me.ToolStripLabel2, Me.cmbOMO, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.txtAngolo, Me.ToolStripLabel5, Me.ToolStripSeparator6, Me.ToolStripLabel6, Me.txtPasso, Me.ToolStripLabel7, Me.ToolStripSeparator8, Me.LblMsg})
        Me.Comando.Location = New System.Drawing.Point(0, 736)
        Me.Comando.Name = "Comando"
        Me.Comando.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Comando.Size = New System.Drawing.Size(1029, 25)
        Me.Comando.TabIndex = 18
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
        'LblTotaleAmbienti
        '
        Me.LblTotaleAmbienti.Name = "LblTotaleAmbienti"
        Me.LblTotaleAmbienti.Size = New System.Drawing.Size(104, 22)
        Me.LblTotaleAmbienti.Text = "Totale ambienti:"
        '
        'lblAmbienti
        '
        Me.lblAmbienti.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbienti.Name = "lblAmbienti"
        Me.lblAmbienti.Size = New System.Drawing.Size(74, 22)
        Me.lblAmbienti.Text = "n° ambienti"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripLabel2.Text = "Poligono di omogeneizzazione:"
        Me.ToolStripLabel2.Visible = False
        '
        'cmbOMO
        '
        Me.cmbOMO.AutoSize = False
        Me.cmbOMO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOMO.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbOMO.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOMO.ForeColor = System.Drawing.Color.ForestGreen
        Me.cmbOMO.Name = "cmbOMO"
        Me.cmbOMO.Size = New System.Drawing.Size(50, 24)
        Me.cmbOMO.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(127, 22)
        Me.ToolStripLabel4.Text = "Angolo di rotazione:"
        '
        'txtAngolo
        '
        Me.txtAngolo.AutoSize = False
        Me.txtAngolo.Name = "txtAngolo"
        Me.txtAngolo.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripLabel5.Text = "[°]"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripLabel6.Text = "Passo griglia:"
        '
        'txtPasso
        '
        Me.txtPasso.AutoSize = False
        Me.txtPasso.Name = "txtPasso"
        Me.txtPasso.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripLabel7.Text = "[cm]"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'LblMsg
        '
        Me.LblMsg.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMsg.ForeColor = System.Drawing.Color.Blue
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(72, 22)
        Me.LblMsg.Text = "messaggio"
        '
        'Timer1
        '
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 43)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.Sommario_schede)
        Me.SplitContainer4.Size = New System.Drawing.Size(1029, 693)
        Me.SplitContainer4.SplitterDistance = 838
        Me.SplitContainer4.TabIndex = 19
        '
        'Sommario_schede
        '
        Me.Sommario_schede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sommario_schede.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sommario_schede.ForeColor = System.Drawing.Color.Blue
        Me.Sommario_schede.FullRowSelect = True
        Me.Sommario_schede.HotTracking = True
        Me.Sommario_schede.ItemHeight = 18
        Me.Sommario_schede.Location = New System.Drawing.Point(0, 0)
        Me.Sommario_schede.Name = "Sommario_schede"
        Me.Sommario_schede.ShowNodeToolTips = True
        Me.Sommario_schede.Size = New System.Drawing.Size(185, 691)
        Me.Sommario_schede.TabIndex = 45
        '
        'ArchiLAB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 761)
        Me.Controls.Add(Me.SplitContainer4)
        Me.Controls.Add(Me.Comando)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ArchiLAB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ArchiLAB - SCHEMI DISTRIBUTIVI"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.Box2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Comando.ResumeLayout(False)
        Me.Comando.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
