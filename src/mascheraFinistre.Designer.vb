<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mascheraFinistre
	Inherits System.Windows.Forms.Form

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mascheraFinistre))
		Me.OK_Button = New System.Windows.Forms.Button
		Me.Cancel_Button = New System.Windows.Forms.Button
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.rdbAnte1 = New System.Windows.Forms.RadioButton
		Me.rdbAnte2 = New System.Windows.Forms.RadioButton
		Me.rdb2 = New System.Windows.Forms.RadioButton
		Me.rdb1 = New System.Windows.Forms.RadioButton
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtH1 = New System.Windows.Forms.TextBox
		Me.txtB1 = New System.Windows.Forms.TextBox
		Me.txtD1 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.txtDist = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.GroupBox1.SuspendLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'OK_Button
		'
		Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OK_Button.Location = New System.Drawing.Point(582, 193)
		Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.OK_Button.Name = "OK_Button"
		Me.OK_Button.Size = New System.Drawing.Size(78, 28)
		Me.OK_Button.TabIndex = 0
		Me.OK_Button.Text = "OK"
		'
		'Cancel_Button
		'
		Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel_Button.Location = New System.Drawing.Point(582, 225)
		Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.Cancel_Button.Name = "Cancel_Button"
		Me.Cancel_Button.Size = New System.Drawing.Size(78, 28)
		Me.Cancel_Button.TabIndex = 1
		Me.Cancel_Button.Text = "Annulla"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.rdbAnte1)
		Me.GroupBox1.Controls.Add(Me.rdbAnte2)
		Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.Black
		Me.GroupBox1.Location = New System.Drawing.Point(551, 4)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(137, 82)
		Me.GroupBox1.TabIndex = 7
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Tipologia"
		'
		'rdbAnte1
		'
		Me.rdbAnte1.AutoSize = True
		Me.rdbAnte1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rdbAnte1.ForeColor = System.Drawing.Color.Blue
		Me.rdbAnte1.Location = New System.Drawing.Point(11, 48)
		Me.rdbAnte1.Name = "rdbAnte1"
		Me.rdbAnte1.Size = New System.Drawing.Size(85, 19)
		Me.rdbAnte1.TabIndex = 9
		Me.rdbAnte1.TabStop = True
		Me.rdbAnte1.Text = "ad un' anta"
		Me.rdbAnte1.UseVisualStyleBackColor = True
		'
		'rdbAnte2
		'
		Me.rdbAnte2.AutoSize = True
		Me.rdbAnte2.Checked = True
		Me.rdbAnte2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rdbAnte2.ForeColor = System.Drawing.Color.Blue
		Me.rdbAnte2.Location = New System.Drawing.Point(11, 23)
		Me.rdbAnte2.Name = "rdbAnte2"
		Me.rdbAnte2.Size = New System.Drawing.Size(83, 19)
		Me.rdbAnte2.TabIndex = 8
		Me.rdbAnte2.TabStop = True
		Me.rdbAnte2.Text = "a due ante"
		Me.rdbAnte2.UseVisualStyleBackColor = True
		'
		'rdb2
		'
		Me.rdb2.AutoSize = True
		Me.rdb2.Checked = True
		Me.rdb2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rdb2.ForeColor = System.Drawing.Color.Blue
		Me.rdb2.Location = New System.Drawing.Point(270, 177)
		Me.rdb2.Name = "rdb2"
		Me.rdb2.Size = New System.Drawing.Size(14, 13)
		Me.rdb2.TabIndex = 9
		Me.rdb2.TabStop = True
		Me.rdb2.UseVisualStyleBackColor = True
		'
		'rdb1
		'
		Me.rdb1.AutoSize = True
		Me.rdb1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rdb1.ForeColor = System.Drawing.Color.Blue
		Me.rdb1.Location = New System.Drawing.Point(270, 73)
		Me.rdb1.Name = "rdb1"
		Me.rdb1.Size = New System.Drawing.Size(14, 13)
		Me.rdb1.TabIndex = 8
		Me.rdb1.TabStop = True
		Me.rdb1.UseVisualStyleBackColor = True
		'
		'PictureBox2
		'
		Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonFace
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
		Me.PictureBox2.Location = New System.Drawing.Point(2, 4)
		Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(543, 255)
		Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox2.TabIndex = 5
		Me.PictureBox2.TabStop = False
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(232, 89)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(27, 16)
		Me.Label3.TabIndex = 213
		Me.Label3.Text = "[m]"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(127, 166)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(27, 16)
		Me.Label1.TabIndex = 215
		Me.Label1.Text = "[m]"
		'
		'txtH1
		'
		Me.txtH1.BackColor = System.Drawing.Color.Beige
		Me.txtH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtH1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtH1.Location = New System.Drawing.Point(188, 85)
		Me.txtH1.Name = "txtH1"
		Me.txtH1.Size = New System.Drawing.Size(42, 22)
		Me.txtH1.TabIndex = 216
		Me.txtH1.Text = "H1"
		Me.txtH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtB1
		'
		Me.txtB1.BackColor = System.Drawing.Color.Beige
		Me.txtB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtB1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtB1.Location = New System.Drawing.Point(78, 163)
		Me.txtB1.Name = "txtB1"
		Me.txtB1.Size = New System.Drawing.Size(42, 22)
		Me.txtB1.TabIndex = 218
		Me.txtB1.Text = "B1"
		Me.txtB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtD1
		'
		Me.txtD1.BackColor = System.Drawing.Color.Beige
		Me.txtD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtD1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtD1.Location = New System.Drawing.Point(188, 186)
		Me.txtD1.Name = "txtD1"
		Me.txtD1.Size = New System.Drawing.Size(42, 22)
		Me.txtD1.TabIndex = 220
		Me.txtD1.Text = "D1"
		Me.txtD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(230, 189)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(27, 16)
		Me.Label6.TabIndex = 223
		Me.Label6.Text = "[m]"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.txtDist)
		Me.GroupBox2.Controls.Add(Me.Label2)
		Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.Location = New System.Drawing.Point(551, 90)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(137, 62)
		Me.GroupBox2.TabIndex = 224
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Distanza dal vertice:"
		'
		'txtDist
		'
		Me.txtDist.BackColor = System.Drawing.Color.Beige
		Me.txtDist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDist.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDist.Location = New System.Drawing.Point(11, 25)
		Me.txtDist.Name = "txtDist"
		Me.txtDist.Size = New System.Drawing.Size(54, 22)
		Me.txtDist.TabIndex = 219
		Me.txtDist.Text = "Dist"
		Me.txtDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(69, 28)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(27, 16)
		Me.Label2.TabIndex = 218
		Me.Label2.Text = "[m]"
		'
		'mascheraFinistre
		'
		Me.AcceptButton = Me.OK_Button
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Cancel_Button
		Me.ClientSize = New System.Drawing.Size(692, 263)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.OK_Button)
		Me.Controls.Add(Me.rdb2)
		Me.Controls.Add(Me.Cancel_Button)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.rdb1)
		Me.Controls.Add(Me.txtD1)
		Me.Controls.Add(Me.txtB1)
		Me.Controls.Add(Me.txtH1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.PictureBox2)
		Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "mascheraFinistre"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Inserisci/ modifica finestra"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents OK_Button As System.Windows.Forms.Button
	Friend WithEvents Cancel_Button As System.Windows.Forms.Button
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents rdbAnte1 As System.Windows.Forms.RadioButton
	Friend WithEvents rdbAnte2 As System.Windows.Forms.RadioButton
	Friend WithEvents rdb2 As System.Windows.Forms.RadioButton
	Friend WithEvents rdb1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtH1 As System.Windows.Forms.TextBox
	Friend WithEvents txtB1 As System.Windows.Forms.TextBox
	Friend WithEvents txtD1 As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents txtDist As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
