Partial Class Wizard
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wizard))
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RH = New System.Windows.Forms.TextBox()
        Me.RB = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LBLHH = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TTS6 = New System.Windows.Forms.TextBox()
        Me.TTS5 = New System.Windows.Forms.TextBox()
        Me.TTH = New System.Windows.Forms.TextBox()
        Me.TTB4 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TTS3 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TTB3 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.TTC2 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.TTS2 = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.TTB2 = New System.Windows.Forms.TextBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.TTS4 = New System.Windows.Forms.TextBox()
        Me.TTC1 = New System.Windows.Forms.TextBox()
        Me.TTS1 = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.TTB1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.C1s7 = New System.Windows.Forms.TextBox()
        Me.C1s6 = New System.Windows.Forms.TextBox()
        Me.C1s5 = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.C1s3 = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.C1s2 = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.C1s4 = New System.Windows.Forms.TextBox()
        Me.C1s1 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.C1H = New System.Windows.Forms.TextBox()
        Me.C1B4 = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.C1B3 = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.C1c2 = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.C1B2 = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.C1c1 = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.C1B1 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.S11 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.C2S11 = New System.Windows.Forms.TextBox()
        Me.C2s10 = New System.Windows.Forms.TextBox()
        Me.C2s9 = New System.Windows.Forms.TextBox()
        Me.C2s5 = New System.Windows.Forms.TextBox()
        Me.C2s4 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.C2H = New System.Windows.Forms.TextBox()
        Me.C2B4 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.C2c3 = New System.Windows.Forms.TextBox()
        Me.C2s8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.C2s3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.C2B3 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.C2c2 = New System.Windows.Forms.TextBox()
        Me.C2s7 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.C2s2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.C2B2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.C2s6 = New System.Windows.Forms.TextBox()
        Me.C2c1 = New System.Windows.Forms.TextBox()
        Me.C2s1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.C2B1 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.T1H = New System.Windows.Forms.TextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.T1s3 = New System.Windows.Forms.TextBox()
        Me.T1B3 = New System.Windows.Forms.TextBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.T1s2 = New System.Windows.Forms.TextBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.T1B2 = New System.Windows.Forms.TextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.T1c1 = New System.Windows.Forms.TextBox()
        Me.T1s1 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.T1B1 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.T2H = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.T2s3 = New System.Windows.Forms.TextBox()
        Me.T2B3 = New System.Windows.Forms.TextBox()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.T2s2 = New System.Windows.Forms.TextBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.T2B2 = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.T2c1 = New System.Windows.Forms.TextBox()
        Me.T2s1 = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.T2B1 = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.txtSEZ = New System.Windows.Forms.TextBox()
        Me.btnAggiorna = New System.Windows.Forms.Button()
        Me.Box1 = New System.Windows.Forms.PictureBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.T = New System.Windows.Forms.TextBox()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(298, 28)
        Me.ToolStripButton9.Text = "-  Rettangolare                      "
        Me.ToolStripButton9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton9.ToolTipText = "Inserimento cavi di precompressione"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(298, 6)
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(298, 28)
        Me.ToolStripButton10.Text = "-  a doppio T"
        Me.ToolStripButton10.ToolTipText = "Inserimento armatura lenta per la trave"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(298, 6)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(298, 28)
        Me.ToolStripButton11.Text = "- Cassone tipo 1"
        Me.ToolStripButton11.ToolTipText = "Inserimento armatura lenta per la soletta"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(298, 6)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(298, 29)
        Me.ToolStripButton12.Text = "- Cassone tipo 2"
        Me.ToolStripButton12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton12.ToolTipText = "Inserimento staffatura per la trave"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(298, 6)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(298, 6)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.ToolStripSeparator10, Me.ToolStripButton10, Me.ToolStripSeparator11, Me.ToolStripButton11, Me.ToolStripSeparator5, Me.ToolStripButton12, Me.ToolStripSeparator12, Me.ToolStripButton8, Me.ToolStripSeparator7, Me.ToolStripButton13, Me.ToolStripSeparator4, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(300, 517)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 48
        Me.ToolStrip2.Text = "ToolStrip"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(298, 28)
        Me.ToolStripButton8.Text = "-  a T"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(298, 28)
        Me.ToolStripButton13.Text = "-  a T rovescio"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(298, 6)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(298, 4)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(298, 4)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(303, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(582, 515)
        Me.TabControl1.TabIndex = 49
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage1.Controls.Add(Me.RH)
        Me.TabPage1.Controls.Add(Me.RB)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.LBLHH)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(574, 486)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RH
        '
        Me.RH.BackColor = System.Drawing.Color.White
        Me.RH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RH.Location = New System.Drawing.Point(37, 379)
        Me.RH.Name = "RH"
        Me.RH.Size = New System.Drawing.Size(50, 20)
        Me.RH.TabIndex = 33
        Me.RH.Text = "RH"
        Me.RH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RB
        '
        Me.RB.BackColor = System.Drawing.Color.White
        Me.RB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RB.Location = New System.Drawing.Point(37, 352)
        Me.RB.Name = "RB"
        Me.RB.Size = New System.Drawing.Size(50, 20)
        Me.RB.TabIndex = 33
        Me.RB.Text = "RB"
        Me.RB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(93, 381)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "cm"
        '
        'LBLHH
        '
        Me.LBLHH.AutoSize = True
        Me.LBLHH.Location = New System.Drawing.Point(8, 381)
        Me.LBLHH.Name = "LBLHH"
        Me.LBLHH.Size = New System.Drawing.Size(18, 13)
        Me.LBLHH.TabIndex = 24
        Me.LBLHH.Text = "H:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(93, 354)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "cm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 354)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "B:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(569, 343)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage2.Controls.Add(Me.Label109)
        Me.TabPage2.Controls.Add(Me.Label111)
        Me.TabPage2.Controls.Add(Me.Label110)
        Me.TabPage2.Controls.Add(Me.Label112)
        Me.TabPage2.Controls.Add(Me.Label114)
        Me.TabPage2.Controls.Add(Me.Label116)
        Me.TabPage2.Controls.Add(Me.Label108)
        Me.TabPage2.Controls.Add(Me.Label117)
        Me.TabPage2.Controls.Add(Me.TTS6)
        Me.TabPage2.Controls.Add(Me.TTS5)
        Me.TabPage2.Controls.Add(Me.TTH)
        Me.TabPage2.Controls.Add(Me.TTB4)
        Me.TabPage2.Controls.Add(Me.Label120)
        Me.TabPage2.Controls.Add(Me.Label123)
        Me.TabPage2.Controls.Add(Me.Label124)
        Me.TabPage2.Controls.Add(Me.Label125)
        Me.TabPage2.Controls.Add(Me.TTS3)
        Me.TabPage2.Controls.Add(Me.Label126)
        Me.TabPage2.Controls.Add(Me.TTB3)
        Me.TabPage2.Controls.Add(Me.Label128)
        Me.TabPage2.Controls.Add(Me.Label129)
        Me.TabPage2.Controls.Add(Me.Label131)
        Me.TabPage2.Controls.Add(Me.Label132)
        Me.TabPage2.Controls.Add(Me.TTC2)
        Me.TabPage2.Controls.Add(Me.Label133)
        Me.TabPage2.Controls.Add(Me.TTS2)
        Me.TabPage2.Controls.Add(Me.Label134)
        Me.TabPage2.Controls.Add(Me.Label135)
        Me.TabPage2.Controls.Add(Me.TTB2)
        Me.TabPage2.Controls.Add(Me.Label136)
        Me.TabPage2.Controls.Add(Me.Label137)
        Me.TabPage2.Controls.Add(Me.Label138)
        Me.TabPage2.Controls.Add(Me.Label139)
        Me.TabPage2.Controls.Add(Me.Label140)
        Me.TabPage2.Controls.Add(Me.TTS4)
        Me.TabPage2.Controls.Add(Me.TTC1)
        Me.TabPage2.Controls.Add(Me.TTS1)
        Me.TabPage2.Controls.Add(Me.Label141)
        Me.TabPage2.Controls.Add(Me.TTB1)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(574, 486)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(425, 409)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(21, 13)
        Me.Label109.TabIndex = 78
        Me.Label109.Text = "cm"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(425, 383)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(21, 13)
        Me.Label111.TabIndex = 82
        Me.Label111.Text = "cm"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(90, 460)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(21, 13)
        Me.Label110.TabIndex = 81
        Me.Label110.Text = "cm"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(90, 434)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(21, 13)
        Me.Label112.TabIndex = 81
        Me.Label112.Text = "cm"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(345, 408)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(21, 13)
        Me.Label114.TabIndex = 73
        Me.Label114.Text = "s6:"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(345, 382)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(21, 13)
        Me.Label116.TabIndex = 77
        Me.Label116.Text = "s5:"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(9, 459)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(18, 13)
        Me.Label108.TabIndex = 76
        Me.Label108.Text = "H:"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(9, 433)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(23, 13)
        Me.Label117.TabIndex = 76
        Me.Label117.Text = "B4:"
        '
        'TTS6
        '
        Me.TTS6.BackColor = System.Drawing.Color.White
        Me.TTS6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTS6.Location = New System.Drawing.Point(374, 406)
        Me.TTS6.Name = "TTS6"
        Me.TTS6.Size = New System.Drawing.Size(50, 20)
        Me.TTS6.TabIndex = 72
        Me.TTS6.Text = "TTS6"
        Me.TTS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TTS5
        '
        Me.TTS5.BackColor = System.Drawing.Color.White
        Me.TTS5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTS5.Location = New System.Drawing.Point(374, 380)
        Me.TTS5.Name = "TTS5"
        Me.TTS5.Size = New System.Drawing.Size(50, 20)
        Me.TTS5.TabIndex = 71
        Me.TTS5.Text = "TTS5"
        Me.TTS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TTH
        '
        Me.TTH.BackColor = System.Drawing.Color.White
        Me.TTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTH.Location = New System.Drawing.Point(38, 457)
        Me.TTH.Name = "TTH"
        Me.TTH.Size = New System.Drawing.Size(50, 20)
        Me.TTH.TabIndex = 70
        Me.TTH.Text = "TTH"
        Me.TTH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TTB4
        '
        Me.TTB4.BackColor = System.Drawing.Color.White
        Me.TTB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTB4.Location = New System.Drawing.Point(38, 431)
        Me.TTB4.Name = "TTB4"
        Me.TTB4.Size = New System.Drawing.Size(50, 20)
        Me.TTB4.TabIndex = 70
        Me.TTB4.Text = "TTB4"
        Me.TTB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(314, 408)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(21, 13)
        Me.Label120.TabIndex = 67
        Me.Label120.Text = "cm"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(90, 408)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(21, 13)
        Me.Label123.TabIndex = 66
        Me.Label123.Text = "cm"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(234, 407)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(21, 13)
        Me.Label124.TabIndex = 63
        Me.Label124.Text = "s3:"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(9, 407)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(23, 13)
        Me.Label125.TabIndex = 62
        Me.Label125.Text = "B3:"
        '
        'TTS3
        '
        Me.TTS3.BackColor = System.Drawing.Color.White
        Me.TTS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTS3.Location = New System.Drawing.Point(263, 405)
        Me.TTS3.Name = "TTS3"
        Me.TTS3.Size = New System.Drawing.Size(50, 20)
        Me.TTS3.TabIndex = 57
        Me.TTS3.Text = "TTS3"
        Me.TTS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(202, 383)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(21, 13)
        Me.Label126.TabIndex = 53
        Me.Label126.Text = "cm"
        '
        'TTB3
        '
        Me.TTB3.BackColor = System.Drawing.Color.White
        Me.TTB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTB3.Location = New System.Drawing.Point(38, 405)
        Me.TTB3.Name = "TTB3"
        Me.TTB3.Size = New System.Drawing.Size(50, 20)
        Me.TTB3.TabIndex = 56
        Me.TTB3.Text = "TTB3"
        Me.TTB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(314, 382)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(21, 13)
        Me.Label128.TabIndex = 55
        Me.Label128.Text = "cm"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(121, 381)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(22, 13)
        Me.Label129.TabIndex = 49
        Me.Label129.Text = "c2:"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(90, 382)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(21, 13)
        Me.Label131.TabIndex = 54
        Me.Label131.Text = "cm"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(234, 381)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(21, 13)
        Me.Label132.TabIndex = 51
        Me.Label132.Text = "s2:"
        '
        'TTC2
        '
        Me.TTC2.BackColor = System.Drawing.Color.White
        Me.TTC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTC2.Location = New System.Drawing.Point(150, 379)
        Me.TTC2.Name = "TTC2"
        Me.TTC2.Size = New System.Drawing.Size(50, 20)
        Me.TTC2.TabIndex = 45
        Me.TTC2.Text = "TTC2"
        Me.TTC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(9, 381)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(23, 13)
        Me.Label133.TabIndex = 50
        Me.Label133.Text = "B2:"
        '
        'TTS2
        '
        Me.TTS2.BackColor = System.Drawing.Color.White
        Me.TTS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTS2.Location = New System.Drawing.Point(263, 379)
        Me.TTS2.Name = "TTS2"
        Me.TTS2.Size = New System.Drawing.Size(50, 20)
        Me.TTS2.TabIndex = 47
        Me.TTS2.Text = "TTS2"
        Me.TTS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(202, 356)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(21, 13)
        Me.Label134.TabIndex = 41
        Me.Label134.Text = "cm"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(425, 356)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(21, 13)
        Me.Label135.TabIndex = 40
        Me.Label135.Text = "cm"
        '
        'TTB2
        '
        Me.TTB2.BackColor = System.Drawing.Color.White
        Me.TTB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTB2.Location = New System.Drawing.Point(38, 379)
        Me.TTB2.Name = "TTB2"
        Me.TTB2.Size = New System.Drawing.Size(50, 20)
        Me.TTB2.TabIndex = 46
        Me.TTB2.Text = "TTB2"
        Me.TTB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(314, 355)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(21, 13)
        Me.Label136.TabIndex = 43
        Me.Label136.Text = "cm"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(121, 354)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(22, 13)
        Me.Label137.TabIndex = 37
        Me.Label137.Text = "c1:"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(345, 355)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(21, 13)
        Me.Label138.TabIndex = 36
        Me.Label138.Text = "s4:"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(90, 355)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(21, 13)
        Me.Label139.TabIndex = 42
        Me.Label139.Text = "cm"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(234, 354)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(21, 13)
        Me.Label140.TabIndex = 39
        Me.Label140.Text = "s1:"
        '
        'TTS4
        '
        Me.TTS4.BackColor = System.Drawing.Color.White
        Me.TTS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTS4.Location = New System.Drawing.Point(374, 353)
        Me.TTS4.Name = "TTS4"
        Me.TTS4.Size = New System.Drawing.Size(50, 20)
        Me.TTS4.TabIndex = 33
        Me.TTS4.Text = "TTS4"
        Me.TTS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TTC1
        '
        Me.TTC1.BackColor = System.Drawing.Color.White
        Me.TTC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTC1.Location = New System.Drawing.Point(150, 352)
        Me.TTC1.Name = "TTC1"
        Me.TTC1.Size = New System.Drawing.Size(50, 20)
        Me.TTC1.TabIndex = 32
        Me.TTC1.Text = "TTC1"
        Me.TTC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TTS1
        '
        Me.TTS1.BackColor = System.Drawing.Color.White
        Me.TTS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTS1.Location = New System.Drawing.Point(263, 352)
        Me.TTS1.Name = "TTS1"
        Me.TTS1.Size = New System.Drawing.Size(50, 20)
        Me.TTS1.TabIndex = 34
        Me.TTS1.Text = "TTS1"
        Me.TTS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(9, 354)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(23, 13)
        Me.Label141.TabIndex = 38
        Me.Label141.Text = "B1:"
        '
        'TTB1
        '
        Me.TTB1.BackColor = System.Drawing.Color.White
        Me.TTB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTB1.Location = New System.Drawing.Point(38, 352)
        Me.TTB1.Name = "TTB1"
        Me.TTB1.Size = New System.Drawing.Size(50, 20)
        Me.TTB1.TabIndex = 35
        Me.TTB1.Text = "TTB1"
        Me.TTB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(569, 343)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage3.Controls.Add(Me.Label153)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label151)
        Me.TabPage3.Controls.Add(Me.Label119)
        Me.TabPage3.Controls.Add(Me.Label121)
        Me.TabPage3.Controls.Add(Me.C1s7)
        Me.TabPage3.Controls.Add(Me.C1s6)
        Me.TabPage3.Controls.Add(Me.C1s5)
        Me.TabPage3.Controls.Add(Me.Label130)
        Me.TabPage3.Controls.Add(Me.Label142)
        Me.TabPage3.Controls.Add(Me.C1s3)
        Me.TabPage3.Controls.Add(Me.Label143)
        Me.TabPage3.Controls.Add(Me.Label144)
        Me.TabPage3.Controls.Add(Me.C1s2)
        Me.TabPage3.Controls.Add(Me.Label147)
        Me.TabPage3.Controls.Add(Me.Label148)
        Me.TabPage3.Controls.Add(Me.Label149)
        Me.TabPage3.Controls.Add(Me.Label150)
        Me.TabPage3.Controls.Add(Me.C1s4)
        Me.TabPage3.Controls.Add(Me.C1s1)
        Me.TabPage3.Controls.Add(Me.Label122)
        Me.TabPage3.Controls.Add(Me.Label127)
        Me.TabPage3.Controls.Add(Me.Label145)
        Me.TabPage3.Controls.Add(Me.Label146)
        Me.TabPage3.Controls.Add(Me.C1H)
        Me.TabPage3.Controls.Add(Me.C1B4)
        Me.TabPage3.Controls.Add(Me.Label152)
        Me.TabPage3.Controls.Add(Me.Label154)
        Me.TabPage3.Controls.Add(Me.Label155)
        Me.TabPage3.Controls.Add(Me.C1B3)
        Me.TabPage3.Controls.Add(Me.Label158)
        Me.TabPage3.Controls.Add(Me.Label160)
        Me.TabPage3.Controls.Add(Me.C1c2)
        Me.TabPage3.Controls.Add(Me.Label162)
        Me.TabPage3.Controls.Add(Me.Label163)
        Me.TabPage3.Controls.Add(Me.C1B2)
        Me.TabPage3.Controls.Add(Me.Label166)
        Me.TabPage3.Controls.Add(Me.Label168)
        Me.TabPage3.Controls.Add(Me.C1c1)
        Me.TabPage3.Controls.Add(Me.Label170)
        Me.TabPage3.Controls.Add(Me.C1B1)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(574, 486)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(426, 409)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(21, 13)
        Me.Label153.TabIndex = 101
        Me.Label153.Text = "cm"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(426, 381)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 13)
        Me.Label25.TabIndex = 101
        Me.Label25.Text = "cm"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(426, 355)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 13)
        Me.Label26.TabIndex = 102
        Me.Label26.Text = "cm"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(346, 408)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(21, 13)
        Me.Label151.TabIndex = 99
        Me.Label151.Text = "s7:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(346, 380)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(21, 13)
        Me.Label119.TabIndex = 99
        Me.Label119.Text = "s6:"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(346, 354)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(21, 13)
        Me.Label121.TabIndex = 100
        Me.Label121.Text = "s5:"
        '
        'C1s7
        '
        Me.C1s7.BackColor = System.Drawing.Color.White
        Me.C1s7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s7.Location = New System.Drawing.Point(375, 406)
        Me.C1s7.Name = "C1s7"
        Me.C1s7.Size = New System.Drawing.Size(50, 20)
        Me.C1s7.TabIndex = 98
        Me.C1s7.Text = "C1s7"
        Me.C1s7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C1s6
        '
        Me.C1s6.BackColor = System.Drawing.Color.White
        Me.C1s6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s6.Location = New System.Drawing.Point(375, 378)
        Me.C1s6.Name = "C1s6"
        Me.C1s6.Size = New System.Drawing.Size(50, 20)
        Me.C1s6.TabIndex = 98
        Me.C1s6.Text = "C1s6"
        Me.C1s6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C1s5
        '
        Me.C1s5.BackColor = System.Drawing.Color.White
        Me.C1s5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s5.Location = New System.Drawing.Point(375, 352)
        Me.C1s5.Name = "C1s5"
        Me.C1s5.Size = New System.Drawing.Size(50, 20)
        Me.C1s5.TabIndex = 97
        Me.C1s5.Text = "C1s5"
        Me.C1s5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(316, 408)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(21, 13)
        Me.Label130.TabIndex = 96
        Me.Label130.Text = "cm"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(236, 407)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(21, 13)
        Me.Label142.TabIndex = 95
        Me.Label142.Text = "s3:"
        '
        'C1s3
        '
        Me.C1s3.BackColor = System.Drawing.Color.White
        Me.C1s3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s3.Location = New System.Drawing.Point(265, 405)
        Me.C1s3.Name = "C1s3"
        Me.C1s3.Size = New System.Drawing.Size(50, 20)
        Me.C1s3.TabIndex = 94
        Me.C1s3.Text = "C1s3"
        Me.C1s3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(316, 382)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(21, 13)
        Me.Label143.TabIndex = 93
        Me.Label143.Text = "cm"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(236, 381)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(21, 13)
        Me.Label144.TabIndex = 92
        Me.Label144.Text = "s2:"
        '
        'C1s2
        '
        Me.C1s2.BackColor = System.Drawing.Color.White
        Me.C1s2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s2.Location = New System.Drawing.Point(265, 379)
        Me.C1s2.Name = "C1s2"
        Me.C1s2.Size = New System.Drawing.Size(50, 20)
        Me.C1s2.TabIndex = 91
        Me.C1s2.Text = "C1s2"
        Me.C1s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(316, 437)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(21, 13)
        Me.Label147.TabIndex = 89
        Me.Label147.Text = "cm"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(316, 355)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(21, 13)
        Me.Label148.TabIndex = 90
        Me.Label148.Text = "cm"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(236, 436)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(21, 13)
        Me.Label149.TabIndex = 87
        Me.Label149.Text = "s4:"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(236, 354)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(21, 13)
        Me.Label150.TabIndex = 88
        Me.Label150.Text = "s1:"
        '
        'C1s4
        '
        Me.C1s4.BackColor = System.Drawing.Color.White
        Me.C1s4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s4.Location = New System.Drawing.Point(265, 434)
        Me.C1s4.Name = "C1s4"
        Me.C1s4.Size = New System.Drawing.Size(50, 20)
        Me.C1s4.TabIndex = 85
        Me.C1s4.Text = "C1s4"
        Me.C1s4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C1s1
        '
        Me.C1s1.BackColor = System.Drawing.Color.White
        Me.C1s1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1s1.Location = New System.Drawing.Point(265, 352)
        Me.C1s1.Name = "C1s1"
        Me.C1s1.Size = New System.Drawing.Size(50, 20)
        Me.C1s1.TabIndex = 86
        Me.C1s1.Text = "C1s1"
        Me.C1s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(93, 461)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(21, 13)
        Me.Label122.TabIndex = 84
        Me.Label122.Text = "cm"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(93, 434)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(21, 13)
        Me.Label127.TabIndex = 83
        Me.Label127.Text = "cm"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(12, 460)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(18, 13)
        Me.Label145.TabIndex = 78
        Me.Label145.Text = "H:"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(12, 433)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(23, 13)
        Me.Label146.TabIndex = 77
        Me.Label146.Text = "B4:"
        '
        'C1H
        '
        Me.C1H.BackColor = System.Drawing.Color.White
        Me.C1H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1H.Location = New System.Drawing.Point(41, 458)
        Me.C1H.Name = "C1H"
        Me.C1H.Size = New System.Drawing.Size(50, 20)
        Me.C1H.TabIndex = 72
        Me.C1H.Text = "C1H"
        Me.C1H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C1B4
        '
        Me.C1B4.BackColor = System.Drawing.Color.White
        Me.C1B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1B4.Location = New System.Drawing.Point(41, 431)
        Me.C1B4.Name = "C1B4"
        Me.C1B4.Size = New System.Drawing.Size(50, 20)
        Me.C1B4.TabIndex = 71
        Me.C1B4.Text = "C1B4"
        Me.C1B4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(93, 408)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(21, 13)
        Me.Label152.TabIndex = 66
        Me.Label152.Text = "cm"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(12, 407)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(23, 13)
        Me.Label154.TabIndex = 62
        Me.Label154.Text = "B3:"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(205, 383)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(21, 13)
        Me.Label155.TabIndex = 53
        Me.Label155.Text = "cm"
        '
        'C1B3
        '
        Me.C1B3.BackColor = System.Drawing.Color.White
        Me.C1B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1B3.Location = New System.Drawing.Point(41, 405)
        Me.C1B3.Name = "C1B3"
        Me.C1B3.Size = New System.Drawing.Size(50, 20)
        Me.C1B3.TabIndex = 57
        Me.C1B3.Text = "C1B3"
        Me.C1B3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(124, 381)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(22, 13)
        Me.Label158.TabIndex = 49
        Me.Label158.Text = "c2:"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(93, 382)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(21, 13)
        Me.Label160.TabIndex = 54
        Me.Label160.Text = "cm"
        '
        'C1c2
        '
        Me.C1c2.BackColor = System.Drawing.Color.White
        Me.C1c2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1c2.Location = New System.Drawing.Point(153, 379)
        Me.C1c2.Name = "C1c2"
        Me.C1c2.Size = New System.Drawing.Size(50, 20)
        Me.C1c2.TabIndex = 45
        Me.C1c2.Text = "C1c2"
        Me.C1c2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(12, 381)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(23, 13)
        Me.Label162.TabIndex = 50
        Me.Label162.Text = "B2:"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(205, 356)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(21, 13)
        Me.Label163.TabIndex = 41
        Me.Label163.Text = "cm"
        '
        'C1B2
        '
        Me.C1B2.BackColor = System.Drawing.Color.White
        Me.C1B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1B2.Location = New System.Drawing.Point(41, 379)
        Me.C1B2.Name = "C1B2"
        Me.C1B2.Size = New System.Drawing.Size(50, 20)
        Me.C1B2.TabIndex = 46
        Me.C1B2.Text = "C1B2"
        Me.C1B2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(124, 354)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(22, 13)
        Me.Label166.TabIndex = 37
        Me.Label166.Text = "c1:"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(93, 355)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(21, 13)
        Me.Label168.TabIndex = 42
        Me.Label168.Text = "cm"
        '
        'C1c1
        '
        Me.C1c1.BackColor = System.Drawing.Color.White
        Me.C1c1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1c1.Location = New System.Drawing.Point(153, 352)
        Me.C1c1.Name = "C1c1"
        Me.C1c1.Size = New System.Drawing.Size(50, 20)
        Me.C1c1.TabIndex = 32
        Me.C1c1.Text = "C1c1"
        Me.C1c1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(12, 354)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(23, 13)
        Me.Label170.TabIndex = 38
        Me.Label170.Text = "B1:"
        '
        'C1B1
        '
        Me.C1B1.BackColor = System.Drawing.Color.White
        Me.C1B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1B1.Location = New System.Drawing.Point(41, 352)
        Me.C1B1.Name = "C1B1"
        Me.C1B1.Size = New System.Drawing.Size(50, 20)
        Me.C1B1.TabIndex = 35
        Me.C1B1.Text = "C1B1"
        Me.C1B1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(569, 343)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage4.Controls.Add(Me.Label157)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.Label118)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.S11)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label115)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.C2S11)
        Me.TabPage4.Controls.Add(Me.C2s10)
        Me.TabPage4.Controls.Add(Me.C2s9)
        Me.TabPage4.Controls.Add(Me.C2s5)
        Me.TabPage4.Controls.Add(Me.C2s4)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.C2H)
        Me.TabPage4.Controls.Add(Me.C2B4)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.C2c3)
        Me.TabPage4.Controls.Add(Me.C2s8)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.C2s3)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.C2B3)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.C2c2)
        Me.TabPage4.Controls.Add(Me.C2s7)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.C2s2)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.C2B2)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.C2s6)
        Me.TabPage4.Controls.Add(Me.C2c1)
        Me.TabPage4.Controls.Add(Me.C2s1)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.C2B1)
        Me.TabPage4.Controls.Add(Me.PictureBox4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(574, 486)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(433, 461)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(21, 13)
        Me.Label157.TabIndex = 31
        Me.Label157.Text = "cm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(433, 435)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(21, 13)
        Me.Label39.TabIndex = 31
        Me.Label39.Text = "cm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(316, 435)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 13)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "cm"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(433, 409)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 13)
        Me.Label38.TabIndex = 31
        Me.Label38.Text = "cm"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(316, 409)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 13)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "cm"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(92, 461)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(21, 13)
        Me.Label118.TabIndex = 31
        Me.Label118.Text = "cm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(92, 434)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "cm"
        '
        'S11
        '
        Me.S11.AutoSize = True
        Me.S11.Location = New System.Drawing.Point(353, 460)
        Me.S11.Name = "S11"
        Me.S11.Size = New System.Drawing.Size(27, 13)
        Me.S11.TabIndex = 30
        Me.S11.Text = "s11:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(353, 434)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(27, 13)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "s10:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(236, 434)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "s5:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(353, 408)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(21, 13)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "s9:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(236, 408)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 13)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "s4:"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(11, 460)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(18, 13)
        Me.Label115.TabIndex = 30
        Me.Label115.Text = "H:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 433)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 13)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "B4:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(204, 409)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "cm"
        '
        'C2S11
        '
        Me.C2S11.BackColor = System.Drawing.Color.White
        Me.C2S11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2S11.Location = New System.Drawing.Point(382, 458)
        Me.C2S11.Name = "C2S11"
        Me.C2S11.Size = New System.Drawing.Size(50, 20)
        Me.C2S11.TabIndex = 29
        Me.C2S11.Text = "C2S11"
        Me.C2S11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s10
        '
        Me.C2s10.BackColor = System.Drawing.Color.White
        Me.C2s10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s10.Location = New System.Drawing.Point(382, 432)
        Me.C2s10.Name = "C2s10"
        Me.C2s10.Size = New System.Drawing.Size(50, 20)
        Me.C2s10.TabIndex = 29
        Me.C2s10.Text = "C2s10"
        Me.C2s10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s9
        '
        Me.C2s9.BackColor = System.Drawing.Color.White
        Me.C2s9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s9.Location = New System.Drawing.Point(382, 406)
        Me.C2s9.Name = "C2s9"
        Me.C2s9.Size = New System.Drawing.Size(50, 20)
        Me.C2s9.TabIndex = 29
        Me.C2s9.Text = "C2s9"
        Me.C2s9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s5
        '
        Me.C2s5.BackColor = System.Drawing.Color.White
        Me.C2s5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s5.Location = New System.Drawing.Point(265, 432)
        Me.C2s5.Name = "C2s5"
        Me.C2s5.Size = New System.Drawing.Size(50, 20)
        Me.C2s5.TabIndex = 29
        Me.C2s5.Text = "C2s5"
        Me.C2s5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s4
        '
        Me.C2s4.BackColor = System.Drawing.Color.White
        Me.C2s4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s4.Location = New System.Drawing.Point(265, 406)
        Me.C2s4.Name = "C2s4"
        Me.C2s4.Size = New System.Drawing.Size(50, 20)
        Me.C2s4.TabIndex = 29
        Me.C2s4.Text = "C2s4"
        Me.C2s4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(433, 383)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 13)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "cm"
        '
        'C2H
        '
        Me.C2H.BackColor = System.Drawing.Color.White
        Me.C2H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2H.Location = New System.Drawing.Point(40, 458)
        Me.C2H.Name = "C2H"
        Me.C2H.Size = New System.Drawing.Size(50, 20)
        Me.C2H.TabIndex = 29
        Me.C2H.Text = "H:"
        Me.C2H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2B4
        '
        Me.C2B4.BackColor = System.Drawing.Color.White
        Me.C2B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2B4.Location = New System.Drawing.Point(40, 431)
        Me.C2B4.Name = "C2B4"
        Me.C2B4.Size = New System.Drawing.Size(50, 20)
        Me.C2B4.TabIndex = 29
        Me.C2B4.Text = "C2B4"
        Me.C2B4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(316, 383)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(21, 13)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "cm"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(123, 407)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "c3:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(353, 382)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(21, 13)
        Me.Label34.TabIndex = 27
        Me.Label34.Text = "s8:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(92, 408)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "cm"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(236, 382)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(21, 13)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "s3:"
        '
        'C2c3
        '
        Me.C2c3.BackColor = System.Drawing.Color.White
        Me.C2c3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2c3.Location = New System.Drawing.Point(152, 405)
        Me.C2c3.Name = "C2c3"
        Me.C2c3.Size = New System.Drawing.Size(50, 20)
        Me.C2c3.TabIndex = 26
        Me.C2c3.Text = "C2c3"
        Me.C2c3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s8
        '
        Me.C2s8.BackColor = System.Drawing.Color.White
        Me.C2s8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s8.Location = New System.Drawing.Point(382, 380)
        Me.C2s8.Name = "C2s8"
        Me.C2s8.Size = New System.Drawing.Size(50, 20)
        Me.C2s8.TabIndex = 26
        Me.C2s8.Text = "C2s8"
        Me.C2s8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 407)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "B3:"
        '
        'C2s3
        '
        Me.C2s3.BackColor = System.Drawing.Color.White
        Me.C2s3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s3.Location = New System.Drawing.Point(265, 380)
        Me.C2s3.Name = "C2s3"
        Me.C2s3.Size = New System.Drawing.Size(50, 20)
        Me.C2s3.TabIndex = 26
        Me.C2s3.Text = "C2s3"
        Me.C2s3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(204, 383)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "cm"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(433, 357)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 13)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "cm"
        '
        'C2B3
        '
        Me.C2B3.BackColor = System.Drawing.Color.White
        Me.C2B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2B3.Location = New System.Drawing.Point(40, 405)
        Me.C2B3.Name = "C2B3"
        Me.C2B3.Size = New System.Drawing.Size(50, 20)
        Me.C2B3.TabIndex = 26
        Me.C2B3.Text = "C2B3"
        Me.C2B3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(316, 357)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "cm"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(123, 381)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "c2:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(353, 356)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(21, 13)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "s7:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(92, 382)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "cm"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(236, 356)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "s2:"
        '
        'C2c2
        '
        Me.C2c2.BackColor = System.Drawing.Color.White
        Me.C2c2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2c2.Location = New System.Drawing.Point(152, 379)
        Me.C2c2.Name = "C2c2"
        Me.C2c2.Size = New System.Drawing.Size(50, 20)
        Me.C2c2.TabIndex = 23
        Me.C2c2.Text = "C2c2"
        Me.C2c2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s7
        '
        Me.C2s7.BackColor = System.Drawing.Color.White
        Me.C2s7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s7.Location = New System.Drawing.Point(382, 354)
        Me.C2s7.Name = "C2s7"
        Me.C2s7.Size = New System.Drawing.Size(50, 20)
        Me.C2s7.TabIndex = 23
        Me.C2s7.Text = "C2s7"
        Me.C2s7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 381)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "B2:"
        '
        'C2s2
        '
        Me.C2s2.BackColor = System.Drawing.Color.White
        Me.C2s2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s2.Location = New System.Drawing.Point(265, 354)
        Me.C2s2.Name = "C2s2"
        Me.C2s2.Size = New System.Drawing.Size(50, 20)
        Me.C2s2.TabIndex = 23
        Me.C2s2.Text = "C2s2"
        Me.C2s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(204, 356)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "cm"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(316, 461)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 13)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "cm"
        '
        'C2B2
        '
        Me.C2B2.BackColor = System.Drawing.Color.White
        Me.C2B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2B2.Location = New System.Drawing.Point(40, 379)
        Me.C2B2.Name = "C2B2"
        Me.C2B2.Size = New System.Drawing.Size(50, 20)
        Me.C2B2.TabIndex = 23
        Me.C2B2.Text = "C2B2"
        Me.C2B2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(203, 460)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "cm"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(123, 354)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "c1:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(236, 460)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(21, 13)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "s6:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(92, 355)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "cm"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(123, 459)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "s1:"
        '
        'C2s6
        '
        Me.C2s6.BackColor = System.Drawing.Color.White
        Me.C2s6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s6.Location = New System.Drawing.Point(265, 458)
        Me.C2s6.Name = "C2s6"
        Me.C2s6.Size = New System.Drawing.Size(50, 20)
        Me.C2s6.TabIndex = 20
        Me.C2s6.Text = "C2s6"
        Me.C2s6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2c1
        '
        Me.C2c1.BackColor = System.Drawing.Color.White
        Me.C2c1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2c1.Location = New System.Drawing.Point(152, 352)
        Me.C2c1.Name = "C2c1"
        Me.C2c1.Size = New System.Drawing.Size(50, 20)
        Me.C2c1.TabIndex = 20
        Me.C2c1.Text = "C2c1"
        Me.C2c1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C2s1
        '
        Me.C2s1.BackColor = System.Drawing.Color.White
        Me.C2s1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2s1.Location = New System.Drawing.Point(152, 457)
        Me.C2s1.Name = "C2s1"
        Me.C2s1.Size = New System.Drawing.Size(50, 20)
        Me.C2s1.TabIndex = 20
        Me.C2s1.Text = "C2s1"
        Me.C2s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 354)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "B1:"
        '
        'C2B1
        '
        Me.C2B1.BackColor = System.Drawing.Color.White
        Me.C2B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C2B1.Location = New System.Drawing.Point(40, 352)
        Me.C2B1.Name = "C2B1"
        Me.C2B1.Size = New System.Drawing.Size(50, 20)
        Me.C2B1.TabIndex = 20
        Me.C2B1.Text = "C2B1"
        Me.C2B1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(2, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(569, 343)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage5.Controls.Add(Me.Label175)
        Me.TabPage5.Controls.Add(Me.Label181)
        Me.TabPage5.Controls.Add(Me.T1H)
        Me.TabPage5.Controls.Add(Me.Label185)
        Me.TabPage5.Controls.Add(Me.Label188)
        Me.TabPage5.Controls.Add(Me.Label189)
        Me.TabPage5.Controls.Add(Me.Label190)
        Me.TabPage5.Controls.Add(Me.T1s3)
        Me.TabPage5.Controls.Add(Me.T1B3)
        Me.TabPage5.Controls.Add(Me.Label193)
        Me.TabPage5.Controls.Add(Me.Label196)
        Me.TabPage5.Controls.Add(Me.Label197)
        Me.TabPage5.Controls.Add(Me.Label198)
        Me.TabPage5.Controls.Add(Me.T1s2)
        Me.TabPage5.Controls.Add(Me.Label199)
        Me.TabPage5.Controls.Add(Me.T1B2)
        Me.TabPage5.Controls.Add(Me.Label201)
        Me.TabPage5.Controls.Add(Me.Label202)
        Me.TabPage5.Controls.Add(Me.Label204)
        Me.TabPage5.Controls.Add(Me.Label205)
        Me.TabPage5.Controls.Add(Me.T1c1)
        Me.TabPage5.Controls.Add(Me.T1s1)
        Me.TabPage5.Controls.Add(Me.Label206)
        Me.TabPage5.Controls.Add(Me.T1B1)
        Me.TabPage5.Controls.Add(Me.PictureBox5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(574, 486)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(426, 356)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(21, 13)
        Me.Label175.TabIndex = 84
        Me.Label175.Text = "cm"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(345, 355)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(18, 13)
        Me.Label181.TabIndex = 78
        Me.Label181.Text = "H:"
        '
        'T1H
        '
        Me.T1H.BackColor = System.Drawing.Color.White
        Me.T1H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1H.Location = New System.Drawing.Point(374, 353)
        Me.T1H.Name = "T1H"
        Me.T1H.Size = New System.Drawing.Size(50, 20)
        Me.T1H.TabIndex = 72
        Me.T1H.Text = "H:"
        Me.T1H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(315, 408)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(21, 13)
        Me.Label185.TabIndex = 67
        Me.Label185.Text = "cm"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(91, 408)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(21, 13)
        Me.Label188.TabIndex = 66
        Me.Label188.Text = "cm"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(235, 407)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(21, 13)
        Me.Label189.TabIndex = 63
        Me.Label189.Text = "s3:"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(10, 407)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(23, 13)
        Me.Label190.TabIndex = 62
        Me.Label190.Text = "B3:"
        '
        'T1s3
        '
        Me.T1s3.BackColor = System.Drawing.Color.White
        Me.T1s3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1s3.Location = New System.Drawing.Point(264, 405)
        Me.T1s3.Name = "T1s3"
        Me.T1s3.Size = New System.Drawing.Size(50, 20)
        Me.T1s3.TabIndex = 56
        Me.T1s3.Text = "TextBox61"
        Me.T1s3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T1B3
        '
        Me.T1B3.BackColor = System.Drawing.Color.White
        Me.T1B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1B3.Location = New System.Drawing.Point(39, 405)
        Me.T1B3.Name = "T1B3"
        Me.T1B3.Size = New System.Drawing.Size(50, 20)
        Me.T1B3.TabIndex = 57
        Me.T1B3.Text = "TextBox62"
        Me.T1B3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(315, 382)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(21, 13)
        Me.Label193.TabIndex = 55
        Me.Label193.Text = "cm"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(91, 382)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(21, 13)
        Me.Label196.TabIndex = 54
        Me.Label196.Text = "cm"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(235, 381)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(21, 13)
        Me.Label197.TabIndex = 51
        Me.Label197.Text = "s2:"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(10, 381)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(23, 13)
        Me.Label198.TabIndex = 50
        Me.Label198.Text = "B2:"
        '
        'T1s2
        '
        Me.T1s2.BackColor = System.Drawing.Color.White
        Me.T1s2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1s2.Location = New System.Drawing.Point(264, 379)
        Me.T1s2.Name = "T1s2"
        Me.T1s2.Size = New System.Drawing.Size(50, 20)
        Me.T1s2.TabIndex = 47
        Me.T1s2.Text = "TextBox65"
        Me.T1s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(203, 356)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(21, 13)
        Me.Label199.TabIndex = 41
        Me.Label199.Text = "cm"
        '
        'T1B2
        '
        Me.T1B2.BackColor = System.Drawing.Color.White
        Me.T1B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1B2.Location = New System.Drawing.Point(39, 379)
        Me.T1B2.Name = "T1B2"
        Me.T1B2.Size = New System.Drawing.Size(50, 20)
        Me.T1B2.TabIndex = 46
        Me.T1B2.Text = "TextBox66"
        Me.T1B2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(315, 355)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(21, 13)
        Me.Label201.TabIndex = 43
        Me.Label201.Text = "cm"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(122, 354)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(22, 13)
        Me.Label202.TabIndex = 37
        Me.Label202.Text = "c1:"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(91, 355)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(21, 13)
        Me.Label204.TabIndex = 42
        Me.Label204.Text = "cm"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(235, 354)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(21, 13)
        Me.Label205.TabIndex = 39
        Me.Label205.Text = "s1:"
        '
        'T1c1
        '
        Me.T1c1.BackColor = System.Drawing.Color.White
        Me.T1c1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1c1.Location = New System.Drawing.Point(151, 352)
        Me.T1c1.Name = "T1c1"
        Me.T1c1.Size = New System.Drawing.Size(50, 20)
        Me.T1c1.TabIndex = 32
        Me.T1c1.Text = "TextBox68"
        Me.T1c1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T1s1
        '
        Me.T1s1.BackColor = System.Drawing.Color.White
        Me.T1s1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1s1.Location = New System.Drawing.Point(264, 352)
        Me.T1s1.Name = "T1s1"
        Me.T1s1.Size = New System.Drawing.Size(50, 20)
        Me.T1s1.TabIndex = 34
        Me.T1s1.Text = "TextBox69"
        Me.T1s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(10, 354)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(23, 13)
        Me.Label206.TabIndex = 38
        Me.Label206.Text = "B1:"
        '
        'T1B1
        '
        Me.T1B1.BackColor = System.Drawing.Color.White
        Me.T1B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1B1.Location = New System.Drawing.Point(39, 352)
        Me.T1B1.Name = "T1B1"
        Me.T1B1.Size = New System.Drawing.Size(50, 20)
        Me.T1B1.TabIndex = 35
        Me.T1B1.Text = "TextBox70"
        Me.T1B1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(569, 343)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage6.Controls.Add(Me.Label156)
        Me.TabPage6.Controls.Add(Me.Label159)
        Me.TabPage6.Controls.Add(Me.T2H)
        Me.TabPage6.Controls.Add(Me.Label161)
        Me.TabPage6.Controls.Add(Me.Label164)
        Me.TabPage6.Controls.Add(Me.Label165)
        Me.TabPage6.Controls.Add(Me.Label167)
        Me.TabPage6.Controls.Add(Me.T2s3)
        Me.TabPage6.Controls.Add(Me.T2B3)
        Me.TabPage6.Controls.Add(Me.Label169)
        Me.TabPage6.Controls.Add(Me.Label171)
        Me.TabPage6.Controls.Add(Me.Label172)
        Me.TabPage6.Controls.Add(Me.Label173)
        Me.TabPage6.Controls.Add(Me.T2s2)
        Me.TabPage6.Controls.Add(Me.Label174)
        Me.TabPage6.Controls.Add(Me.T2B2)
        Me.TabPage6.Controls.Add(Me.Label176)
        Me.TabPage6.Controls.Add(Me.Label177)
        Me.TabPage6.Controls.Add(Me.Label178)
        Me.TabPage6.Controls.Add(Me.Label179)
        Me.TabPage6.Controls.Add(Me.T2c1)
        Me.TabPage6.Controls.Add(Me.T2s1)
        Me.TabPage6.Controls.Add(Me.Label180)
        Me.TabPage6.Controls.Add(Me.T2B1)
        Me.TabPage6.Controls.Add(Me.PictureBox6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(574, 486)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(428, 356)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(21, 13)
        Me.Label156.TabIndex = 108
        Me.Label156.Text = "cm"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(347, 355)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(18, 13)
        Me.Label159.TabIndex = 107
        Me.Label159.Text = "H:"
        '
        'T2H
        '
        Me.T2H.BackColor = System.Drawing.Color.White
        Me.T2H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2H.Location = New System.Drawing.Point(376, 353)
        Me.T2H.Name = "T2H"
        Me.T2H.Size = New System.Drawing.Size(50, 20)
        Me.T2H.TabIndex = 106
        Me.T2H.Text = "H:"
        Me.T2H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(317, 408)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(21, 13)
        Me.Label161.TabIndex = 105
        Me.Label161.Text = "cm"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(93, 408)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(21, 13)
        Me.Label164.TabIndex = 104
        Me.Label164.Text = "cm"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(237, 407)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(21, 13)
        Me.Label165.TabIndex = 103
        Me.Label165.Text = "s3:"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(12, 407)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(23, 13)
        Me.Label167.TabIndex = 102
        Me.Label167.Text = "B3:"
        '
        'T2s3
        '
        Me.T2s3.BackColor = System.Drawing.Color.White
        Me.T2s3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2s3.Location = New System.Drawing.Point(266, 405)
        Me.T2s3.Name = "T2s3"
        Me.T2s3.Size = New System.Drawing.Size(50, 20)
        Me.T2s3.TabIndex = 100
        Me.T2s3.Text = "TextBox36"
        Me.T2s3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2B3
        '
        Me.T2B3.BackColor = System.Drawing.Color.White
        Me.T2B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2B3.Location = New System.Drawing.Point(41, 405)
        Me.T2B3.Name = "T2B3"
        Me.T2B3.Size = New System.Drawing.Size(50, 20)
        Me.T2B3.TabIndex = 101
        Me.T2B3.Text = "TextBox37"
        Me.T2B3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(317, 382)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(21, 13)
        Me.Label169.TabIndex = 99
        Me.Label169.Text = "cm"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(93, 382)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(21, 13)
        Me.Label171.TabIndex = 98
        Me.Label171.Text = "cm"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(237, 381)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(21, 13)
        Me.Label172.TabIndex = 97
        Me.Label172.Text = "s2:"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(12, 381)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(23, 13)
        Me.Label173.TabIndex = 96
        Me.Label173.Text = "B2:"
        '
        'T2s2
        '
        Me.T2s2.BackColor = System.Drawing.Color.White
        Me.T2s2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2s2.Location = New System.Drawing.Point(266, 379)
        Me.T2s2.Name = "T2s2"
        Me.T2s2.Size = New System.Drawing.Size(50, 20)
        Me.T2s2.TabIndex = 95
        Me.T2s2.Text = "TextBox38"
        Me.T2s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(205, 356)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(21, 13)
        Me.Label174.TabIndex = 91
        Me.Label174.Text = "cm"
        '
        'T2B2
        '
        Me.T2B2.BackColor = System.Drawing.Color.White
        Me.T2B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2B2.Location = New System.Drawing.Point(41, 379)
        Me.T2B2.Name = "T2B2"
        Me.T2B2.Size = New System.Drawing.Size(50, 20)
        Me.T2B2.TabIndex = 94
        Me.T2B2.Text = "TextBox39"
        Me.T2B2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(317, 355)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(21, 13)
        Me.Label176.TabIndex = 93
        Me.Label176.Text = "cm"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(124, 354)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(22, 13)
        Me.Label177.TabIndex = 88
        Me.Label177.Text = "c1:"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(93, 355)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(21, 13)
        Me.Label178.TabIndex = 92
        Me.Label178.Text = "cm"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(237, 354)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(21, 13)
        Me.Label179.TabIndex = 90
        Me.Label179.Text = "s1:"
        '
        'T2c1
        '
        Me.T2c1.BackColor = System.Drawing.Color.White
        Me.T2c1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2c1.Location = New System.Drawing.Point(153, 352)
        Me.T2c1.Name = "T2c1"
        Me.T2c1.Size = New System.Drawing.Size(50, 20)
        Me.T2c1.TabIndex = 85
        Me.T2c1.Text = "TextBox40"
        Me.T2c1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2s1
        '
        Me.T2s1.BackColor = System.Drawing.Color.White
        Me.T2s1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2s1.Location = New System.Drawing.Point(266, 352)
        Me.T2s1.Name = "T2s1"
        Me.T2s1.Size = New System.Drawing.Size(50, 20)
        Me.T2s1.TabIndex = 86
        Me.T2s1.Text = "TextBox41"
        Me.T2s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(12, 354)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(23, 13)
        Me.Label180.TabIndex = 89
        Me.Label180.Text = "B1:"
        '
        'T2B1
        '
        Me.T2B1.BackColor = System.Drawing.Color.White
        Me.T2B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T2B1.Location = New System.Drawing.Point(41, 352)
        Me.T2B1.Name = "T2B1"
        Me.T2B1.Size = New System.Drawing.Size(50, 20)
        Me.T2B1.TabIndex = 87
        Me.T2B1.Text = "TextBox42"
        Me.T2B1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(569, 343)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 4
        Me.PictureBox6.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "RETTANGOLARE.png")
        Me.ImageList1.Images.SetKeyName(1, "DOPPIOT.png")
        Me.ImageList1.Images.SetKeyName(2, "CASSONE1.png")
        Me.ImageList1.Images.SetKeyName(3, "CASSONE2.png")
        Me.ImageList1.Images.SetKeyName(4, "T.png")
        Me.ImageList1.Images.SetKeyName(5, "TROVESCIO.png")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.Label113)
        Me.Panel1.Controls.Add(Me.txtSEZ)
        Me.Panel1.Controls.Add(Me.btnAggiorna)
        Me.Panel1.Location = New System.Drawing.Point(302, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(579, 31)
        Me.Panel1.TabIndex = 50
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(502, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 25)
        Me.Button1.TabIndex = 210
        Me.Button1.Text = "Annulla"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(425, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(73, 25)
        Me.btnOK.TabIndex = 209
        Me.btnOK.Text = "Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(4, 9)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(65, 13)
        Me.Label113.TabIndex = 208
        Me.Label113.Text = "Descrizione:"
        '
        'txtSEZ
        '
        Me.txtSEZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSEZ.Location = New System.Drawing.Point(70, 6)
        Me.txtSEZ.Name = "txtSEZ"
        Me.txtSEZ.Size = New System.Drawing.Size(271, 20)
        Me.txtSEZ.TabIndex = 207
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Image = CType(resources.GetObject("btnAggiorna.Image"), System.Drawing.Image)
        Me.btnAggiorna.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiorna.Location = New System.Drawing.Point(347, 3)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(73, 25)
        Me.btnAggiorna.TabIndex = 206
        Me.btnAggiorna.Text = "Aggiorna"
        Me.btnAggiorna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiorna.UseVisualStyleBackColor = True
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Black
        Me.Box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Box1.Location = New System.Drawing.Point(2, 230)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(295, 284)
        Me.Box1.TabIndex = 207
        Me.Box1.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(316, 372)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(21, 13)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "cm"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(316, 346)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(21, 13)
        Me.Label41.TabIndex = 31
        Me.Label41.Text = "cm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(92, 346)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(21, 13)
        Me.Label42.TabIndex = 31
        Me.Label42.Text = "cm"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(236, 371)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "s5:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(236, 345)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(21, 13)
        Me.Label44.TabIndex = 30
        Me.Label44.Text = "s4:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(11, 345)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 13)
        Me.Label45.TabIndex = 30
        Me.Label45.Text = "B4:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(265, 369)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1.TabIndex = 29
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(265, 343)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox2.TabIndex = 29
        Me.TextBox2.Text = "TextBox2"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Location = New System.Drawing.Point(40, 343)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(50, 20)
        Me.TextBox3.TabIndex = 29
        Me.TextBox3.Text = "TextBox3"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(316, 320)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(21, 13)
        Me.Label46.TabIndex = 28
        Me.Label46.Text = "cm"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(92, 320)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(21, 13)
        Me.Label47.TabIndex = 28
        Me.Label47.Text = "cm"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(236, 319)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(21, 13)
        Me.Label48.TabIndex = 27
        Me.Label48.Text = "s3:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(11, 319)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(23, 13)
        Me.Label49.TabIndex = 27
        Me.Label49.Text = "B3:"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Location = New System.Drawing.Point(265, 317)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(50, 20)
        Me.TextBox4.TabIndex = 26
        Me.TextBox4.Text = "TextBox4"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(204, 295)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(21, 13)
        Me.Label50.TabIndex = 25
        Me.Label50.Text = "cm"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Location = New System.Drawing.Point(40, 317)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox5.TabIndex = 26
        Me.TextBox5.Text = "TextBox5"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(316, 294)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(21, 13)
        Me.Label51.TabIndex = 25
        Me.Label51.Text = "cm"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(123, 293)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 13)
        Me.Label52.TabIndex = 24
        Me.Label52.Text = "c2:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(92, 294)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(21, 13)
        Me.Label53.TabIndex = 25
        Me.Label53.Text = "cm"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(236, 293)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(21, 13)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = "s2:"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Location = New System.Drawing.Point(152, 291)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox6.TabIndex = 23
        Me.TextBox6.Text = "TextBox6"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(11, 293)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 13)
        Me.Label55.TabIndex = 24
        Me.Label55.Text = "B2:"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Location = New System.Drawing.Point(265, 291)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(50, 20)
        Me.TextBox7.TabIndex = 23
        Me.TextBox7.Text = "TextBox7"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(204, 268)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(21, 13)
        Me.Label56.TabIndex = 22
        Me.Label56.Text = "cm"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(427, 268)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(21, 13)
        Me.Label57.TabIndex = 22
        Me.Label57.Text = "cm"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Location = New System.Drawing.Point(40, 291)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8.TabIndex = 23
        Me.TextBox8.Text = "TextBox8"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(316, 267)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 13)
        Me.Label58.TabIndex = 22
        Me.Label58.Text = "cm"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(123, 266)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 13)
        Me.Label59.TabIndex = 21
        Me.Label59.Text = "c1:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(347, 267)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(21, 13)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "s6:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(427, 373)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(21, 13)
        Me.Label61.TabIndex = 31
        Me.Label61.Text = "cm"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(427, 347)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(21, 13)
        Me.Label62.TabIndex = 31
        Me.Label62.Text = "cm"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(347, 372)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(27, 13)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "s10:"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(347, 346)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(21, 13)
        Me.Label64.TabIndex = 30
        Me.Label64.Text = "s9:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(204, 321)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(21, 13)
        Me.Label65.TabIndex = 28
        Me.Label65.Text = "cm"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Location = New System.Drawing.Point(376, 370)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9.TabIndex = 29
        Me.TextBox9.Text = "C2s10"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Location = New System.Drawing.Point(376, 344)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(50, 20)
        Me.TextBox10.TabIndex = 29
        Me.TextBox10.Text = "C2s9"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(427, 321)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(21, 13)
        Me.Label66.TabIndex = 28
        Me.Label66.Text = "cm"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(123, 319)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(22, 13)
        Me.Label67.TabIndex = 27
        Me.Label67.Text = "c3:"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(347, 320)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(21, 13)
        Me.Label68.TabIndex = 27
        Me.Label68.Text = "s8:"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Location = New System.Drawing.Point(152, 317)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(50, 20)
        Me.TextBox11.TabIndex = 26
        Me.TextBox11.Text = "C2c3"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Location = New System.Drawing.Point(376, 318)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(50, 20)
        Me.TextBox12.TabIndex = 26
        Me.TextBox12.Text = "C2s8"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(427, 295)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(21, 13)
        Me.Label69.TabIndex = 25
        Me.Label69.Text = "cm"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(347, 294)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(21, 13)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "s7:"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Location = New System.Drawing.Point(376, 292)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(50, 20)
        Me.TextBox13.TabIndex = 23
        Me.TextBox13.Text = "C2s7"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(92, 267)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(21, 13)
        Me.Label71.TabIndex = 22
        Me.Label71.Text = "cm"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(236, 266)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(21, 13)
        Me.Label72.TabIndex = 21
        Me.Label72.Text = "s1:"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.White
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Location = New System.Drawing.Point(376, 265)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(50, 20)
        Me.TextBox14.TabIndex = 20
        Me.TextBox14.Text = "C2s6"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.White
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Location = New System.Drawing.Point(152, 264)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(50, 20)
        Me.TextBox15.TabIndex = 20
        Me.TextBox15.Text = "C2c1"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.White
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Location = New System.Drawing.Point(265, 264)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(50, 20)
        Me.TextBox16.TabIndex = 20
        Me.TextBox16.Text = "C2s1"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(11, 266)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(23, 13)
        Me.Label73.TabIndex = 21
        Me.Label73.Text = "B1:"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox17.Location = New System.Drawing.Point(40, 264)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(50, 20)
        Me.TextBox17.TabIndex = 20
        Me.TextBox17.Text = "C2B1"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(452, 258)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(316, 372)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(21, 13)
        Me.Label74.TabIndex = 31
        Me.Label74.Text = "cm"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(316, 346)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(21, 13)
        Me.Label75.TabIndex = 31
        Me.Label75.Text = "cm"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(92, 346)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(21, 13)
        Me.Label76.TabIndex = 31
        Me.Label76.Text = "cm"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(236, 371)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(21, 13)
        Me.Label77.TabIndex = 30
        Me.Label77.Text = "s5:"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(236, 345)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(21, 13)
        Me.Label78.TabIndex = 30
        Me.Label78.Text = "s4:"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(11, 345)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(23, 13)
        Me.Label79.TabIndex = 30
        Me.Label79.Text = "B4:"
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.White
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox18.Location = New System.Drawing.Point(265, 369)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(50, 20)
        Me.TextBox18.TabIndex = 29
        Me.TextBox18.Text = "TextBox18"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.White
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19.Location = New System.Drawing.Point(265, 343)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(50, 20)
        Me.TextBox19.TabIndex = 29
        Me.TextBox19.Text = "TextBox19"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.White
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20.Location = New System.Drawing.Point(40, 343)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(50, 20)
        Me.TextBox20.TabIndex = 29
        Me.TextBox20.Text = "TextBox20"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(316, 320)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(21, 13)
        Me.Label80.TabIndex = 28
        Me.Label80.Text = "cm"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(92, 320)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(21, 13)
        Me.Label81.TabIndex = 28
        Me.Label81.Text = "cm"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(236, 319)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(21, 13)
        Me.Label82.TabIndex = 27
        Me.Label82.Text = "s3:"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(11, 319)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(23, 13)
        Me.Label83.TabIndex = 27
        Me.Label83.Text = "B3:"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.White
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox21.Location = New System.Drawing.Point(265, 317)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(50, 20)
        Me.TextBox21.TabIndex = 26
        Me.TextBox21.Text = "TextBox21"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(204, 295)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(21, 13)
        Me.Label84.TabIndex = 25
        Me.Label84.Text = "cm"
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.White
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox22.Location = New System.Drawing.Point(40, 317)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(50, 20)
        Me.TextBox22.TabIndex = 26
        Me.TextBox22.Text = "TextBox22"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(316, 294)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(21, 13)
        Me.Label85.TabIndex = 25
        Me.Label85.Text = "cm"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(123, 293)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(22, 13)
        Me.Label86.TabIndex = 24
        Me.Label86.Text = "c2:"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(92, 294)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(21, 13)
        Me.Label87.TabIndex = 25
        Me.Label87.Text = "cm"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(236, 293)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(21, 13)
        Me.Label88.TabIndex = 24
        Me.Label88.Text = "s2:"
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.White
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox23.Location = New System.Drawing.Point(152, 291)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(50, 20)
        Me.TextBox23.TabIndex = 23
        Me.TextBox23.Text = "TextBox23"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(11, 293)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 13)
        Me.Label89.TabIndex = 24
        Me.Label89.Text = "B2:"
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.White
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Location = New System.Drawing.Point(265, 291)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(50, 20)
        Me.TextBox24.TabIndex = 23
        Me.TextBox24.Text = "TextBox24"
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(204, 268)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(21, 13)
        Me.Label90.TabIndex = 22
        Me.Label90.Text = "cm"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(427, 268)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(21, 13)
        Me.Label91.TabIndex = 22
        Me.Label91.Text = "cm"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.White
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Location = New System.Drawing.Point(40, 291)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(50, 20)
        Me.TextBox25.TabIndex = 23
        Me.TextBox25.Text = "TextBox25"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(316, 267)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(21, 13)
        Me.Label92.TabIndex = 22
        Me.Label92.Text = "cm"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(123, 266)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(22, 13)
        Me.Label93.TabIndex = 21
        Me.Label93.Text = "c1:"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(347, 267)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(21, 13)
        Me.Label94.TabIndex = 21
        Me.Label94.Text = "s6:"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(427, 373)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(21, 13)
        Me.Label95.TabIndex = 31
        Me.Label95.Text = "cm"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(427, 347)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(21, 13)
        Me.Label96.TabIndex = 31
        Me.Label96.Text = "cm"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(347, 372)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(27, 13)
        Me.Label97.TabIndex = 30
        Me.Label97.Text = "s10:"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(347, 346)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(21, 13)
        Me.Label98.TabIndex = 30
        Me.Label98.Text = "s9:"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(204, 321)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(21, 13)
        Me.Label99.TabIndex = 28
        Me.Label99.Text = "cm"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.White
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Location = New System.Drawing.Point(376, 370)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(50, 20)
        Me.TextBox26.TabIndex = 29
        Me.TextBox26.Text = "C2s10"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.White
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox27.Location = New System.Drawing.Point(376, 344)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(50, 20)
        Me.TextBox27.TabIndex = 29
        Me.TextBox27.Text = "C2s9"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(427, 321)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(21, 13)
        Me.Label100.TabIndex = 28
        Me.Label100.Text = "cm"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(123, 319)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(22, 13)
        Me.Label101.TabIndex = 27
        Me.Label101.Text = "c3:"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(347, 320)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(21, 13)
        Me.Label102.TabIndex = 27
        Me.Label102.Text = "s8:"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.White
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox28.Location = New System.Drawing.Point(152, 317)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(50, 20)
        Me.TextBox28.TabIndex = 26
        Me.TextBox28.Text = "C2c3"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.White
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox29.Location = New System.Drawing.Point(376, 318)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(50, 20)
        Me.TextBox29.TabIndex = 26
        Me.TextBox29.Text = "C2s8"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(427, 295)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(21, 13)
        Me.Label103.TabIndex = 25
        Me.Label103.Text = "cm"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(347, 294)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(21, 13)
        Me.Label104.TabIndex = 24
        Me.Label104.Text = "s7:"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.White
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox30.Location = New System.Drawing.Point(376, 292)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(50, 20)
        Me.TextBox30.TabIndex = 23
        Me.TextBox30.Text = "C2s7"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(92, 267)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(21, 13)
        Me.Label105.TabIndex = 22
        Me.Label105.Text = "cm"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(236, 266)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(21, 13)
        Me.Label106.TabIndex = 21
        Me.Label106.Text = "s1:"
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.White
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox31.Location = New System.Drawing.Point(376, 265)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(50, 20)
        Me.TextBox31.TabIndex = 20
        Me.TextBox31.Text = "C2s6"
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.White
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox32.Location = New System.Drawing.Point(152, 264)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(50, 20)
        Me.TextBox32.TabIndex = 20
        Me.TextBox32.Text = "C2c1"
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.White
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox33.Location = New System.Drawing.Point(265, 264)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(50, 20)
        Me.TextBox33.TabIndex = 20
        Me.TextBox33.Text = "C2s1"
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(11, 266)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(23, 13)
        Me.Label107.TabIndex = 21
        Me.Label107.Text = "B1:"
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.White
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox34.Location = New System.Drawing.Point(40, 264)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(50, 20)
        Me.TextBox34.TabIndex = 20
        Me.TextBox34.Text = "C2B1"
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(452, 258)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 3
        Me.PictureBox8.TabStop = False
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.White
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox35.Location = New System.Drawing.Point(374, 268)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(50, 20)
        Me.TextBox35.TabIndex = 106
        Me.TextBox35.Text = "H:"
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T
        '
        Me.T.BackColor = System.Drawing.Color.White
        Me.T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T.Location = New System.Drawing.Point(39, 267)
        Me.T.Name = "T"
        Me.T.Size = New System.Drawing.Size(50, 20)
        Me.T.TabIndex = 87
        Me.T.Text = "TextBox42"
        Me.T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Wizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.Box1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NUOVA SEZIONE STANDARD"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Box1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
