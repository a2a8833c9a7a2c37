<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Impostazioni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Impostazioni))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Umin = New System.Windows.Forms.TextBox()
        Me.Umax = New System.Windows.Forms.TextBox()
        Me.TrackU = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MOMmin = New System.Windows.Forms.TextBox()
        Me.FORZEmin = New System.Windows.Forms.TextBox()
        Me.MOMmax = New System.Windows.Forms.TextBox()
        Me.FORZEmax = New System.Windows.Forms.TextBox()
        Me.TrackMOM = New System.Windows.Forms.TrackBar()
        Me.TrackFORZE = New System.Windows.Forms.TrackBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.carichiMIN = New System.Windows.Forms.TextBox()
        Me.carichiMAX = New System.Windows.Forms.TextBox()
        Me.nodiMIN = New System.Windows.Forms.TextBox()
        Me.TrackCARICHI = New System.Windows.Forms.TrackBar()
        Me.nodiMAX = New System.Windows.Forms.TextBox()
        Me.TrackNODI = New System.Windows.Forms.TrackBar()
        Me.TrackPunti = New System.Windows.Forms.TrackBar()
        Me.PuntiMax = New System.Windows.Forms.TextBox()
        Me.PuntiMin = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LblPunti = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblScritte = New System.Windows.Forms.Label()
        Me.RisultatiMin = New System.Windows.Forms.TextBox()
        Me.RisultatiMax = New System.Windows.Forms.TextBox()
        Me.TrackRisultati = New System.Windows.Forms.TrackBar()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackMOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackFORZE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackCARICHI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackNODI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackPunti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackRisultati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Umin)
        Me.GroupBox1.Controls.Add(Me.Umax)
        Me.GroupBox1.Controls.Add(Me.TrackU)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.MOMmin)
        Me.GroupBox1.Controls.Add(Me.FORZEmin)
        Me.GroupBox1.Controls.Add(Me.MOMmax)
        Me.GroupBox1.Controls.Add(Me.FORZEmax)
        Me.GroupBox1.Controls.Add(Me.TrackMOM)
        Me.GroupBox1.Controls.Add(Me.TrackFORZE)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(218, 276)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fattori di scala"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(127, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "SPOSTAMENTI"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Umin
        '
        Me.Umin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Umin.Location = New System.Drawing.Point(145, 223)
        Me.Umin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Umin.Name = "Umin"
        Me.Umin.Size = New System.Drawing.Size(35, 18)
        Me.Umin.TabIndex = 4
        Me.Umin.Text = "MIN"
        Me.Umin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Umax
        '
        Me.Umax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Umax.Location = New System.Drawing.Point(145, 23)
        Me.Umax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Umax.Name = "Umax"
        Me.Umax.Size = New System.Drawing.Size(35, 18)
        Me.Umax.TabIndex = 3
        Me.Umax.Text = "MAX"
        Me.Umax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackU
        '
        Me.TrackU.AutoSize = False
        Me.TrackU.BackColor = System.Drawing.SystemColors.Control
        Me.TrackU.LargeChange = 1
        Me.TrackU.Location = New System.Drawing.Point(145, 44)
        Me.TrackU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackU.Maximum = 20
        Me.TrackU.Name = "TrackU"
        Me.TrackU.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackU.Size = New System.Drawing.Size(35, 171)
        Me.TrackU.TabIndex = 5
        Me.TrackU.TabStop = False
        Me.TrackU.TickFrequency = 10
        Me.TrackU.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(63, 254)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "MOMENTI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 254)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "FORZE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MOMmin
        '
        Me.MOMmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MOMmin.Location = New System.Drawing.Point(80, 223)
        Me.MOMmin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MOMmin.Name = "MOMmin"
        Me.MOMmin.Size = New System.Drawing.Size(35, 18)
        Me.MOMmin.TabIndex = 1
        Me.MOMmin.Text = "MIN"
        Me.MOMmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FORZEmin
        '
        Me.FORZEmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FORZEmin.Location = New System.Drawing.Point(13, 223)
        Me.FORZEmin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FORZEmin.Name = "FORZEmin"
        Me.FORZEmin.Size = New System.Drawing.Size(35, 18)
        Me.FORZEmin.TabIndex = 1
        Me.FORZEmin.Text = "MIN"
        Me.FORZEmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MOMmax
        '
        Me.MOMmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MOMmax.Location = New System.Drawing.Point(80, 23)
        Me.MOMmax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MOMmax.Name = "MOMmax"
        Me.MOMmax.Size = New System.Drawing.Size(35, 18)
        Me.MOMmax.TabIndex = 1
        Me.MOMmax.Text = "MAX"
        Me.MOMmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FORZEmax
        '
        Me.FORZEmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FORZEmax.Location = New System.Drawing.Point(13, 23)
        Me.FORZEmax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FORZEmax.Name = "FORZEmax"
        Me.FORZEmax.Size = New System.Drawing.Size(35, 18)
        Me.FORZEmax.TabIndex = 1
        Me.FORZEmax.Text = "MAX"
        Me.FORZEmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackMOM
        '
        Me.TrackMOM.AutoSize = False
        Me.TrackMOM.BackColor = System.Drawing.SystemColors.Control
        Me.TrackMOM.LargeChange = 1
        Me.TrackMOM.Location = New System.Drawing.Point(80, 44)
        Me.TrackMOM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackMOM.Maximum = 20
        Me.TrackMOM.Name = "TrackMOM"
        Me.TrackMOM.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackMOM.Size = New System.Drawing.Size(35, 171)
        Me.TrackMOM.TabIndex = 2
        Me.TrackMOM.TabStop = False
        Me.TrackMOM.TickFrequency = 10
        Me.TrackMOM.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'TrackFORZE
        '
        Me.TrackFORZE.AutoSize = False
        Me.TrackFORZE.BackColor = System.Drawing.SystemColors.Control
        Me.TrackFORZE.LargeChange = 1
        Me.TrackFORZE.Location = New System.Drawing.Point(13, 44)
        Me.TrackFORZE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackFORZE.Maximum = 20
        Me.TrackFORZE.Name = "TrackFORZE"
        Me.TrackFORZE.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackFORZE.Size = New System.Drawing.Size(35, 171)
        Me.TrackFORZE.TabIndex = 1
        Me.TrackFORZE.TabStop = False
        Me.TrackFORZE.TickFrequency = 10
        Me.TrackFORZE.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.carichiMIN)
        Me.GroupBox2.Controls.Add(Me.carichiMAX)
        Me.GroupBox2.Controls.Add(Me.nodiMIN)
        Me.GroupBox2.Controls.Add(Me.TrackCARICHI)
        Me.GroupBox2.Controls.Add(Me.nodiMAX)
        Me.GroupBox2.Controls.Add(Me.TrackNODI)
        Me.GroupBox2.Location = New System.Drawing.Point(229, 6)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(258, 119)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dimensioni caratteri"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(110, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "CARICHI"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(118, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "ELEMENTI"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'carichiMIN
        '
        Me.carichiMIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.carichiMIN.Location = New System.Drawing.Point(17, 87)
        Me.carichiMIN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.carichiMIN.Name = "carichiMIN"
        Me.carichiMIN.Size = New System.Drawing.Size(35, 18)
        Me.carichiMIN.TabIndex = 1
        Me.carichiMIN.Text = "MIN"
        Me.carichiMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'carichiMAX
        '
        Me.carichiMAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.carichiMAX.Location = New System.Drawing.Point(209, 87)
        Me.carichiMAX.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.carichiMAX.Name = "carichiMAX"
        Me.carichiMAX.Size = New System.Drawing.Size(35, 18)
        Me.carichiMAX.TabIndex = 1
        Me.carichiMAX.Text = "MAX"
        Me.carichiMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nodiMIN
        '
        Me.nodiMIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nodiMIN.Location = New System.Drawing.Point(17, 38)
        Me.nodiMIN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nodiMIN.Name = "nodiMIN"
        Me.nodiMIN.Size = New System.Drawing.Size(35, 18)
        Me.nodiMIN.TabIndex = 1
        Me.nodiMIN.Text = "MIN"
        Me.nodiMIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackCARICHI
        '
        Me.TrackCARICHI.AutoSize = False
        Me.TrackCARICHI.BackColor = System.Drawing.SystemColors.Control
        Me.TrackCARICHI.LargeChange = 1
        Me.TrackCARICHI.Location = New System.Drawing.Point(56, 81)
        Me.TrackCARICHI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackCARICHI.Maximum = 20
        Me.TrackCARICHI.Name = "TrackCARICHI"
        Me.TrackCARICHI.Size = New System.Drawing.Size(148, 30)
        Me.TrackCARICHI.TabIndex = 0
        Me.TrackCARICHI.TabStop = False
        Me.TrackCARICHI.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'nodiMAX
        '
        Me.nodiMAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nodiMAX.Location = New System.Drawing.Point(209, 38)
        Me.nodiMAX.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nodiMAX.Name = "nodiMAX"
        Me.nodiMAX.Size = New System.Drawing.Size(35, 18)
        Me.nodiMAX.TabIndex = 1
        Me.nodiMAX.Text = "MAX"
        Me.nodiMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackNODI
        '
        Me.TrackNODI.AutoSize = False
        Me.TrackNODI.BackColor = System.Drawing.SystemColors.Control
        Me.TrackNODI.LargeChange = 1
        Me.TrackNODI.Location = New System.Drawing.Point(56, 32)
        Me.TrackNODI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackNODI.Maximum = 20
        Me.TrackNODI.Name = "TrackNODI"
        Me.TrackNODI.Size = New System.Drawing.Size(148, 57)
        Me.TrackNODI.TabIndex = 0
        Me.TrackNODI.TabStop = False
        Me.TrackNODI.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'TrackPunti
        '
        Me.TrackPunti.AutoSize = False
        Me.TrackPunti.BackColor = System.Drawing.SystemColors.Control
        Me.TrackPunti.LargeChange = 1
        Me.TrackPunti.Location = New System.Drawing.Point(56, 29)
        Me.TrackPunti.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackPunti.Maximum = 20
        Me.TrackPunti.Name = "TrackPunti"
        Me.TrackPunti.Size = New System.Drawing.Size(148, 29)
        Me.TrackPunti.TabIndex = 0
        Me.TrackPunti.TabStop = False
        Me.TrackPunti.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'PuntiMax
        '
        Me.PuntiMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuntiMax.Location = New System.Drawing.Point(209, 38)
        Me.PuntiMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PuntiMax.Name = "PuntiMax"
        Me.PuntiMax.Size = New System.Drawing.Size(35, 18)
        Me.PuntiMax.TabIndex = 1
        Me.PuntiMax.Text = "MAX"
        Me.PuntiMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PuntiMin
        '
        Me.PuntiMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuntiMin.Location = New System.Drawing.Point(17, 38)
        Me.PuntiMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PuntiMin.Name = "PuntiMin"
        Me.PuntiMin.Size = New System.Drawing.Size(35, 18)
        Me.PuntiMin.TabIndex = 1
        Me.PuntiMin.Text = "MIN"
        Me.PuntiMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LblPunti)
        Me.GroupBox3.Controls.Add(Me.PuntiMin)
        Me.GroupBox3.Controls.Add(Me.PuntiMax)
        Me.GroupBox3.Controls.Add(Me.TrackPunti)
        Me.GroupBox3.Location = New System.Drawing.Point(229, 125)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(258, 71)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Punti di calcolo diagrammi"
        '
        'LblPunti
        '
        Me.LblPunti.AutoSize = True
        Me.LblPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPunti.ForeColor = System.Drawing.Color.Blue
        Me.LblPunti.Location = New System.Drawing.Point(234, 13)
        Me.LblPunti.Name = "LblPunti"
        Me.LblPunti.Size = New System.Drawing.Size(16, 12)
        Me.LblPunti.TabIndex = 7
        Me.LblPunti.Text = "n°"
        Me.LblPunti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblScritte)
        Me.GroupBox4.Controls.Add(Me.RisultatiMin)
        Me.GroupBox4.Controls.Add(Me.RisultatiMax)
        Me.GroupBox4.Controls.Add(Me.TrackRisultati)
        Me.GroupBox4.Location = New System.Drawing.Point(229, 204)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(258, 78)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Punti di visualizzazione risultati"
        '
        'lblScritte
        '
        Me.lblScritte.AutoSize = True
        Me.lblScritte.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScritte.ForeColor = System.Drawing.Color.Blue
        Me.lblScritte.Location = New System.Drawing.Point(234, 13)
        Me.lblScritte.Name = "lblScritte"
        Me.lblScritte.Size = New System.Drawing.Size(16, 12)
        Me.lblScritte.TabIndex = 7
        Me.lblScritte.Text = "n°"
        Me.lblScritte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RisultatiMin
        '
        Me.RisultatiMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RisultatiMin.Location = New System.Drawing.Point(17, 38)
        Me.RisultatiMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RisultatiMin.Name = "RisultatiMin"
        Me.RisultatiMin.Size = New System.Drawing.Size(35, 18)
        Me.RisultatiMin.TabIndex = 1
        Me.RisultatiMin.Text = "MIN"
        Me.RisultatiMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RisultatiMax
        '
        Me.RisultatiMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RisultatiMax.Location = New System.Drawing.Point(209, 38)
        Me.RisultatiMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RisultatiMax.Name = "RisultatiMax"
        Me.RisultatiMax.Size = New System.Drawing.Size(35, 18)
        Me.RisultatiMax.TabIndex = 1
        Me.RisultatiMax.Text = "MAX"
        Me.RisultatiMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackRisultati
        '
        Me.TrackRisultati.AutoSize = False
        Me.TrackRisultati.BackColor = System.Drawing.SystemColors.Control
        Me.TrackRisultati.LargeChange = 1
        Me.TrackRisultati.Location = New System.Drawing.Point(56, 29)
        Me.TrackRisultati.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackRisultati.Maximum = 20
        Me.TrackRisultati.Name = "TrackRisultati"
        Me.TrackRisultati.Size = New System.Drawing.Size(148, 29)
        Me.TrackRisultati.TabIndex = 0
        Me.TrackRisultati.TabStop = False
        Me.TrackRisultati.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Impostazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 286)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Impostazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackMOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackFORZE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackCARICHI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackNODI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackPunti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackRisultati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MOMmin As System.Windows.Forms.TextBox
    Friend WithEvents FORZEmin As System.Windows.Forms.TextBox
    Friend WithEvents MOMmax As System.Windows.Forms.TextBox
    Friend WithEvents FORZEmax As System.Windows.Forms.TextBox
    Friend WithEvents TrackMOM As System.Windows.Forms.TrackBar
    Friend WithEvents TrackFORZE As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents carichiMIN As System.Windows.Forms.TextBox
    Friend WithEvents carichiMAX As System.Windows.Forms.TextBox
    Friend WithEvents nodiMIN As System.Windows.Forms.TextBox
    Friend WithEvents TrackCARICHI As System.Windows.Forms.TrackBar
    Friend WithEvents nodiMAX As System.Windows.Forms.TextBox
    Friend WithEvents TrackNODI As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Umin As System.Windows.Forms.TextBox
    Friend WithEvents Umax As System.Windows.Forms.TextBox
    Friend WithEvents TrackU As System.Windows.Forms.TrackBar
    Friend WithEvents TrackPunti As System.Windows.Forms.TrackBar
    Friend WithEvents PuntiMax As System.Windows.Forms.TextBox
    Friend WithEvents PuntiMin As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblPunti As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblScritte As System.Windows.Forms.Label
    Friend WithEvents RisultatiMin As System.Windows.Forms.TextBox
    Friend WithEvents RisultatiMax As System.Windows.Forms.TextBox
    Friend WithEvents TrackRisultati As System.Windows.Forms.TrackBar
End Class
