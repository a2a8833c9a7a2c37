Partial Class wizard_strutture
    Inherits System.Windows.Forms.Form


    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wizard_strutture))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnGeneraIsostatica1 = New System.Windows.Forms.Button
        Me.txtIso1Q1k = New System.Windows.Forms.TextBox
        Me.txtIso1G2 = New System.Windows.Forms.TextBox
        Me.txtIso1G1 = New System.Windows.Forms.TextBox
        Me.txtIso1L = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCont1Q4 = New System.Windows.Forms.TextBox
        Me.txtCont1Q2 = New System.Windows.Forms.TextBox
        Me.btnGeneraContinua1 = New System.Windows.Forms.Button
        Me.txtCont1Q3 = New System.Windows.Forms.TextBox
        Me.txtCont1Q1 = New System.Windows.Forms.TextBox
        Me.txtCont1G2 = New System.Windows.Forms.TextBox
        Me.txtCont1G1 = New System.Windows.Forms.TextBox
        Me.txtCont1L4 = New System.Windows.Forms.TextBox
        Me.txtCont1L3 = New System.Windows.Forms.TextBox
        Me.txtCont1L2 = New System.Windows.Forms.TextBox
        Me.txtCont1L1 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtIper1H = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.txtIper1Q1k = New System.Windows.Forms.TextBox
        Me.txtIper1G2 = New System.Windows.Forms.TextBox
        Me.txtIper1G1 = New System.Windows.Forms.TextBox
        Me.txtIper1L = New System.Windows.Forms.TextBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.btnGeneraReticolareInglese = New System.Windows.Forms.Button
        Me.txtTR1_P = New System.Windows.Forms.TextBox
        Me.txtTR1_L = New System.Windows.Forms.TextBox
        Me.txtTR1_H = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.ComboSezione = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboMateriale = New System.Windows.Forms.ComboBox
        Me.RdbLEGNO = New System.Windows.Forms.RadioButton
        Me.RdbACCIAIO = New System.Windows.Forms.RadioButton
        Me.RdbCLS = New System.Windows.Forms.RadioButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.T = New System.Windows.Forms.TextBox
        Me.Pulsantiera = New System.Windows.Forms.TableLayoutPanel
        Me.btnSezioni = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.btnIsostatica = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.btnReticolare = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.btnEsci = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblstruttura = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Pulsantiera.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(248, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(707, 349)
        Me.TabControl1.TabIndex = 49
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(699, 317)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Trave isostatica"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.btnGeneraIsostatica1)
        Me.GroupBox3.Controls.Add(Me.txtIso1Q1k)
        Me.GroupBox3.Controls.Add(Me.txtIso1G2)
        Me.GroupBox3.Controls.Add(Me.txtIso1G1)
        Me.GroupBox3.Controls.Add(Me.txtIso1L)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(688, 309)
        Me.GroupBox3.TabIndex = 86
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Trave in semplice appoggio 1 (misure in m; carichi in kN/m)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(627, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 211
        Me.Label5.Text = "[kN/m]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(627, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 16)
        Me.Label4.TabIndex = 211
        Me.Label4.Text = "[kN/m]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(627, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 211
        Me.Label3.Text = "[kN/m]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(529, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 16)
        Me.Label2.TabIndex = 210
        Me.Label2.Text = "Q1k ="
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(536, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 210
        Me.Label1.Text = "G2 ="
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(536, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 16)
        Me.Label6.TabIndex = 210
        Me.Label6.Text = "G1 ="
        '
        'btnGeneraIsostatica1
        '
        Me.btnGeneraIsostatica1.BackColor = System.Drawing.SystemColors.Control
        Me.btnGeneraIsostatica1.Image = CType(resources.GetObject("btnGeneraIsostatica1.Image"), System.Drawing.Image)
        Me.btnGeneraIsostatica1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneraIsostatica1.Location = New System.Drawing.Point(592, 279)
        Me.btnGeneraIsostatica1.Name = "btnGeneraIsostatica1"
        Me.btnGeneraIsostatica1.Size = New System.Drawing.Size(92, 25)
        Me.btnGeneraIsostatica1.TabIndex = 207
        Me.btnGeneraIsostatica1.Text = "Genera"
        Me.btnGeneraIsostatica1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGeneraIsostatica1.UseVisualStyleBackColor = False
        '
        'txtIso1Q1k
        '
        Me.txtIso1Q1k.BackColor = System.Drawing.Color.Beige
        Me.txtIso1Q1k.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIso1Q1k.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIso1Q1k.Location = New System.Drawing.Point(574, 88)
        Me.txtIso1Q1k.Name = "txtIso1Q1k"
        Me.txtIso1Q1k.Size = New System.Drawing.Size(42, 22)
        Me.txtIso1Q1k.TabIndex = 91
        Me.txtIso1Q1k.Text = "Iso1Q1k"
        Me.txtIso1Q1k.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIso1G2
        '
        Me.txtIso1G2.BackColor = System.Drawing.Color.Beige
        Me.txtIso1G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIso1G2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIso1G2.Location = New System.Drawing.Point(574, 53)
        Me.txtIso1G2.Name = "txtIso1G2"
        Me.txtIso1G2.Size = New System.Drawing.Size(42, 22)
        Me.txtIso1G2.TabIndex = 91
        Me.txtIso1G2.Text = "Iso1G2"
        Me.txtIso1G2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIso1G1
        '
        Me.txtIso1G1.BackColor = System.Drawing.Color.Beige
        Me.txtIso1G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIso1G1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIso1G1.Location = New System.Drawing.Point(574, 18)
        Me.txtIso1G1.Name = "txtIso1G1"
        Me.txtIso1G1.Size = New System.Drawing.Size(42, 22)
        Me.txtIso1G1.TabIndex = 91
        Me.txtIso1G1.Text = "Iso1G1"
        Me.txtIso1G1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIso1L
        '
        Me.txtIso1L.BackColor = System.Drawing.Color.LightCyan
        Me.txtIso1L.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIso1L.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIso1L.Location = New System.Drawing.Point(245, 193)
        Me.txtIso1L.Name = "txtIso1L"
        Me.txtIso1L.Size = New System.Drawing.Size(40, 22)
        Me.txtIso1L.TabIndex = 86
        Me.txtIso1L.Text = "Iso1L"
        Me.txtIso1L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(508, 208)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(699, 317)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Mensola"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(270, 67)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(163, 159)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(699, 317)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Trave continua"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtCont1Q4)
        Me.GroupBox5.Controls.Add(Me.txtCont1Q2)
        Me.GroupBox5.Controls.Add(Me.btnGeneraContinua1)
        Me.GroupBox5.Controls.Add(Me.txtCont1Q3)
        Me.GroupBox5.Controls.Add(Me.txtCont1Q1)
        Me.GroupBox5.Controls.Add(Me.txtCont1G2)
        Me.GroupBox5.Controls.Add(Me.txtCont1G1)
        Me.GroupBox5.Controls.Add(Me.txtCont1L4)
        Me.GroupBox5.Controls.Add(Me.txtCont1L3)
        Me.GroupBox5.Controls.Add(Me.txtCont1L2)
        Me.GroupBox5.Controls.Add(Me.txtCont1L1)
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(693, 309)
        Me.GroupBox5.TabIndex = 87
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Trave continua 1 (misure in m; carichi in kN/m)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(442, 272)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 16)
        Me.Label25.TabIndex = 211
        Me.Label25.Text = "[kN/m]"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(273, 272)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 16)
        Me.Label21.TabIndex = 211
        Me.Label21.Text = "[kN/m]"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(442, 240)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 16)
        Me.Label24.TabIndex = 211
        Me.Label24.Text = "[kN/m]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(273, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 16)
        Me.Label14.TabIndex = 211
        Me.Label14.Text = "[kN/m]"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(103, 272)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 16)
        Me.Label15.TabIndex = 211
        Me.Label15.Text = "[kN/m]"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(103, 241)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 16)
        Me.Label16.TabIndex = 211
        Me.Label16.Text = "[kN/m]"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(344, 272)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 16)
        Me.Label23.TabIndex = 210
        Me.Label23.Text = "Q4k ="
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(175, 272)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 16)
        Me.Label20.TabIndex = 210
        Me.Label20.Text = "Q2k ="
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(344, 240)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 16)
        Me.Label22.TabIndex = 210
        Me.Label22.Text = "Q3k ="
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(175, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 16)
        Me.Label17.TabIndex = 210
        Me.Label17.Text = "Q1k ="
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 275)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 16)
        Me.Label18.TabIndex = 210
        Me.Label18.Text = "G2 ="
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 238)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 16)
        Me.Label19.TabIndex = 210
        Me.Label19.Text = "G1 ="
        '
        'txtCont1Q4
        '
        Me.txtCont1Q4.BackColor = System.Drawing.Color.Beige
        Me.txtCont1Q4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1Q4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1Q4.Location = New System.Drawing.Point(389, 269)
        Me.txtCont1Q4.Name = "txtCont1Q4"
        Me.txtCont1Q4.Size = New System.Drawing.Size(42, 22)
        Me.txtCont1Q4.TabIndex = 91
        Me.txtCont1Q4.Text = "Cont1Q4"
        Me.txtCont1Q4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1Q2
        '
        Me.txtCont1Q2.BackColor = System.Drawing.Color.Beige
        Me.txtCont1Q2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1Q2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1Q2.Location = New System.Drawing.Point(220, 269)
        Me.txtCont1Q2.Name = "txtCont1Q2"
        Me.txtCont1Q2.Size = New System.Drawing.Size(42, 22)
        Me.txtCont1Q2.TabIndex = 91
        Me.txtCont1Q2.Text = "Cont1Q2"
        Me.txtCont1Q2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnGeneraContinua1
        '
        Me.btnGeneraContinua1.BackColor = System.Drawing.SystemColors.Control
        Me.btnGeneraContinua1.Image = CType(resources.GetObject("btnGeneraContinua1.Image"), System.Drawing.Image)
        Me.btnGeneraContinua1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneraContinua1.Location = New System.Drawing.Point(592, 279)
        Me.btnGeneraContinua1.Name = "btnGeneraContinua1"
        Me.btnGeneraContinua1.Size = New System.Drawing.Size(92, 25)
        Me.btnGeneraContinua1.TabIndex = 207
        Me.btnGeneraContinua1.Text = "Genera"
        Me.btnGeneraContinua1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGeneraContinua1.UseVisualStyleBackColor = False
        '
        'txtCont1Q3
        '
        Me.txtCont1Q3.BackColor = System.Drawing.Color.Beige
        Me.txtCont1Q3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1Q3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1Q3.Location = New System.Drawing.Point(389, 237)
        Me.txtCont1Q3.Name = "txtCont1Q3"
        Me.txtCont1Q3.Size = New System.Drawing.Size(42, 22)
        Me.txtCont1Q3.TabIndex = 91
        Me.txtCont1Q3.Text = "Cont1Q3"
        Me.txtCont1Q3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1Q1
        '
        Me.txtCont1Q1.BackColor = System.Drawing.Color.Beige
        Me.txtCont1Q1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1Q1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1Q1.Location = New System.Drawing.Point(220, 237)
        Me.txtCont1Q1.Name = "txtCont1Q1"
        Me.txtCont1Q1.Size = New System.Drawing.Size(42, 22)
        Me.txtCont1Q1.TabIndex = 91
        Me.txtCont1Q1.Text = "Cont1Q1"
        Me.txtCont1Q1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1G2
        '
        Me.txtCont1G2.BackColor = System.Drawing.Color.Beige
        Me.txtCont1G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1G2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1G2.Location = New System.Drawing.Point(50, 272)
        Me.txtCont1G2.Name = "txtCont1G2"
        Me.txtCont1G2.Size = New System.Drawing.Size(42, 22)
        Me.txtCont1G2.TabIndex = 91
        Me.txtCont1G2.Text = "Cont1G2"
        Me.txtCont1G2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1G1
        '
        Me.txtCont1G1.BackColor = System.Drawing.Color.Beige
        Me.txtCont1G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1G1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1G1.Location = New System.Drawing.Point(50, 237)
        Me.txtCont1G1.Name = "txtCont1G1"
        Me.txtCont1G1.Size = New System.Drawing.Size(42, 22)
        Me.txtCont1G1.TabIndex = 91
        Me.txtCont1G1.Text = "Cont1G1"
        Me.txtCont1G1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1L4
        '
        Me.txtCont1L4.BackColor = System.Drawing.Color.LightCyan
        Me.txtCont1L4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1L4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1L4.Location = New System.Drawing.Point(611, 194)
        Me.txtCont1L4.Name = "txtCont1L4"
        Me.txtCont1L4.Size = New System.Drawing.Size(40, 22)
        Me.txtCont1L4.TabIndex = 86
        Me.txtCont1L4.Text = "Cont1L4"
        Me.txtCont1L4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1L3
        '
        Me.txtCont1L3.BackColor = System.Drawing.Color.LightCyan
        Me.txtCont1L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1L3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1L3.Location = New System.Drawing.Point(455, 194)
        Me.txtCont1L3.Name = "txtCont1L3"
        Me.txtCont1L3.Size = New System.Drawing.Size(40, 22)
        Me.txtCont1L3.TabIndex = 86
        Me.txtCont1L3.Text = "Cont1L3"
        Me.txtCont1L3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1L2
        '
        Me.txtCont1L2.BackColor = System.Drawing.Color.LightCyan
        Me.txtCont1L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1L2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1L2.Location = New System.Drawing.Point(200, 194)
        Me.txtCont1L2.Name = "txtCont1L2"
        Me.txtCont1L2.Size = New System.Drawing.Size(40, 22)
        Me.txtCont1L2.TabIndex = 86
        Me.txtCont1L2.Text = "Cont1L2"
        Me.txtCont1L2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCont1L1
        '
        Me.txtCont1L1.BackColor = System.Drawing.Color.LightCyan
        Me.txtCont1L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCont1L1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont1L1.Location = New System.Drawing.Point(37, 194)
        Me.txtCont1L1.Name = "txtCont1L1"
        Me.txtCont1L1.Size = New System.Drawing.Size(40, 22)
        Me.txtCont1L1.TabIndex = 86
        Me.txtCont1L1.Text = "Cont1L1"
        Me.txtCont1L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(8, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(675, 208)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(699, 317)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Portale"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtIper1H)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.txtIper1Q1k)
        Me.GroupBox4.Controls.Add(Me.txtIper1G2)
        Me.GroupBox4.Controls.Add(Me.txtIper1G1)
        Me.GroupBox4.Controls.Add(Me.txtIper1L)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(693, 309)
        Me.GroupBox4.TabIndex = 87
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Portale 1 (misure in m; carichi in kN/m)"
        '
        'txtIper1H
        '
        Me.txtIper1H.BackColor = System.Drawing.Color.LightCyan
        Me.txtIper1H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIper1H.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIper1H.Location = New System.Drawing.Point(9, 180)
        Me.txtIper1H.Name = "txtIper1H"
        Me.txtIper1H.Size = New System.Drawing.Size(40, 22)
        Me.txtIper1H.TabIndex = 212
        Me.txtIper1H.Text = "Iper1H"
        Me.txtIper1H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(627, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 16)
        Me.Label8.TabIndex = 211
        Me.Label8.Text = "[kN/m]"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(627, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 16)
        Me.Label9.TabIndex = 211
        Me.Label9.Text = "[kN/m]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(627, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 16)
        Me.Label10.TabIndex = 211
        Me.Label10.Text = "[kN/m]"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(529, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 16)
        Me.Label11.TabIndex = 210
        Me.Label11.Text = "Q1k ="
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(536, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 16)
        Me.Label12.TabIndex = 210
        Me.Label12.Text = "G2 ="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(536, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 16)
        Me.Label13.TabIndex = 210
        Me.Label13.Text = "G1 ="
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(592, 279)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(92, 25)
        Me.Button8.TabIndex = 207
        Me.Button8.Text = "Genera"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = False
        '
        'txtIper1Q1k
        '
        Me.txtIper1Q1k.BackColor = System.Drawing.Color.Beige
        Me.txtIper1Q1k.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIper1Q1k.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIper1Q1k.Location = New System.Drawing.Point(574, 88)
        Me.txtIper1Q1k.Name = "txtIper1Q1k"
        Me.txtIper1Q1k.Size = New System.Drawing.Size(42, 22)
        Me.txtIper1Q1k.TabIndex = 91
        Me.txtIper1Q1k.Text = "Iper1Q1k"
        Me.txtIper1Q1k.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIper1G2
        '
        Me.txtIper1G2.BackColor = System.Drawing.Color.Beige
        Me.txtIper1G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIper1G2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIper1G2.Location = New System.Drawing.Point(574, 53)
        Me.txtIper1G2.Name = "txtIper1G2"
        Me.txtIper1G2.Size = New System.Drawing.Size(42, 22)
        Me.txtIper1G2.TabIndex = 91
        Me.txtIper1G2.Text = "Iper1G2"
        Me.txtIper1G2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIper1G1
        '
        Me.txtIper1G1.BackColor = System.Drawing.Color.Beige
        Me.txtIper1G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIper1G1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIper1G1.Location = New System.Drawing.Point(574, 18)
        Me.txtIper1G1.Name = "txtIper1G1"
        Me.txtIper1G1.Size = New System.Drawing.Size(42, 22)
        Me.txtIper1G1.TabIndex = 91
        Me.txtIper1G1.Text = "Iper1G1"
        Me.txtIper1G1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIper1L
        '
        Me.txtIper1L.BackColor = System.Drawing.Color.LightCyan
        Me.txtIper1L.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIper1L.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIper1L.Location = New System.Drawing.Point(253, 267)
        Me.txtIper1L.Name = "txtIper1L"
        Me.txtIper1L.Size = New System.Drawing.Size(40, 22)
        Me.txtIper1L.TabIndex = 86
        Me.txtIper1L.Text = "Iper1L"
        Me.txtIper1L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(4, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(508, 286)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 28)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(699, 317)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Trave reticolare"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label187)
        Me.GroupBox1.Controls.Add(Me.Label186)
        Me.GroupBox1.Controls.Add(Me.Label185)
        Me.GroupBox1.Controls.Add(Me.Label184)
        Me.GroupBox1.Controls.Add(Me.Label183)
        Me.GroupBox1.Controls.Add(Me.Label182)
        Me.GroupBox1.Controls.Add(Me.Label181)
        Me.GroupBox1.Controls.Add(Me.Label175)
        Me.GroupBox1.Controls.Add(Me.btnGeneraReticolareInglese)
        Me.GroupBox1.Controls.Add(Me.txtTR1_P)
        Me.GroupBox1.Controls.Add(Me.txtTR1_L)
        Me.GroupBox1.Controls.Add(Me.txtTR1_H)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(693, 311)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Capriata all'inglese (misure in m; forze in kN)"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.BackColor = System.Drawing.SystemColors.Control
        Me.Label187.Location = New System.Drawing.Point(547, 75)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(15, 16)
        Me.Label187.TabIndex = 215
        Me.Label187.Text = "P"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.BackColor = System.Drawing.SystemColors.Control
        Me.Label186.Location = New System.Drawing.Point(452, 38)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(15, 16)
        Me.Label186.TabIndex = 214
        Me.Label186.Text = "P"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.SystemColors.Control
        Me.Label185.Location = New System.Drawing.Point(371, 21)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(15, 16)
        Me.Label185.TabIndex = 213
        Me.Label185.Text = "P"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.SystemColors.Control
        Me.Label184.Location = New System.Drawing.Point(265, 38)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(15, 16)
        Me.Label184.TabIndex = 212
        Me.Label184.Text = "P"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.SystemColors.Control
        Me.Label183.Location = New System.Drawing.Point(170, 76)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(15, 16)
        Me.Label183.TabIndex = 211
        Me.Label183.Text = "P"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(7, 276)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(52, 16)
        Me.Label182.TabIndex = 210
        Me.Label182.Text = "P = [kN]"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.SystemColors.Control
        Me.Label181.Location = New System.Drawing.Point(641, 114)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(28, 16)
        Me.Label181.TabIndex = 209
        Me.Label181.Text = "P/2"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.SystemColors.Control
        Me.Label175.Location = New System.Drawing.Point(63, 114)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(28, 16)
        Me.Label175.TabIndex = 208
        Me.Label175.Text = "P/2"
        '
        'btnGeneraReticolareInglese
        '
        Me.btnGeneraReticolareInglese.BackColor = System.Drawing.SystemColors.Control
        Me.btnGeneraReticolareInglese.Image = CType(resources.GetObject("btnGeneraReticolareInglese.Image"), System.Drawing.Image)
        Me.btnGeneraReticolareInglese.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneraReticolareInglese.Location = New System.Drawing.Point(592, 279)
        Me.btnGeneraReticolareInglese.Name = "btnGeneraReticolareInglese"
        Me.btnGeneraReticolareInglese.Size = New System.Drawing.Size(92, 25)
        Me.btnGeneraReticolareInglese.TabIndex = 207
        Me.btnGeneraReticolareInglese.Text = "Genera"
        Me.btnGeneraReticolareInglese.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGeneraReticolareInglese.UseVisualStyleBackColor = False
        '
        'txtTR1_P
        '
        Me.txtTR1_P.BackColor = System.Drawing.Color.Beige
        Me.txtTR1_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTR1_P.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTR1_P.Location = New System.Drawing.Point(60, 274)
        Me.txtTR1_P.Name = "txtTR1_P"
        Me.txtTR1_P.Size = New System.Drawing.Size(47, 22)
        Me.txtTR1_P.TabIndex = 91
        Me.txtTR1_P.Text = "TR1_P"
        Me.txtTR1_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTR1_L
        '
        Me.txtTR1_L.BackColor = System.Drawing.Color.LightCyan
        Me.txtTR1_L.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTR1_L.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTR1_L.Location = New System.Drawing.Point(350, 235)
        Me.txtTR1_L.Name = "txtTR1_L"
        Me.txtTR1_L.Size = New System.Drawing.Size(40, 22)
        Me.txtTR1_L.TabIndex = 86
        Me.txtTR1_L.Text = "TR1_L"
        Me.txtTR1_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTR1_H
        '
        Me.txtTR1_H.BackColor = System.Drawing.Color.LightCyan
        Me.txtTR1_H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTR1_H.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTR1_H.Location = New System.Drawing.Point(10, 125)
        Me.txtTR1_H.Name = "txtTR1_H"
        Me.txtTR1_H.Size = New System.Drawing.Size(40, 22)
        Me.txtTR1_H.TabIndex = 72
        Me.txtTR1_H.Text = "TR1_H"
        Me.txtTR1_H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(4, 17)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(679, 251)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(441, 19)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(52, 15)
        Me.Label113.TabIndex = 95
        Me.Label113.Text = "Sezione:"
        '
        'ComboSezione
        '
        Me.ComboSezione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSezione.FormattingEnabled = True
        Me.ComboSezione.Location = New System.Drawing.Point(503, 15)
        Me.ComboSezione.Name = "ComboSezione"
        Me.ComboSezione.Size = New System.Drawing.Size(193, 23)
        Me.ComboSezione.TabIndex = 94
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ComboMateriale)
        Me.GroupBox2.Controls.Add(Me.RdbLEGNO)
        Me.GroupBox2.Controls.Add(Me.RdbACCIAIO)
        Me.GroupBox2.Controls.Add(Me.RdbCLS)
        Me.GroupBox2.Controls.Add(Me.ComboSezione)
        Me.GroupBox2.Controls.Add(Me.Label113)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(251, 476)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(702, 76)
        Me.GroupBox2.TabIndex = 216
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Materiale"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(441, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 15)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "Materiale:"
        '
        'ComboMateriale
        '
        Me.ComboMateriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMateriale.FormattingEnabled = True
        Me.ComboMateriale.Location = New System.Drawing.Point(503, 47)
        Me.ComboMateriale.Name = "ComboMateriale"
        Me.ComboMateriale.Size = New System.Drawing.Size(193, 23)
        Me.ComboMateriale.TabIndex = 95
        '
        'RdbLEGNO
        '
        Me.RdbLEGNO.Enabled = False
        Me.RdbLEGNO.Image = CType(resources.GetObject("RdbLEGNO.Image"), System.Drawing.Image)
        Me.RdbLEGNO.Location = New System.Drawing.Point(301, 19)
        Me.RdbLEGNO.Name = "RdbLEGNO"
        Me.RdbLEGNO.Size = New System.Drawing.Size(118, 40)
        Me.RdbLEGNO.TabIndex = 3
        Me.RdbLEGNO.TabStop = True
        Me.RdbLEGNO.Text = "Legno"
        Me.RdbLEGNO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RdbLEGNO.UseVisualStyleBackColor = True
        Me.RdbLEGNO.Visible = False
        '
        'RdbACCIAIO
        '
        Me.RdbACCIAIO.Checked = True
        Me.RdbACCIAIO.Image = CType(resources.GetObject("RdbACCIAIO.Image"), System.Drawing.Image)
        Me.RdbACCIAIO.Location = New System.Drawing.Point(157, 19)
        Me.RdbACCIAIO.Name = "RdbACCIAIO"
        Me.RdbACCIAIO.Size = New System.Drawing.Size(133, 40)
        Me.RdbACCIAIO.TabIndex = 2
        Me.RdbACCIAIO.TabStop = True
        Me.RdbACCIAIO.Text = "Acciaio"
        Me.RdbACCIAIO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RdbACCIAIO.UseVisualStyleBackColor = True
        '
        'RdbCLS
        '
        Me.RdbCLS.Image = CType(resources.GetObject("RdbCLS.Image"), System.Drawing.Image)
        Me.RdbCLS.Location = New System.Drawing.Point(13, 19)
        Me.RdbCLS.Name = "RdbCLS"
        Me.RdbCLS.Size = New System.Drawing.Size(133, 40)
        Me.RdbCLS.TabIndex = 1
        Me.RdbCLS.Text = "Calcestruzzo"
        Me.RdbCLS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RdbCLS.UseVisualStyleBackColor = True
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
        Me.ImageList1.Images.SetKeyName(6, "CA.png")
        Me.ImageList1.Images.SetKeyName(7, "STEEL.png")
        Me.ImageList1.Images.SetKeyName(8, "LEGNO.png")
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
        'Pulsantiera
        '
        Me.Pulsantiera.AutoSize = True
        Me.Pulsantiera.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Pulsantiera.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Pulsantiera.ColumnCount = 2
        Me.Pulsantiera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 132.0!))
        Me.Pulsantiera.Controls.Add(Me.btnReticolare, 1, 2)
        Me.Pulsantiera.Controls.Add(Me.Button3, 0, 2)
        Me.Pulsantiera.Controls.Add(Me.Button2, 1, 1)
        Me.Pulsantiera.Controls.Add(Me.Button4, 0, 1)
        Me.Pulsantiera.Controls.Add(Me.btnIsostatica, 1, 0)
        Me.Pulsantiera.Controls.Add(Me.btnSezioni, 0, 0)
        Me.Pulsantiera.Controls.Add(Me.Button7, 0, 3)
        Me.Pulsantiera.Controls.Add(Me.Button1, 1, 3)
        Me.Pulsantiera.Controls.Add(Me.Button5, 0, 4)
        Me.Pulsantiera.Controls.Add(Me.btnEsci, 1, 4)
        Me.Pulsantiera.Dock = System.Windows.Forms.DockStyle.Left
        Me.Pulsantiera.Location = New System.Drawing.Point(0, 0)
        Me.Pulsantiera.Name = "Pulsantiera"
        Me.Pulsantiera.RowCount = 7
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Pulsantiera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Pulsantiera.Size = New System.Drawing.Size(245, 556)
        Me.Pulsantiera.TabIndex = 211
        '
        'btnSezioni
        '
        Me.btnSezioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSezioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSezioni.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSezioni.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnSezioni.Image = CType(resources.GetObject("btnSezioni.Image"), System.Drawing.Image)
        Me.btnSezioni.Location = New System.Drawing.Point(4, 4)
        Me.btnSezioni.Name = "btnSezioni"
        Me.btnSezioni.Size = New System.Drawing.Size(104, 104)
        Me.btnSezioni.TabIndex = 213
        Me.btnSezioni.Text = "Gestione sezioni"
        Me.btnSezioni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSezioni.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(4, 226)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 104)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Portale"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnIsostatica
        '
        Me.btnIsostatica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIsostatica.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIsostatica.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnIsostatica.Image = CType(resources.GetObject("btnIsostatica.Image"), System.Drawing.Image)
        Me.btnIsostatica.Location = New System.Drawing.Point(115, 4)
        Me.btnIsostatica.Name = "btnIsostatica"
        Me.btnIsostatica.Size = New System.Drawing.Size(126, 104)
        Me.btnIsostatica.TabIndex = 1
        Me.btnIsostatica.Text = "Trave isostatica"
        Me.btnIsostatica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnIsostatica.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(115, 115)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 104)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Trave continua"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(4, 115)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(104, 104)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Mensola"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'btnReticolare
        '
        Me.btnReticolare.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReticolare.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReticolare.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnReticolare.Image = CType(resources.GetObject("btnReticolare.Image"), System.Drawing.Image)
        Me.btnReticolare.Location = New System.Drawing.Point(115, 226)
        Me.btnReticolare.Name = "btnReticolare"
        Me.btnReticolare.Size = New System.Drawing.Size(126, 104)
        Me.btnReticolare.TabIndex = 0
        Me.btnReticolare.Text = "Trave reticolare"
        Me.btnReticolare.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnReticolare.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.[Stretch]
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Location = New System.Drawing.Point(115, 337)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 104)
        Me.Button1.TabIndex = 214
        Me.Button1.Text = "Acciaio da cemento armato"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.[Stretch]
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button5.Location = New System.Drawing.Point(4, 448)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 104)
        Me.Button5.TabIndex = 218
        Me.Button5.Text = "Acciaio da carpenteria"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.[Stretch]
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button7.Location = New System.Drawing.Point(4, 337)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(104, 104)
        Me.Button7.TabIndex = 217
        Me.Button7.Text = "Calcestruzzo"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button7.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnEsci.Image = CType(resources.GetObject("btnEsci.Image"), System.Drawing.Image)
        Me.btnEsci.Location = New System.Drawing.Point(115, 448)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(126, 104)
        Me.btnEsci.TabIndex = 209
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblstruttura)
        Me.Panel1.Location = New System.Drawing.Point(252, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(699, 28)
        Me.Panel1.TabIndex = 212
        '
        'lblstruttura
        '
        Me.lblstruttura.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lblstruttura.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstruttura.ForeColor = System.Drawing.Color.Yellow
        Me.lblstruttura.Location = New System.Drawing.Point(4, 3)
        Me.lblstruttura.Name = "lblstruttura"
        Me.lblstruttura.Size = New System.Drawing.Size(692, 22)
        Me.lblstruttura.TabIndex = 0
        Me.lblstruttura.Text = "Nome struttura"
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
        'wizard_strutture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 556)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Pulsantiera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "wizard_strutture"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TIPOLOGIA STRUTTURALE"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Pulsantiera.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
