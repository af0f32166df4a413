Partial Class ThermoJour
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents TextBox1 As System.Windows.Forms.RichTextBox
	Friend WithEvents BtOk As System.Windows.Forms.Button
	Friend WithEvents Label As System.Windows.Forms.Label
	Friend WithEvents BtDetail As System.Windows.Forms.Button

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
		Me.TextBox1 = New System.Windows.Forms.RichTextBox()
		Me.BtOk = New System.Windows.Forms.Button()
		Me.Label = New System.Windows.Forms.Label()
		Me.BtDetail = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'ProgressBar1
		'
		Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
		Me.ProgressBar1.Location = New System.Drawing.Point(24, 24)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(496, 8)
		Me.ProgressBar1.TabIndex = 0
		'
		'TextBox1
		'
		Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(24, 40)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
		Me.TextBox1.Size = New System.Drawing.Size(496, 280)
		Me.TextBox1.TabIndex = 2
		Me.TextBox1.Text = ""
		'
		'BtOk
		'
		Me.BtOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BtOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
		Me.BtOk.Enabled = False
		Me.BtOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.BtOk.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtOk.ForeColor = System.Drawing.Color.White
		Me.BtOk.Location = New System.Drawing.Point(431, 325)
		Me.BtOk.Name = "BtOk"
		Me.BtOk.Size = New System.Drawing.Size(90, 30)
		Me.BtOk.TabIndex = 3
		Me.BtOk.Text = "Ok"
		Me.BtOk.UseVisualStyleBackColor = False
		'
		'Label
		'
		Me.Label.Location = New System.Drawing.Point(24, 8)
		Me.Label.Name = "Label"
		Me.Label.Size = New System.Drawing.Size(496, 16)
		Me.Label.TabIndex = 4
		'
		'BtDetail
		'
		Me.BtDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
		Me.BtDetail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.BtDetail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtDetail.ForeColor = System.Drawing.Color.White
		Me.BtDetail.Location = New System.Drawing.Point(335, 325)
		Me.BtDetail.Name = "BtDetail"
		Me.BtDetail.Size = New System.Drawing.Size(90, 30)
		Me.BtDetail.TabIndex = 5
		Me.BtDetail.Text = "Détails"
		Me.BtDetail.UseVisualStyleBackColor = False
		Me.BtDetail.Visible = False
		'
		'ThermoJour
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(544, 358)
		Me.ControlBox = False
		Me.Controls.Add(Me.BtDetail)
		Me.Controls.Add(Me.BtOk)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.Label)
		Me.Name = "ThermoJour"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Service Web Notarial 2009"
		Me.ResumeLayout(False)

	End Sub

End Class
