Partial Class Calculate_IV
    Inherits BaseForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPersonality As System.Windows.Forms.TextBox
    Friend WithEvents cboPersonality As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdHiddenPower As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lvIV1 As System.Windows.Forms.ListView
    Friend WithEvents lvIV2 As System.Windows.Forms.ListView
    Friend WithEvents txtTotalEV As System.Windows.Forms.TextBox
    Friend WithEvents lblAvg As System.Windows.Forms.Label
    Friend WithEvents numHP As System.Windows.Forms.TextBox
    Friend WithEvents numAtt As System.Windows.Forms.TextBox
    Friend WithEvents numSpA As System.Windows.Forms.TextBox
    Friend WithEvents numDef As System.Windows.Forms.TextBox
    Friend WithEvents numSpeed As System.Windows.Forms.TextBox
    Friend WithEvents numSpD As System.Windows.Forms.TextBox
    Friend WithEvents numEVHP As System.Windows.Forms.TextBox
    Friend WithEvents numEVAtt As System.Windows.Forms.TextBox
    Friend WithEvents numEVDef As System.Windows.Forms.TextBox
    Friend WithEvents numEVSpA As System.Windows.Forms.TextBox
    Friend WithEvents numEVSpeed As System.Windows.Forms.TextBox
    Friend WithEvents numEVSpD As System.Windows.Forms.TextBox
    Friend WithEvents numLevel As System.Windows.Forms.TextBox
    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents tbLevel As System.Windows.Forms.TrackBar
    Friend WithEvents pbPokemon As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPersonality = New System.Windows.Forms.TextBox
        Me.cboPersonality = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTotalEV = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdHiddenPower = New System.Windows.Forms.Button
        Me.lvIV1 = New System.Windows.Forms.ListView
        Me.Label9 = New System.Windows.Forms.Label
        Me.lvIV2 = New System.Windows.Forms.ListView
        Me.lblAvg = New System.Windows.Forms.Label
        Me.numHP = New System.Windows.Forms.TextBox
        Me.numAtt = New System.Windows.Forms.TextBox
        Me.numSpA = New System.Windows.Forms.TextBox
        Me.numDef = New System.Windows.Forms.TextBox
        Me.numSpeed = New System.Windows.Forms.TextBox
        Me.numSpD = New System.Windows.Forms.TextBox
        Me.numEVAtt = New System.Windows.Forms.TextBox
        Me.numEVHP = New System.Windows.Forms.TextBox
        Me.numEVSpA = New System.Windows.Forms.TextBox
        Me.numEVDef = New System.Windows.Forms.TextBox
        Me.numEVSpeed = New System.Windows.Forms.TextBox
        Me.numEVSpD = New System.Windows.Forms.TextBox
        Me.numLevel = New System.Windows.Forms.TextBox
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.tbLevel = New System.Windows.Forms.TrackBar
        Me.pbPokemon = New System.Windows.Forms.PictureBox
        CType(Me.tbLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPokemon
        '
        Me.txtPokemon.Location = New System.Drawing.Point(16, 48)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 20)
        Me.txtPokemon.TabIndex = 1
        Me.txtPokemon.Text = ""
        '
        'cboPokemon
        '
        Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPokemon.Location = New System.Drawing.Point(16, 72)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 21)
        Me.cboPokemon.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Pokemon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(104, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 24)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Set Personality"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPersonality
        '
        Me.txtPersonality.Location = New System.Drawing.Point(16, 120)
        Me.txtPersonality.Name = "txtPersonality"
        Me.txtPersonality.Size = New System.Drawing.Size(144, 20)
        Me.txtPersonality.TabIndex = 4
        Me.txtPersonality.Text = ""
        '
        'cboPersonality
        '
        Me.cboPersonality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPersonality.Location = New System.Drawing.Point(16, 144)
        Me.cboPersonality.Name = "cboPersonality"
        Me.cboPersonality.Size = New System.Drawing.Size(144, 21)
        Me.cboPersonality.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 24)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Set Level"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(176, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 24)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Set Stats/EVs"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(176, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 24)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Sp Att"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(176, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 24)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Def"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(176, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 24)
        Me.Label15.TabIndex = 102
        Me.Label15.Text = "Att"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(176, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 24)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "HP"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(176, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 24)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "Speed"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(176, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 24)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Total"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(176, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 24)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "Sp Def"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(240, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Stats"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(296, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "EVs"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTotalEV
        '
        Me.txtTotalEV.Location = New System.Drawing.Point(296, 216)
        Me.txtTotalEV.Name = "txtTotalEV"
        Me.txtTotalEV.ReadOnly = True
        Me.txtTotalEV.Size = New System.Drawing.Size(48, 20)
        Me.txtTotalEV.TabIndex = 99
        Me.txtTotalEV.TabStop = False
        Me.txtTotalEV.Text = "0"
        Me.txtTotalEV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalculate.Location = New System.Drawing.Point(272, 256)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.TabIndex = 20
        Me.cmdCalculate.Text = "&Calculate"
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(192, 256)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.TabIndex = 22
        Me.cmdClear.Text = "&Clear"
        '
        'cmdHiddenPower
        '
        Me.cmdHiddenPower.Enabled = False
        Me.cmdHiddenPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHiddenPower.Location = New System.Drawing.Point(464, 256)
        Me.cmdHiddenPower.Name = "cmdHiddenPower"
        Me.cmdHiddenPower.Size = New System.Drawing.Size(104, 23)
        Me.cmdHiddenPower.TabIndex = 21
        Me.cmdHiddenPower.Text = "&Hidden Power"
        '
        'lvIV1
        '
        Me.lvIV1.BackColor = System.Drawing.Color.Black
        Me.lvIV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvIV1.ForeColor = System.Drawing.Color.Yellow
        Me.lvIV1.Location = New System.Drawing.Point(360, 64)
        Me.lvIV1.Name = "lvIV1"
        Me.lvIV1.Size = New System.Drawing.Size(208, 48)
        Me.lvIV1.TabIndex = 126
        Me.lvIV1.View = System.Windows.Forms.View.Details
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(360, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 24)
        Me.Label9.TabIndex = 127
        Me.Label9.Text = "Pokemon's IVs"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvIV2
        '
        Me.lvIV2.BackColor = System.Drawing.Color.Black
        Me.lvIV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvIV2.ForeColor = System.Drawing.Color.Yellow
        Me.lvIV2.Location = New System.Drawing.Point(360, 112)
        Me.lvIV2.Name = "lvIV2"
        Me.lvIV2.Size = New System.Drawing.Size(208, 48)
        Me.lvIV2.TabIndex = 128
        Me.lvIV2.View = System.Windows.Forms.View.Details
        '
        'lblAvg
        '
        Me.lblAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvg.Location = New System.Drawing.Point(360, 168)
        Me.lblAvg.Name = "lblAvg"
        Me.lblAvg.Size = New System.Drawing.Size(208, 32)
        Me.lblAvg.TabIndex = 129
        Me.lblAvg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numHP
        '
        Me.numHP.Location = New System.Drawing.Point(240, 64)
        Me.numHP.Name = "numHP"
        Me.numHP.Size = New System.Drawing.Size(48, 20)
        Me.numHP.TabIndex = 8
        Me.numHP.Text = ""
        Me.numHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numAtt
        '
        Me.numAtt.Location = New System.Drawing.Point(240, 88)
        Me.numAtt.Name = "numAtt"
        Me.numAtt.Size = New System.Drawing.Size(48, 20)
        Me.numAtt.TabIndex = 9
        Me.numAtt.Text = ""
        Me.numAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numSpA
        '
        Me.numSpA.Location = New System.Drawing.Point(240, 136)
        Me.numSpA.Name = "numSpA"
        Me.numSpA.Size = New System.Drawing.Size(48, 20)
        Me.numSpA.TabIndex = 11
        Me.numSpA.Text = ""
        Me.numSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numDef
        '
        Me.numDef.Location = New System.Drawing.Point(240, 112)
        Me.numDef.Name = "numDef"
        Me.numDef.Size = New System.Drawing.Size(48, 20)
        Me.numDef.TabIndex = 10
        Me.numDef.Text = ""
        Me.numDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numSpeed
        '
        Me.numSpeed.Location = New System.Drawing.Point(240, 184)
        Me.numSpeed.Name = "numSpeed"
        Me.numSpeed.Size = New System.Drawing.Size(48, 20)
        Me.numSpeed.TabIndex = 13
        Me.numSpeed.Text = ""
        Me.numSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numSpD
        '
        Me.numSpD.Location = New System.Drawing.Point(240, 160)
        Me.numSpD.Name = "numSpD"
        Me.numSpD.Size = New System.Drawing.Size(48, 20)
        Me.numSpD.TabIndex = 12
        Me.numSpD.Text = ""
        Me.numSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEVAtt
        '
        Me.numEVAtt.Location = New System.Drawing.Point(296, 88)
        Me.numEVAtt.Name = "numEVAtt"
        Me.numEVAtt.Size = New System.Drawing.Size(48, 20)
        Me.numEVAtt.TabIndex = 15
        Me.numEVAtt.Text = ""
        Me.numEVAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEVHP
        '
        Me.numEVHP.Location = New System.Drawing.Point(296, 64)
        Me.numEVHP.Name = "numEVHP"
        Me.numEVHP.Size = New System.Drawing.Size(48, 20)
        Me.numEVHP.TabIndex = 14
        Me.numEVHP.Text = ""
        Me.numEVHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEVSpA
        '
        Me.numEVSpA.Location = New System.Drawing.Point(296, 136)
        Me.numEVSpA.Name = "numEVSpA"
        Me.numEVSpA.Size = New System.Drawing.Size(48, 20)
        Me.numEVSpA.TabIndex = 17
        Me.numEVSpA.Text = ""
        Me.numEVSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEVDef
        '
        Me.numEVDef.Location = New System.Drawing.Point(296, 112)
        Me.numEVDef.Name = "numEVDef"
        Me.numEVDef.Size = New System.Drawing.Size(48, 20)
        Me.numEVDef.TabIndex = 16
        Me.numEVDef.Text = ""
        Me.numEVDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEVSpeed
        '
        Me.numEVSpeed.Location = New System.Drawing.Point(296, 184)
        Me.numEVSpeed.Name = "numEVSpeed"
        Me.numEVSpeed.Size = New System.Drawing.Size(48, 20)
        Me.numEVSpeed.TabIndex = 19
        Me.numEVSpeed.Text = ""
        Me.numEVSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numEVSpD
        '
        Me.numEVSpD.Location = New System.Drawing.Point(296, 160)
        Me.numEVSpD.Name = "numEVSpD"
        Me.numEVSpD.Size = New System.Drawing.Size(48, 20)
        Me.numEVSpD.TabIndex = 18
        Me.numEVSpD.Text = ""
        Me.numEVSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numLevel
        '
        Me.numLevel.Location = New System.Drawing.Point(16, 192)
        Me.numLevel.Name = "numLevel"
        Me.numLevel.Size = New System.Drawing.Size(144, 20)
        Me.numLevel.TabIndex = 6
        Me.numLevel.Text = ""
        Me.numLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numPokemon
        '
        Me.numPokemon.Location = New System.Drawing.Point(104, 48)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 20)
        Me.numPokemon.TabIndex = 2
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbLevel
        '
        Me.tbLevel.AutoSize = False
        Me.tbLevel.Location = New System.Drawing.Point(8, 216)
        Me.tbLevel.Maximum = 100
        Me.tbLevel.Minimum = 1
        Me.tbLevel.Name = "tbLevel"
        Me.tbLevel.Size = New System.Drawing.Size(160, 24)
        Me.tbLevel.TabIndex = 7
        Me.tbLevel.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbLevel.Value = 1
        '
        'pbPokemon
        '
        Me.pbPokemon.Location = New System.Drawing.Point(368, 200)
        Me.pbPokemon.Name = "pbPokemon"
        Me.pbPokemon.Size = New System.Drawing.Size(75, 75)
        Me.pbPokemon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbPokemon.TabIndex = 254
        Me.pbPokemon.TabStop = False
        '
        'Calculate_IV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 293)
        Me.Controls.Add(Me.pbPokemon)
        Me.Controls.Add(Me.tbLevel)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.numLevel)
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
        Me.Controls.Add(Me.lblAvg)
        Me.Controls.Add(Me.lvIV2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lvIV1)
        Me.Controls.Add(Me.cmdHiddenPower)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.txtTotalEV)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboPersonality)
        Me.Controls.Add(Me.txtPersonality)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Calculate_IV"
        Me.Text = "Calculate IV"
        CType(Me.tbLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
