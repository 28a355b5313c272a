Partial Class Plan_Save
    Inherits Pokemon3._0.BaseForm

	Friend WithEvents txtNamed As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents cboType As System.Windows.Forms.ComboBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtComments As System.Windows.Forms.TextBox
	Friend WithEvents cboGender As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents cboBox As System.Windows.Forms.ComboBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents cboSlot As System.Windows.Forms.ComboBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents numEVSpeed As System.Windows.Forms.TextBox
	Friend WithEvents numEVSpD As System.Windows.Forms.TextBox
	Friend WithEvents numEVSpA As System.Windows.Forms.TextBox
	Friend WithEvents numEVDef As System.Windows.Forms.TextBox
	Friend WithEvents numEVAtt As System.Windows.Forms.TextBox
	Friend WithEvents numEVHP As System.Windows.Forms.TextBox
	Friend WithEvents numSpeed As System.Windows.Forms.TextBox
	Friend WithEvents numSpD As System.Windows.Forms.TextBox
	Friend WithEvents numSpA As System.Windows.Forms.TextBox
	Friend WithEvents numDef As System.Windows.Forms.TextBox
	Friend WithEvents numAtt As System.Windows.Forms.TextBox
	Friend WithEvents numHP As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents tbLevel As System.Windows.Forms.TrackBar
	Friend WithEvents numLevel As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents cmdSave As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents cmdChooseBoxSlot As System.Windows.Forms.Button

    'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then 
			If Not (components Is Nothing)  Then 
				components.Dispose
			End If	
		End If	
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.txtNamed = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtPokemon = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.cboType = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtComments = New System.Windows.Forms.TextBox
		Me.cboGender = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.cboBox = New System.Windows.Forms.ComboBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.cboSlot = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.cmdChooseBoxSlot = New System.Windows.Forms.Button
		Me.numEVSpeed = New System.Windows.Forms.TextBox
		Me.numEVSpD = New System.Windows.Forms.TextBox
		Me.numEVSpA = New System.Windows.Forms.TextBox
		Me.numEVDef = New System.Windows.Forms.TextBox
		Me.numEVAtt = New System.Windows.Forms.TextBox
		Me.numEVHP = New System.Windows.Forms.TextBox
		Me.numSpeed = New System.Windows.Forms.TextBox
		Me.numSpD = New System.Windows.Forms.TextBox
		Me.numSpA = New System.Windows.Forms.TextBox
		Me.numDef = New System.Windows.Forms.TextBox
		Me.numAtt = New System.Windows.Forms.TextBox
		Me.numHP = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.tbLevel = New System.Windows.Forms.TrackBar
		Me.numLevel = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.cmdSave = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		CType(Me.tbLevel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtNamed
		'
		Me.txtNamed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNamed.Location = New System.Drawing.Point(313, 32)
		Me.txtNamed.Name = "txtNamed"
		Me.txtNamed.Size = New System.Drawing.Size(144, 22)
		Me.txtNamed.TabIndex = 21
		Me.txtNamed.Text = ""
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(313, 8)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(144, 23)
		Me.Label3.TabIndex = 22
		Me.Label3.Text = "Named"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtPokemon
		'
		Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPokemon.Location = New System.Drawing.Point(9, 32)
		Me.txtPokemon.Name = "txtPokemon"
		Me.txtPokemon.ReadOnly = True
		Me.txtPokemon.Size = New System.Drawing.Size(136, 22)
		Me.txtPokemon.TabIndex = 17
		Me.txtPokemon.TabStop = False
		Me.txtPokemon.Text = ""
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(9, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(136, 23)
		Me.Label1.TabIndex = 18
		Me.Label1.Text = "Pokemon"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboType
		'
		Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboType.Items.AddRange(New Object() {"Not Specified", "Physical Sweeper", "Special Sweeper", "Mixed Sweeper", "Baton Passer", "Tank", "Toxi/Pyro/Parastaller", "Annoyer", "Hazer", "Pseudo Hazer", "Cleric", "Pseudo Passer", "Spiker", "Toxi/Pyro/Parashuffler", "Other"})
		Me.cboType.Location = New System.Drawing.Point(153, 32)
		Me.cboType.Name = "cboType"
		Me.cboType.Size = New System.Drawing.Size(152, 24)
		Me.cboType.TabIndex = 19
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(153, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(152, 23)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "Type"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(9, 56)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(448, 23)
		Me.Label4.TabIndex = 24
		Me.Label4.Text = "Comments"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtComments
		'
		Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtComments.Location = New System.Drawing.Point(9, 80)
		Me.txtComments.Multiline = True
		Me.txtComments.Name = "txtComments"
		Me.txtComments.Size = New System.Drawing.Size(448, 48)
		Me.txtComments.TabIndex = 23
		Me.txtComments.Text = ""
		'
		'cboGender
		'
		Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGender.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboGender.Location = New System.Drawing.Point(186, 160)
		Me.cboGender.Name = "cboGender"
		Me.cboGender.Size = New System.Drawing.Size(96, 24)
		Me.cboGender.TabIndex = 25
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(186, 136)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(96, 23)
		Me.Label5.TabIndex = 26
		Me.Label5.Text = "Gender"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboBox
		'
		Me.cboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboBox.Location = New System.Drawing.Point(305, 160)
		Me.cboBox.Name = "cboBox"
		Me.cboBox.Size = New System.Drawing.Size(72, 24)
		Me.cboBox.TabIndex = 27
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(305, 136)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(72, 24)
		Me.Label6.TabIndex = 28
		Me.Label6.Text = "Box"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboSlot
		'
		Me.cboSlot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboSlot.Location = New System.Drawing.Point(385, 160)
		Me.cboSlot.Name = "cboSlot"
		Me.cboSlot.Size = New System.Drawing.Size(72, 24)
		Me.cboSlot.TabIndex = 29
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(385, 136)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(72, 24)
		Me.Label7.TabIndex = 30
		Me.Label7.Text = "Slot"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmdChooseBoxSlot
		'
		Me.cmdChooseBoxSlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdChooseBoxSlot.Location = New System.Drawing.Point(305, 192)
		Me.cmdChooseBoxSlot.Name = "cmdChooseBoxSlot"
		Me.cmdChooseBoxSlot.Size = New System.Drawing.Size(152, 24)
		Me.cmdChooseBoxSlot.TabIndex = 31
		Me.cmdChooseBoxSlot.Text = "Choose Box/Slot"
		'
		'numEVSpeed
		'
		Me.numEVSpeed.Location = New System.Drawing.Point(113, 272)
		Me.numEVSpeed.Name = "numEVSpeed"
		Me.numEVSpeed.Size = New System.Drawing.Size(48, 20)
		Me.numEVSpeed.TabIndex = 178
		Me.numEVSpeed.Text = ""
		Me.numEVSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numEVSpD
		'
		Me.numEVSpD.Location = New System.Drawing.Point(113, 248)
		Me.numEVSpD.Name = "numEVSpD"
		Me.numEVSpD.Size = New System.Drawing.Size(48, 20)
		Me.numEVSpD.TabIndex = 177
		Me.numEVSpD.Text = ""
		Me.numEVSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numEVSpA
		'
		Me.numEVSpA.Location = New System.Drawing.Point(113, 224)
		Me.numEVSpA.Name = "numEVSpA"
		Me.numEVSpA.Size = New System.Drawing.Size(48, 20)
		Me.numEVSpA.TabIndex = 176
		Me.numEVSpA.Text = ""
		Me.numEVSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numEVDef
		'
		Me.numEVDef.Location = New System.Drawing.Point(113, 200)
		Me.numEVDef.Name = "numEVDef"
		Me.numEVDef.Size = New System.Drawing.Size(48, 20)
		Me.numEVDef.TabIndex = 175
		Me.numEVDef.Text = ""
		Me.numEVDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numEVAtt
		'
		Me.numEVAtt.Location = New System.Drawing.Point(113, 176)
		Me.numEVAtt.Name = "numEVAtt"
		Me.numEVAtt.Size = New System.Drawing.Size(48, 20)
		Me.numEVAtt.TabIndex = 174
		Me.numEVAtt.Text = ""
		Me.numEVAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numEVHP
		'
		Me.numEVHP.Location = New System.Drawing.Point(113, 152)
		Me.numEVHP.Name = "numEVHP"
		Me.numEVHP.Size = New System.Drawing.Size(48, 20)
		Me.numEVHP.TabIndex = 173
		Me.numEVHP.Text = ""
		Me.numEVHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numSpeed
		'
		Me.numSpeed.Location = New System.Drawing.Point(57, 272)
		Me.numSpeed.Name = "numSpeed"
		Me.numSpeed.Size = New System.Drawing.Size(48, 20)
		Me.numSpeed.TabIndex = 172
		Me.numSpeed.Text = ""
		Me.numSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numSpD
		'
		Me.numSpD.Location = New System.Drawing.Point(57, 248)
		Me.numSpD.Name = "numSpD"
		Me.numSpD.Size = New System.Drawing.Size(48, 20)
		Me.numSpD.TabIndex = 171
		Me.numSpD.Text = ""
		Me.numSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numSpA
		'
		Me.numSpA.Location = New System.Drawing.Point(57, 224)
		Me.numSpA.Name = "numSpA"
		Me.numSpA.Size = New System.Drawing.Size(48, 20)
		Me.numSpA.TabIndex = 170
		Me.numSpA.Text = ""
		Me.numSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numDef
		'
		Me.numDef.Location = New System.Drawing.Point(57, 200)
		Me.numDef.Name = "numDef"
		Me.numDef.Size = New System.Drawing.Size(48, 20)
		Me.numDef.TabIndex = 169
		Me.numDef.Text = ""
		Me.numDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numAtt
		'
		Me.numAtt.Location = New System.Drawing.Point(57, 176)
		Me.numAtt.Name = "numAtt"
		Me.numAtt.Size = New System.Drawing.Size(48, 20)
		Me.numAtt.TabIndex = 168
		Me.numAtt.Text = ""
		Me.numAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'numHP
		'
		Me.numHP.Location = New System.Drawing.Point(57, 152)
		Me.numHP.Name = "numHP"
		Me.numHP.Size = New System.Drawing.Size(48, 20)
		Me.numHP.TabIndex = 167
		Me.numHP.Text = ""
		Me.numHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(113, 136)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(48, 16)
		Me.Label8.TabIndex = 186
		Me.Label8.Text = "EVs"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label9
		'
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(57, 136)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(48, 16)
		Me.Label9.TabIndex = 185
		Me.Label9.Text = "IVs"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label12
		'
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.Location = New System.Drawing.Point(9, 224)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(48, 24)
		Me.Label12.TabIndex = 183
		Me.Label12.Text = "Sp Att"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label14
		'
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(9, 200)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(48, 24)
		Me.Label14.TabIndex = 181
		Me.Label14.Text = "Def"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label15
		'
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(9, 176)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(48, 24)
		Me.Label15.TabIndex = 180
		Me.Label15.Text = "Att"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(9, 152)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(48, 24)
		Me.Label16.TabIndex = 179
		Me.Label16.Text = "HP"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label13
		'
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(9, 272)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(48, 24)
		Me.Label13.TabIndex = 182
		Me.Label13.Text = "Speed"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.Location = New System.Drawing.Point(9, 248)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(48, 24)
		Me.Label11.TabIndex = 184
		Me.Label11.Text = "Sp Def"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'tbLevel
		'
		Me.tbLevel.AutoSize = False
		Me.tbLevel.Location = New System.Drawing.Point(170, 272)
		Me.tbLevel.Maximum = 100
		Me.tbLevel.Minimum = 1
		Me.tbLevel.Name = "tbLevel"
		Me.tbLevel.Size = New System.Drawing.Size(128, 24)
		Me.tbLevel.TabIndex = 188
		Me.tbLevel.TickStyle = System.Windows.Forms.TickStyle.None
		Me.tbLevel.Value = 1
		'
		'numLevel
		'
		Me.numLevel.Location = New System.Drawing.Point(178, 248)
		Me.numLevel.Name = "numLevel"
		Me.numLevel.Size = New System.Drawing.Size(112, 20)
		Me.numLevel.TabIndex = 187
		Me.numLevel.Text = ""
		Me.numLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label10
		'
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(178, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(112, 24)
		Me.Label10.TabIndex = 189
		Me.Label10.Text = "Level"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmdSave
		'
		Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSave.Location = New System.Drawing.Point(393, 272)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(64, 24)
		Me.cmdSave.TabIndex = 190
		Me.cmdSave.Text = "Save"
		'
		'cmdCancel
		'
		Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.Location = New System.Drawing.Point(313, 272)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(72, 24)
		Me.cmdCancel.TabIndex = 191
		Me.cmdCancel.Text = "Cancel"
		'
		'Plan_Save
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(474, 303)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdSave)
		Me.Controls.Add(Me.tbLevel)
		Me.Controls.Add(Me.numLevel)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.numEVSpeed)
		Me.Controls.Add(Me.numEVSpD)
		Me.Controls.Add(Me.numEVSpA)
		Me.Controls.Add(Me.numEVDef)
		Me.Controls.Add(Me.numEVAtt)
		Me.Controls.Add(Me.numEVHP)
		Me.Controls.Add(Me.numSpeed)
		Me.Controls.Add(Me.numSpD)
		Me.Controls.Add(Me.numSpA)
		Me.Controls.Add(Me.numDef)
		Me.Controls.Add(Me.numAtt)
		Me.Controls.Add(Me.numHP)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.cmdChooseBoxSlot)
		Me.Controls.Add(Me.cboSlot)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.cboBox)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.cboGender)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.txtComments)
		Me.Controls.Add(Me.txtNamed)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.txtPokemon)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.cboType)
		Me.Controls.Add(Me.Label2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "Plan_Save"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Save Pokemon"
		CType(Me.tbLevel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
