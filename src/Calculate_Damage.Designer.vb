Imports System
Imports System.Windows.Forms

Partial Class Calculate_Damage

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.numPokemon = New System.Windows.Forms.TextBox
		Me.numLevel = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.cboPokemon = New System.Windows.Forms.ComboBox
		Me.txtPokemon = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.numPokemon2 = New System.Windows.Forms.TextBox
		Me.numLevel2 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.cboPokemon2 = New System.Windows.Forms.ComboBox
		Me.txtPokemon2 = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.cboMoves = New System.Windows.Forms.ComboBox
		Me.cboHoldItem = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.cboHoldItem2 = New System.Windows.Forms.ComboBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.txtAP = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.cboAttStage = New System.Windows.Forms.ComboBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.cboDefStage = New System.Windows.Forms.ComboBox
		Me.Label33 = New System.Windows.Forms.Label
		Me.cboPersonality = New System.Windows.Forms.ComboBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.cboPersonality2 = New System.Windows.Forms.ComboBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.cboWeather = New System.Windows.Forms.ComboBox
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.numEVSpD = New System.Windows.Forms.TextBox
		Me.numEVSpA = New System.Windows.Forms.TextBox
		Me.numEVDef = New System.Windows.Forms.TextBox
		Me.numEVAtt = New System.Windows.Forms.TextBox
		Me.numEVHP = New System.Windows.Forms.TextBox
		Me.numSpD = New System.Windows.Forms.TextBox
		Me.numSpA = New System.Windows.Forms.TextBox
		Me.numDef = New System.Windows.Forms.TextBox
		Me.numAtt = New System.Windows.Forms.TextBox
		Me.numHP = New System.Windows.Forms.TextBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.clbAtt = New System.Windows.Forms.CheckedListBox
		Me.clbDef = New System.Windows.Forms.CheckedListBox
		Me.cmdCalculate = New System.Windows.Forms.Button
		Me.pbAtt = New System.Windows.Forms.PictureBox
		Me.lvCalc = New System.Windows.Forms.ListView
		Me.pbDef = New System.Windows.Forms.PictureBox
		Me.cboAbility = New System.Windows.Forms.ComboBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.cboAbility2 = New System.Windows.Forms.ComboBox
		Me.Label26 = New System.Windows.Forms.Label
		Me.txtMove = New System.Windows.Forms.TextBox
		Me.txtHoldItem2 = New System.Windows.Forms.TextBox
		Me.txtHoldItem = New System.Windows.Forms.TextBox
		Me.pbWeather = New System.Windows.Forms.PictureBox
		Me.SuspendLayout()
		'
		'numPokemon
		'
		Me.numPokemon.Location = New System.Drawing.Point(104, 48)
		Me.numPokemon.Name = "numPokemon"
		Me.numPokemon.Size = New System.Drawing.Size(56, 20)
		Me.numPokemon.TabIndex = 2
		Me.numPokemon.Text = ""
		Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numLevel
		'
		Me.numLevel.Location = New System.Drawing.Point(16, 120)
		Me.numLevel.Name = "numLevel"
		Me.numLevel.Size = New System.Drawing.Size(144, 20)
		Me.numLevel.TabIndex = 4
		Me.numLevel.Text = "100"
		Me.numLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(16, 96)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(144, 24)
		Me.Label5.TabIndex = 156
		Me.Label5.Text = "Set Level"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(104, 32)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(56, 16)
		Me.Label3.TabIndex = 154
		Me.Label3.Text = "Number"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(16, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(80, 16)
		Me.Label2.TabIndex = 149
		Me.Label2.Text = "Pokemon"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboPokemon
		'
		Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPokemon.Location = New System.Drawing.Point(16, 72)
		Me.cboPokemon.Name = "cboPokemon"
		Me.cboPokemon.Size = New System.Drawing.Size(144, 21)
		Me.cboPokemon.TabIndex = 3
		'
		'txtPokemon
		'
		Me.txtPokemon.Location = New System.Drawing.Point(16, 48)
		Me.txtPokemon.Name = "txtPokemon"
		Me.txtPokemon.Size = New System.Drawing.Size(80, 20)
		Me.txtPokemon.TabIndex = 1
		Me.txtPokemon.Text = ""
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(160, 24)
		Me.Label1.TabIndex = 145
		Me.Label1.Text = "Attacking Pokemon"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'numPokemon2
		'
		Me.numPokemon2.Location = New System.Drawing.Point(592, 48)
		Me.numPokemon2.Name = "numPokemon2"
		Me.numPokemon2.Size = New System.Drawing.Size(56, 20)
		Me.numPokemon2.TabIndex = 17
		Me.numPokemon2.Text = ""
		Me.numPokemon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numLevel2
		'
		Me.numLevel2.Location = New System.Drawing.Point(504, 120)
		Me.numLevel2.Name = "numLevel2"
		Me.numLevel2.Size = New System.Drawing.Size(144, 20)
		Me.numLevel2.TabIndex = 19
		Me.numLevel2.Text = "100"
		Me.numLevel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(504, 96)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(144, 24)
		Me.Label6.TabIndex = 168
		Me.Label6.Text = "Set Level"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(592, 32)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(56, 16)
		Me.Label8.TabIndex = 166
		Me.Label8.Text = "Number"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label9
		'
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(504, 32)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(80, 16)
		Me.Label9.TabIndex = 161
		Me.Label9.Text = "Pokemon"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboPokemon2
		'
		Me.cboPokemon2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPokemon2.Location = New System.Drawing.Point(504, 72)
		Me.cboPokemon2.Name = "cboPokemon2"
		Me.cboPokemon2.Size = New System.Drawing.Size(144, 21)
		Me.cboPokemon2.TabIndex = 18
		'
		'txtPokemon2
		'
		Me.txtPokemon2.Location = New System.Drawing.Point(504, 48)
		Me.txtPokemon2.Name = "txtPokemon2"
		Me.txtPokemon2.Size = New System.Drawing.Size(80, 20)
		Me.txtPokemon2.TabIndex = 16
		Me.txtPokemon2.Text = ""
		'
		'Label10
		'
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(496, 8)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(160, 24)
		Me.Label10.TabIndex = 157
		Me.Label10.Text = "Defending Pokemon"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(176, 8)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(144, 24)
		Me.Label4.TabIndex = 169
		Me.Label4.Text = "Set Move"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboMoves
		'
		Me.cboMoves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboMoves.Location = New System.Drawing.Point(176, 56)
		Me.cboMoves.Name = "cboMoves"
		Me.cboMoves.Size = New System.Drawing.Size(144, 21)
		Me.cboMoves.Sorted = True
		Me.cboMoves.TabIndex = 12
		'
		'cboHoldItem
		'
		Me.cboHoldItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboHoldItem.Location = New System.Drawing.Point(16, 192)
		Me.cboHoldItem.Name = "cboHoldItem"
		Me.cboHoldItem.Size = New System.Drawing.Size(144, 21)
		Me.cboHoldItem.TabIndex = 5
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(16, 144)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(144, 24)
		Me.Label7.TabIndex = 176
		Me.Label7.Text = "Set Hold Item"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboHoldItem2
		'
		Me.cboHoldItem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboHoldItem2.Location = New System.Drawing.Point(504, 192)
		Me.cboHoldItem2.Name = "cboHoldItem2"
		Me.cboHoldItem2.Size = New System.Drawing.Size(144, 21)
		Me.cboHoldItem2.TabIndex = 20
		'
		'Label12
		'
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.Location = New System.Drawing.Point(504, 144)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(144, 24)
		Me.Label12.TabIndex = 178
		Me.Label12.Text = "Set Hold Item"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtAP
		'
		Me.txtAP.Location = New System.Drawing.Point(272, 80)
		Me.txtAP.Name = "txtAP"
		Me.txtAP.Size = New System.Drawing.Size(48, 20)
		Me.txtAP.TabIndex = 13
		Me.txtAP.Text = ""
		Me.txtAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label13
		'
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(176, 80)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(96, 24)
		Me.Label13.TabIndex = 181
		Me.Label13.Text = "Attack Power"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboAttStage
		'
		Me.cboAttStage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAttStage.Items.AddRange(New Object() {"6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6"})
		Me.cboAttStage.Location = New System.Drawing.Point(16, 336)
		Me.cboAttStage.Name = "cboAttStage"
		Me.cboAttStage.Size = New System.Drawing.Size(144, 21)
		Me.cboAttStage.TabIndex = 7
		'
		'Label14
		'
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(16, 312)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(144, 24)
		Me.Label14.TabIndex = 184
		Me.Label14.Text = "Set Att Stage"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboDefStage
		'
		Me.cboDefStage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDefStage.Items.AddRange(New Object() {"6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6"})
		Me.cboDefStage.Location = New System.Drawing.Point(504, 336)
		Me.cboDefStage.Name = "cboDefStage"
		Me.cboDefStage.Size = New System.Drawing.Size(144, 21)
		Me.cboDefStage.TabIndex = 22
		'
		'Label33
		'
		Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label33.Location = New System.Drawing.Point(504, 312)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(144, 24)
		Me.Label33.TabIndex = 186
		Me.Label33.Text = "Set Def Stage"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboPersonality
		'
		Me.cboPersonality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPersonality.ItemHeight = 13
		Me.cboPersonality.Items.AddRange(New Object() {"Positive", "Neutral", "Negative"})
		Me.cboPersonality.Location = New System.Drawing.Point(16, 240)
		Me.cboPersonality.Name = "cboPersonality"
		Me.cboPersonality.Size = New System.Drawing.Size(144, 21)
		Me.cboPersonality.TabIndex = 6
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.Location = New System.Drawing.Point(16, 216)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(144, 24)
		Me.Label11.TabIndex = 182
		Me.Label11.Text = "Set Personality"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboPersonality2
		'
		Me.cboPersonality2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPersonality2.ItemHeight = 13
		Me.cboPersonality2.Items.AddRange(New Object() {"Positive", "Neutral", "Negative"})
		Me.cboPersonality2.Location = New System.Drawing.Point(504, 240)
		Me.cboPersonality2.Name = "cboPersonality2"
		Me.cboPersonality2.Size = New System.Drawing.Size(144, 21)
		Me.cboPersonality2.TabIndex = 21
		'
		'Label17
		'
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(504, 216)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(144, 24)
		Me.Label17.TabIndex = 188
		Me.Label17.Text = "Set Personality"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(344, 8)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(144, 24)
		Me.Label16.TabIndex = 190
		Me.Label16.Text = "Set Weather"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboWeather
		'
		Me.cboWeather.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboWeather.Items.AddRange(New Object() {"None", "Sunny Day", "Rain Dance", "Sandstorm", "Hail"})
		Me.cboWeather.Location = New System.Drawing.Point(344, 32)
		Me.cboWeather.Name = "cboWeather"
		Me.cboWeather.Size = New System.Drawing.Size(144, 21)
		Me.cboWeather.TabIndex = 15
		'
		'Label18
		'
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(176, 104)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(144, 42)
		Me.Label18.TabIndex = 192
		Me.Label18.Text = "Attacker Conditions"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label19
		'
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(344, 104)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(144, 42)
		Me.Label19.TabIndex = 193
		Me.Label19.Text = "Defender Conditions"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'numEVSpD
		'
		Me.numEVSpD.Location = New System.Drawing.Point(608, 440)
		Me.numEVSpD.Name = "numEVSpD"
		Me.numEVSpD.Size = New System.Drawing.Size(40, 20)
		Me.numEVSpD.TabIndex = 28
		Me.numEVSpD.Text = ""
		Me.numEVSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numEVSpA
		'
		Me.numEVSpA.Location = New System.Drawing.Point(120, 440)
		Me.numEVSpA.Name = "numEVSpA"
		Me.numEVSpA.Size = New System.Drawing.Size(40, 20)
		Me.numEVSpA.TabIndex = 11
		Me.numEVSpA.Text = ""
		Me.numEVSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numEVDef
		'
		Me.numEVDef.Location = New System.Drawing.Point(608, 416)
		Me.numEVDef.Name = "numEVDef"
		Me.numEVDef.Size = New System.Drawing.Size(40, 20)
		Me.numEVDef.TabIndex = 27
		Me.numEVDef.Text = ""
		Me.numEVDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numEVAtt
		'
		Me.numEVAtt.Location = New System.Drawing.Point(120, 416)
		Me.numEVAtt.Name = "numEVAtt"
		Me.numEVAtt.Size = New System.Drawing.Size(40, 20)
		Me.numEVAtt.TabIndex = 10
		Me.numEVAtt.Text = ""
		Me.numEVAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numEVHP
		'
		Me.numEVHP.Location = New System.Drawing.Point(608, 392)
		Me.numEVHP.Name = "numEVHP"
		Me.numEVHP.Size = New System.Drawing.Size(40, 20)
		Me.numEVHP.TabIndex = 26
		Me.numEVHP.Text = ""
		Me.numEVHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numSpD
		'
		Me.numSpD.Location = New System.Drawing.Point(568, 440)
		Me.numSpD.Name = "numSpD"
		Me.numSpD.Size = New System.Drawing.Size(40, 20)
		Me.numSpD.TabIndex = 25
		Me.numSpD.Text = "31"
		Me.numSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numSpA
		'
		Me.numSpA.Location = New System.Drawing.Point(80, 440)
		Me.numSpA.Name = "numSpA"
		Me.numSpA.Size = New System.Drawing.Size(40, 20)
		Me.numSpA.TabIndex = 9
		Me.numSpA.Text = "31"
		Me.numSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numDef
		'
		Me.numDef.Location = New System.Drawing.Point(568, 416)
		Me.numDef.Name = "numDef"
		Me.numDef.Size = New System.Drawing.Size(40, 20)
		Me.numDef.TabIndex = 24
		Me.numDef.Text = "31"
		Me.numDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numAtt
		'
		Me.numAtt.Location = New System.Drawing.Point(80, 416)
		Me.numAtt.Name = "numAtt"
		Me.numAtt.Size = New System.Drawing.Size(40, 20)
		Me.numAtt.TabIndex = 8
		Me.numAtt.Text = "31"
		Me.numAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'numHP
		'
		Me.numHP.Location = New System.Drawing.Point(568, 392)
		Me.numHP.Name = "numHP"
		Me.numHP.Size = New System.Drawing.Size(40, 20)
		Me.numHP.TabIndex = 23
		Me.numHP.Text = "31"
		Me.numHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label20
		'
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.Location = New System.Drawing.Point(608, 376)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(40, 16)
		Me.Label20.TabIndex = 215
		Me.Label20.Text = "EVs"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label21
		'
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.Location = New System.Drawing.Point(568, 376)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(40, 16)
		Me.Label21.TabIndex = 214
		Me.Label21.Text = "IVs"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label22
		'
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.Location = New System.Drawing.Point(16, 440)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(64, 24)
		Me.Label22.TabIndex = 212
		Me.Label22.Text = "Sp Att"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label23
		'
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.Location = New System.Drawing.Point(504, 416)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(64, 24)
		Me.Label23.TabIndex = 210
		Me.Label23.Text = "Def"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label24
		'
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.Location = New System.Drawing.Point(16, 416)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(64, 24)
		Me.Label24.TabIndex = 209
		Me.Label24.Text = "Att"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label25
		'
		Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.Location = New System.Drawing.Point(504, 392)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(64, 24)
		Me.Label25.TabIndex = 208
		Me.Label25.Text = "HP"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label27
		'
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.Location = New System.Drawing.Point(504, 440)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(64, 24)
		Me.Label27.TabIndex = 213
		Me.Label27.Text = "Sp Def"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label28
		'
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.Location = New System.Drawing.Point(120, 400)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(40, 16)
		Me.Label28.TabIndex = 217
		Me.Label28.Text = "EVs"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label29
		'
		Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.Location = New System.Drawing.Point(80, 400)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(40, 16)
		Me.Label29.TabIndex = 216
		Me.Label29.Text = "IVs"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'clbAtt
		'
		Me.clbAtt.CheckOnClick = True
		Me.clbAtt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.clbAtt.Items.AddRange(New Object() {"Ability Active", "Belly Drum", "Burned", "Critical Hit"})
		Me.clbAtt.Location = New System.Drawing.Point(176, 152)
		Me.clbAtt.Name = "clbAtt"
		Me.clbAtt.Size = New System.Drawing.Size(144, 174)
		Me.clbAtt.Sorted = True
		Me.clbAtt.TabIndex = 14
		'
		'clbDef
		'
		Me.clbDef.CheckOnClick = True
		Me.clbDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.clbDef.Items.AddRange(New Object() {"Ability Active", "Digging", "Flying", "Light Screen", "Minimized", "Mud Sport", "Reflect", "Switching Out", "Water Sport"})
		Me.clbDef.Location = New System.Drawing.Point(344, 152)
		Me.clbDef.Name = "clbDef"
		Me.clbDef.Size = New System.Drawing.Size(144, 174)
		Me.clbDef.Sorted = True
		Me.clbDef.TabIndex = 29
		'
		'cmdCalculate
		'
		Me.cmdCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCalculate.Location = New System.Drawing.Point(295, 352)
		Me.cmdCalculate.Name = "cmdCalculate"
		Me.cmdCalculate.Size = New System.Drawing.Size(75, 32)
		Me.cmdCalculate.TabIndex = 30
		Me.cmdCalculate.Text = "&Calculate"
		'
		'pbAtt
		'
		Me.pbAtt.Location = New System.Drawing.Point(204, 336)
		Me.pbAtt.Name = "pbAtt"
		Me.pbAtt.Size = New System.Drawing.Size(64, 64)
		Me.pbAtt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.pbAtt.TabIndex = 263
		Me.pbAtt.TabStop = False
		'
		'lvCalc
		'
		Me.lvCalc.BackColor = System.Drawing.Color.Black
		Me.lvCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lvCalc.ForeColor = System.Drawing.Color.Yellow
		Me.lvCalc.Location = New System.Drawing.Point(180, 416)
		Me.lvCalc.Name = "lvCalc"
		Me.lvCalc.Size = New System.Drawing.Size(304, 48)
		Me.lvCalc.TabIndex = 264
		'
		'pbDef
		'
		Me.pbDef.Location = New System.Drawing.Point(396, 336)
		Me.pbDef.Name = "pbDef"
		Me.pbDef.Size = New System.Drawing.Size(64, 64)
		Me.pbDef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.pbDef.TabIndex = 265
		Me.pbDef.TabStop = False
		'
		'cboAbility
		'
		Me.cboAbility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAbility.Items.AddRange(New Object() {"6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6"})
		Me.cboAbility.Location = New System.Drawing.Point(16, 288)
		Me.cboAbility.Name = "cboAbility"
		Me.cboAbility.Size = New System.Drawing.Size(144, 21)
		Me.cboAbility.TabIndex = 266
		'
		'Label15
		'
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(16, 264)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(144, 24)
		Me.Label15.TabIndex = 267
		Me.Label15.Text = "Set Ability"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboAbility2
		'
		Me.cboAbility2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAbility2.Items.AddRange(New Object() {"6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6"})
		Me.cboAbility2.Location = New System.Drawing.Point(504, 288)
		Me.cboAbility2.Name = "cboAbility2"
		Me.cboAbility2.Size = New System.Drawing.Size(144, 21)
		Me.cboAbility2.TabIndex = 268
		'
		'Label26
		'
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.Location = New System.Drawing.Point(504, 264)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(144, 24)
		Me.Label26.TabIndex = 269
		Me.Label26.Text = "Set Ability"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtMove
		'
		Me.txtMove.Location = New System.Drawing.Point(176, 32)
		Me.txtMove.Name = "txtMove"
		Me.txtMove.Size = New System.Drawing.Size(144, 20)
		Me.txtMove.TabIndex = 12
		Me.txtMove.Text = ""
		'
		'txtHoldItem2
		'
		Me.txtHoldItem2.Location = New System.Drawing.Point(504, 168)
		Me.txtHoldItem2.Name = "txtHoldItem2"
		Me.txtHoldItem2.Size = New System.Drawing.Size(144, 20)
		Me.txtHoldItem2.TabIndex = 20
		Me.txtHoldItem2.Text = ""
		'
		'txtHoldItem
		'
		Me.txtHoldItem.Location = New System.Drawing.Point(16, 168)
		Me.txtHoldItem.Name = "txtHoldItem"
		Me.txtHoldItem.Size = New System.Drawing.Size(144, 20)
		Me.txtHoldItem.TabIndex = 5
		Me.txtHoldItem.Text = ""
		'
		'pbWeather
		'
		Me.pbWeather.Location = New System.Drawing.Point(400, 64)
		Me.pbWeather.Name = "pbWeather"
		Me.pbWeather.Size = New System.Drawing.Size(32, 32)
		Me.pbWeather.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.pbWeather.TabIndex = 270
		Me.pbWeather.TabStop = False
		'
		'Calculate_Damage
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(664, 477)
		Me.Controls.Add(Me.pbWeather)
		Me.Controls.Add(Me.txtHoldItem)
		Me.Controls.Add(Me.txtHoldItem2)
		Me.Controls.Add(Me.txtMove)
		Me.Controls.Add(Me.cboAbility2)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.cboAbility)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.pbDef)
		Me.Controls.Add(Me.lvCalc)
		Me.Controls.Add(Me.pbAtt)
		Me.Controls.Add(Me.cmdCalculate)
		Me.Controls.Add(Me.clbDef)
		Me.Controls.Add(Me.clbAtt)
		Me.Controls.Add(Me.Label28)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.numEVSpD)
		Me.Controls.Add(Me.numEVSpA)
		Me.Controls.Add(Me.numEVDef)
		Me.Controls.Add(Me.numEVAtt)
		Me.Controls.Add(Me.numEVHP)
		Me.Controls.Add(Me.numSpD)
		Me.Controls.Add(Me.numSpA)
		Me.Controls.Add(Me.numDef)
		Me.Controls.Add(Me.numAtt)
		Me.Controls.Add(Me.numHP)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.Label27)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.cboWeather)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.cboPersonality2)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.cboDefStage)
		Me.Controls.Add(Me.Label33)
		Me.Controls.Add(Me.cboAttStage)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.cboPersonality)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.txtAP)
		Me.Controls.Add(Me.cboHoldItem2)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.cboHoldItem)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.cboMoves)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.numPokemon2)
		Me.Controls.Add(Me.numLevel2)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.cboPokemon2)
		Me.Controls.Add(Me.txtPokemon2)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.numPokemon)
		Me.Controls.Add(Me.numLevel)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.cboPokemon)
		Me.Controls.Add(Me.txtPokemon)
		Me.Controls.Add(Me.Label1)
		Me.Name = "Calculate_Damage"
		Me.Text = "Calculate Damage"
		Me.ResumeLayout(False)

	End Sub

#End Region

    Friend WithEvents numPokemon As TextBox
	Friend WithEvents numLevel As TextBox
	Friend WithEvents Label5 As Label
	Friend WithEvents Label3 As Label
	Friend WithEvents Label2 As Label
    Friend WithEvents cboPokemon As ComboBox
	Friend WithEvents txtPokemon As TextBox
	Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
	Friend WithEvents Label9 As Label
	Friend WithEvents Label10 As Label
    Friend WithEvents numPokemon2 As TextBox
	Friend WithEvents numLevel2 As TextBox
    Friend WithEvents cboPokemon2 As ComboBox
	Friend WithEvents txtPokemon2 As TextBox
	Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
	Friend WithEvents Label12 As Label
	Friend WithEvents txtAP As TextBox
	Friend WithEvents Label13 As Label
	Friend WithEvents Label14 As Label
	Friend WithEvents Label11 As Label
	Friend WithEvents Label17 As Label
	Friend WithEvents Label16 As Label
	Friend WithEvents Label18 As Label
	Friend WithEvents Label19 As Label
	Friend WithEvents numEVSpD As TextBox
	Friend WithEvents numEVSpA As TextBox
	Friend WithEvents numEVDef As TextBox
	Friend WithEvents numEVAtt As TextBox
	Friend WithEvents numEVHP As TextBox
	Friend WithEvents numSpD As TextBox
	Friend WithEvents numSpA As TextBox
	Friend WithEvents numDef As TextBox
	Friend WithEvents numAtt As TextBox
	Friend WithEvents numHP As TextBox
	Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
	Friend WithEvents Label22 As Label
	Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
	Friend WithEvents Label27 As Label
	Friend WithEvents Label28 As Label
	Friend WithEvents Label29 As Label
	Friend WithEvents cmdCalculate As System.Windows.Forms.Button
	Friend WithEvents lvCalc As System.Windows.Forms.ListView
    Friend WithEvents cboHoldItem As System.Windows.Forms.ComboBox
    Friend WithEvents cboAttStage As System.Windows.Forms.ComboBox
    Friend WithEvents cboDefStage As System.Windows.Forms.ComboBox
    Friend WithEvents cboPersonality As System.Windows.Forms.ComboBox
    Friend WithEvents cboPersonality2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboWeather As System.Windows.Forms.ComboBox
	Friend WithEvents clbAtt As System.Windows.Forms.CheckedListBox
    Friend WithEvents cboHoldItem2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMoves As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents clbDef As System.Windows.Forms.CheckedListBox
    Friend WithEvents pbAtt As System.Windows.Forms.PictureBox
	Friend WithEvents pbDef As System.Windows.Forms.PictureBox
	Friend WithEvents cboAbility As System.Windows.Forms.ComboBox
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents cboAbility2 As System.Windows.Forms.ComboBox
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents txtMove As System.Windows.Forms.TextBox
	Friend WithEvents txtHoldItem2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHoldItem As System.Windows.Forms.TextBox
	Friend WithEvents pbWeather As System.Windows.Forms.PictureBox

End Class
