Partial Class Other_Pokedex

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbRS As System.Windows.Forms.PictureBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents pbRSShiny As System.Windows.Forms.PictureBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pbFRLGShiny As System.Windows.Forms.PictureBox
    Friend WithEvents pbFRLG As System.Windows.Forms.PictureBox
    Friend WithEvents lvData1 As System.Windows.Forms.ListView
    Friend WithEvents lvData2 As System.Windows.Forms.ListView
    Friend WithEvents lvData3 As System.Windows.Forms.ListView
    Friend WithEvents lvData4 As System.Windows.Forms.ListView
    Friend WithEvents pbHP As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pbAtt As System.Windows.Forms.PictureBox
    Friend WithEvents pbSpA As System.Windows.Forms.PictureBox
    Friend WithEvents pbDef As System.Windows.Forms.PictureBox
    Friend WithEvents pbSpeed As System.Windows.Forms.PictureBox
    Friend WithEvents pbSpD As System.Windows.Forms.PictureBox
    Friend WithEvents pbTotal As System.Windows.Forms.PictureBox
    Friend WithEvents lblSpA As System.Windows.Forms.Label
    Friend WithEvents lblDef As System.Windows.Forms.Label
    Friend WithEvents lblAtt As System.Windows.Forms.Label
    Friend WithEvents lblHP As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSpD As System.Windows.Forms.Label
    Friend WithEvents lblEVSpA As System.Windows.Forms.Label
    Friend WithEvents lblEVDef As System.Windows.Forms.Label
    Friend WithEvents lblEVAtt As System.Windows.Forms.Label
    Friend WithEvents lblEVHP As System.Windows.Forms.Label
    Friend WithEvents lblEVSpeed As System.Windows.Forms.Label
    Friend WithEvents lblEVSpD As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rbMax255 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMaxPerc As System.Windows.Forms.RadioButton
    Friend WithEvents lstEmMT As System.Windows.Forms.ListBox
    Friend WithEvents lstFRLGMT As System.Windows.Forms.ListBox
    Friend WithEvents lstTMHM As System.Windows.Forms.ListBox
    Friend WithEvents lstEgg As System.Windows.Forms.ListBox
    Friend WithEvents lstLearned As System.Windows.Forms.ListBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboAbility As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblAbility As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmdMove As System.Windows.Forms.Button
    Friend WithEvents rbColorFixed As System.Windows.Forms.RadioButton
    Friend WithEvents rbColorPerc As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbRS = New System.Windows.Forms.PictureBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.pbRSShiny = New System.Windows.Forms.PictureBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.pbFRLGShiny = New System.Windows.Forms.PictureBox
        Me.pbFRLG = New System.Windows.Forms.PictureBox
        Me.lvData1 = New System.Windows.Forms.ListView
        Me.lvData2 = New System.Windows.Forms.ListView
        Me.lvData3 = New System.Windows.Forms.ListView
        Me.lvData4 = New System.Windows.Forms.ListView
        Me.pbHP = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.pbAtt = New System.Windows.Forms.PictureBox
        Me.pbSpA = New System.Windows.Forms.PictureBox
        Me.pbDef = New System.Windows.Forms.PictureBox
        Me.pbSpeed = New System.Windows.Forms.PictureBox
        Me.pbSpD = New System.Windows.Forms.PictureBox
        Me.pbTotal = New System.Windows.Forms.PictureBox
        Me.lblSpA = New System.Windows.Forms.Label
        Me.lblDef = New System.Windows.Forms.Label
        Me.lblAtt = New System.Windows.Forms.Label
        Me.lblHP = New System.Windows.Forms.Label
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblSpD = New System.Windows.Forms.Label
        Me.lblEVSpA = New System.Windows.Forms.Label
        Me.lblEVDef = New System.Windows.Forms.Label
        Me.lblEVAtt = New System.Windows.Forms.Label
        Me.lblEVHP = New System.Windows.Forms.Label
        Me.lblEVSpeed = New System.Windows.Forms.Label
        Me.lblEVSpD = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbMax255 = New System.Windows.Forms.RadioButton
        Me.rbMaxPerc = New System.Windows.Forms.RadioButton
        Me.lstEmMT = New System.Windows.Forms.ListBox
        Me.lstFRLGMT = New System.Windows.Forms.ListBox
        Me.lstTMHM = New System.Windows.Forms.ListBox
        Me.lstEgg = New System.Windows.Forms.ListBox
        Me.lstLearned = New System.Windows.Forms.ListBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cboAbility = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblAbility = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmdMove = New System.Windows.Forms.Button
        Me.rbColorFixed = New System.Windows.Forms.RadioButton
        Me.rbColorPerc = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'numPokemon
        '
        Me.numPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPokemon.Location = New System.Drawing.Point(96, 48)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 22)
        Me.numPokemon.TabIndex = 162
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Pokemon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPokemon
        '
        Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPokemon.Location = New System.Drawing.Point(8, 72)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 24)
        Me.cboPokemon.TabIndex = 163
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(8, 48)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 22)
        Me.txtPokemon.TabIndex = 161
        Me.txtPokemon.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 164
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbRS
        '
        Me.pbRS.Location = New System.Drawing.Point(160, 24)
        Me.pbRS.Name = "pbRS"
        Me.pbRS.Size = New System.Drawing.Size(75, 75)
        Me.pbRS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRS.TabIndex = 325
        Me.pbRS.TabStop = False
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(248, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 23)
        Me.Label33.TabIndex = 324
        Me.Label33.Text = "R/S Shiny"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(160, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 23)
        Me.Label32.TabIndex = 323
        Me.Label32.Text = "R/S"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbRSShiny
        '
        Me.pbRSShiny.Location = New System.Drawing.Point(248, 24)
        Me.pbRSShiny.Name = "pbRSShiny"
        Me.pbRSShiny.Size = New System.Drawing.Size(75, 75)
        Me.pbRSShiny.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRSShiny.TabIndex = 322
        Me.pbRSShiny.TabStop = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(680, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 23)
        Me.Label35.TabIndex = 321
        Me.Label35.Text = "FR/LG Shiny"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(592, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 23)
        Me.Label34.TabIndex = 320
        Me.Label34.Text = "FR/LG"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbFRLGShiny
        '
        Me.pbFRLGShiny.Location = New System.Drawing.Point(680, 24)
        Me.pbFRLGShiny.Name = "pbFRLGShiny"
        Me.pbFRLGShiny.Size = New System.Drawing.Size(75, 75)
        Me.pbFRLGShiny.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLGShiny.TabIndex = 319
        Me.pbFRLGShiny.TabStop = False
        '
        'pbFRLG
        '
        Me.pbFRLG.Location = New System.Drawing.Point(592, 24)
        Me.pbFRLG.Name = "pbFRLG"
        Me.pbFRLG.Size = New System.Drawing.Size(75, 75)
        Me.pbFRLG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLG.TabIndex = 318
        Me.pbFRLG.TabStop = False
        '
        'lvData1
        '
        Me.lvData1.BackColor = System.Drawing.Color.Black
        Me.lvData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvData1.ForeColor = System.Drawing.Color.Yellow
        Me.lvData1.Location = New System.Drawing.Point(335, 0)
        Me.lvData1.MultiSelect = False
        Me.lvData1.Name = "lvData1"
        Me.lvData1.Scrollable = False
        Me.lvData1.Size = New System.Drawing.Size(248, 45)
        Me.lvData1.TabIndex = 326
        Me.lvData1.View = System.Windows.Forms.View.Details
        '
        'lvData2
        '
        Me.lvData2.BackColor = System.Drawing.Color.Black
        Me.lvData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvData2.ForeColor = System.Drawing.Color.Yellow
        Me.lvData2.Location = New System.Drawing.Point(335, 52)
        Me.lvData2.MultiSelect = False
        Me.lvData2.Name = "lvData2"
        Me.lvData2.Scrollable = False
        Me.lvData2.Size = New System.Drawing.Size(248, 45)
        Me.lvData2.TabIndex = 327
        Me.lvData2.View = System.Windows.Forms.View.Details
        '
        'lvData3
        '
        Me.lvData3.BackColor = System.Drawing.Color.Black
        Me.lvData3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvData3.ForeColor = System.Drawing.Color.Yellow
        Me.lvData3.Location = New System.Drawing.Point(8, 104)
        Me.lvData3.MultiSelect = False
        Me.lvData3.Name = "lvData3"
        Me.lvData3.Scrollable = False
        Me.lvData3.Size = New System.Drawing.Size(752, 45)
        Me.lvData3.TabIndex = 328
        Me.lvData3.View = System.Windows.Forms.View.Details
        '
        'lvData4
        '
        Me.lvData4.BackColor = System.Drawing.Color.Black
        Me.lvData4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvData4.ForeColor = System.Drawing.Color.Yellow
        Me.lvData4.Location = New System.Drawing.Point(8, 152)
        Me.lvData4.MultiSelect = False
        Me.lvData4.Name = "lvData4"
        Me.lvData4.Scrollable = False
        Me.lvData4.Size = New System.Drawing.Size(752, 45)
        Me.lvData4.TabIndex = 329
        Me.lvData4.View = System.Windows.Forms.View.Details
        '
        'pbHP
        '
        Me.pbHP.BackColor = System.Drawing.SystemColors.Control
        Me.pbHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbHP.Location = New System.Drawing.Point(96, 228)
        Me.pbHP.Name = "pbHP"
        Me.pbHP.Size = New System.Drawing.Size(560, 8)
        Me.pbHP.TabIndex = 330
        Me.pbHP.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 335
        Me.Label12.Text = "Sp Att"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 333
        Me.Label14.Text = "Def"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 240)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 332
        Me.Label15.Text = "Att"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 331
        Me.Label16.Text = "HP"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 304)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.TabIndex = 334
        Me.Label13.Text = "Speed"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 337
        Me.Label10.Text = "Total"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 336
        Me.Label11.Text = "Sp Def"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbAtt
        '
        Me.pbAtt.BackColor = System.Drawing.SystemColors.Control
        Me.pbAtt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbAtt.Location = New System.Drawing.Point(96, 244)
        Me.pbAtt.Name = "pbAtt"
        Me.pbAtt.Size = New System.Drawing.Size(560, 8)
        Me.pbAtt.TabIndex = 338
        Me.pbAtt.TabStop = False
        '
        'pbSpA
        '
        Me.pbSpA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSpA.Location = New System.Drawing.Point(96, 276)
        Me.pbSpA.Name = "pbSpA"
        Me.pbSpA.Size = New System.Drawing.Size(560, 8)
        Me.pbSpA.TabIndex = 340
        Me.pbSpA.TabStop = False
        '
        'pbDef
        '
        Me.pbDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbDef.Location = New System.Drawing.Point(96, 260)
        Me.pbDef.Name = "pbDef"
        Me.pbDef.Size = New System.Drawing.Size(560, 8)
        Me.pbDef.TabIndex = 339
        Me.pbDef.TabStop = False
        '
        'pbSpeed
        '
        Me.pbSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSpeed.Location = New System.Drawing.Point(96, 308)
        Me.pbSpeed.Name = "pbSpeed"
        Me.pbSpeed.Size = New System.Drawing.Size(560, 8)
        Me.pbSpeed.TabIndex = 342
        Me.pbSpeed.TabStop = False
        '
        'pbSpD
        '
        Me.pbSpD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSpD.Location = New System.Drawing.Point(96, 292)
        Me.pbSpD.Name = "pbSpD"
        Me.pbSpD.Size = New System.Drawing.Size(560, 8)
        Me.pbSpD.TabIndex = 341
        Me.pbSpD.TabStop = False
        '
        'pbTotal
        '
        Me.pbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbTotal.Location = New System.Drawing.Point(96, 324)
        Me.pbTotal.Name = "pbTotal"
        Me.pbTotal.Size = New System.Drawing.Size(560, 8)
        Me.pbTotal.TabIndex = 343
        Me.pbTotal.TabStop = False
        '
        'lblSpA
        '
        Me.lblSpA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpA.Location = New System.Drawing.Point(56, 272)
        Me.lblSpA.Name = "lblSpA"
        Me.lblSpA.Size = New System.Drawing.Size(32, 16)
        Me.lblSpA.TabIndex = 348
        Me.lblSpA.Text = "Sp Att"
        Me.lblSpA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDef
        '
        Me.lblDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDef.Location = New System.Drawing.Point(56, 256)
        Me.lblDef.Name = "lblDef"
        Me.lblDef.Size = New System.Drawing.Size(32, 16)
        Me.lblDef.TabIndex = 346
        Me.lblDef.Text = "Def"
        Me.lblDef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAtt
        '
        Me.lblAtt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtt.Location = New System.Drawing.Point(56, 240)
        Me.lblAtt.Name = "lblAtt"
        Me.lblAtt.Size = New System.Drawing.Size(32, 16)
        Me.lblAtt.TabIndex = 345
        Me.lblAtt.Text = "Att"
        Me.lblAtt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHP
        '
        Me.lblHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHP.Location = New System.Drawing.Point(56, 224)
        Me.lblHP.Name = "lblHP"
        Me.lblHP.Size = New System.Drawing.Size(32, 16)
        Me.lblHP.TabIndex = 344
        Me.lblHP.Text = "HP"
        Me.lblHP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSpeed
        '
        Me.lblSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.Location = New System.Drawing.Point(56, 304)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(32, 16)
        Me.lblSpeed.TabIndex = 347
        Me.lblSpeed.Text = "Speed"
        Me.lblSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(56, 320)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(32, 16)
        Me.lblTotal.TabIndex = 350
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSpD
        '
        Me.lblSpD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpD.Location = New System.Drawing.Point(56, 288)
        Me.lblSpD.Name = "lblSpD"
        Me.lblSpD.Size = New System.Drawing.Size(32, 16)
        Me.lblSpD.TabIndex = 349
        Me.lblSpD.Text = "Sp Def"
        Me.lblSpD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEVSpA
        '
        Me.lblEVSpA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVSpA.Location = New System.Drawing.Point(728, 272)
        Me.lblEVSpA.Name = "lblEVSpA"
        Me.lblEVSpA.Size = New System.Drawing.Size(32, 16)
        Me.lblEVSpA.TabIndex = 355
        Me.lblEVSpA.Text = "Sp Att"
        Me.lblEVSpA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEVDef
        '
        Me.lblEVDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVDef.Location = New System.Drawing.Point(728, 256)
        Me.lblEVDef.Name = "lblEVDef"
        Me.lblEVDef.Size = New System.Drawing.Size(32, 16)
        Me.lblEVDef.TabIndex = 353
        Me.lblEVDef.Text = "Def"
        Me.lblEVDef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEVAtt
        '
        Me.lblEVAtt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVAtt.Location = New System.Drawing.Point(728, 240)
        Me.lblEVAtt.Name = "lblEVAtt"
        Me.lblEVAtt.Size = New System.Drawing.Size(32, 16)
        Me.lblEVAtt.TabIndex = 352
        Me.lblEVAtt.Text = "Att"
        Me.lblEVAtt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEVHP
        '
        Me.lblEVHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVHP.Location = New System.Drawing.Point(728, 224)
        Me.lblEVHP.Name = "lblEVHP"
        Me.lblEVHP.Size = New System.Drawing.Size(32, 16)
        Me.lblEVHP.TabIndex = 351
        Me.lblEVHP.Text = "HP"
        Me.lblEVHP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEVSpeed
        '
        Me.lblEVSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVSpeed.Location = New System.Drawing.Point(728, 304)
        Me.lblEVSpeed.Name = "lblEVSpeed"
        Me.lblEVSpeed.Size = New System.Drawing.Size(32, 16)
        Me.lblEVSpeed.TabIndex = 354
        Me.lblEVSpeed.Text = "Speed"
        Me.lblEVSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEVSpD
        '
        Me.lblEVSpD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEVSpD.Location = New System.Drawing.Point(728, 288)
        Me.lblEVSpD.Name = "lblEVSpD"
        Me.lblEVSpD.Size = New System.Drawing.Size(32, 16)
        Me.lblEVSpD.TabIndex = 356
        Me.lblEVSpD.Text = "Sp Def"
        Me.lblEVSpD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(656, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1, 104)
        Me.Label5.TabIndex = 358
        '
        'rbMax255
        '
        Me.rbMax255.Checked = True
        Me.rbMax255.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMax255.Location = New System.Drawing.Point(0, 0)
        Me.rbMax255.Name = "rbMax255"
        Me.rbMax255.Size = New System.Drawing.Size(136, 16)
        Me.rbMax255.TabIndex = 359
        Me.rbMax255.TabStop = True
        Me.rbMax255.Text = "Max based on 255"
        '
        'rbMaxPerc
        '
        Me.rbMaxPerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMaxPerc.Location = New System.Drawing.Point(136, 0)
        Me.rbMaxPerc.Name = "rbMaxPerc"
        Me.rbMaxPerc.Size = New System.Drawing.Size(124, 16)
        Me.rbMaxPerc.TabIndex = 360
        Me.rbMaxPerc.Text = "Max based on %"
        '
        'lstEmMT
        '
        Me.lstEmMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmMT.ItemHeight = 16
        Me.lstEmMT.Location = New System.Drawing.Point(632, 376)
        Me.lstEmMT.Name = "lstEmMT"
        Me.lstEmMT.Size = New System.Drawing.Size(128, 132)
        Me.lstEmMT.Sorted = True
        Me.lstEmMT.TabIndex = 376
        '
        'lstFRLGMT
        '
        Me.lstFRLGMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFRLGMT.ItemHeight = 16
        Me.lstFRLGMT.Location = New System.Drawing.Point(496, 376)
        Me.lstFRLGMT.Name = "lstFRLGMT"
        Me.lstFRLGMT.Size = New System.Drawing.Size(128, 132)
        Me.lstFRLGMT.Sorted = True
        Me.lstFRLGMT.TabIndex = 375
        '
        'lstTMHM
        '
        Me.lstTMHM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTMHM.ItemHeight = 16
        Me.lstTMHM.Location = New System.Drawing.Point(360, 376)
        Me.lstTMHM.Name = "lstTMHM"
        Me.lstTMHM.Size = New System.Drawing.Size(128, 132)
        Me.lstTMHM.Sorted = True
        Me.lstTMHM.TabIndex = 374
        '
        'lstEgg
        '
        Me.lstEgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEgg.ItemHeight = 16
        Me.lstEgg.Location = New System.Drawing.Point(224, 376)
        Me.lstEgg.Name = "lstEgg"
        Me.lstEgg.Size = New System.Drawing.Size(128, 132)
        Me.lstEgg.Sorted = True
        Me.lstEgg.TabIndex = 373
        '
        'lstLearned
        '
        Me.lstLearned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLearned.ItemHeight = 16
        Me.lstLearned.Location = New System.Drawing.Point(8, 376)
        Me.lstLearned.Name = "lstLearned"
        Me.lstLearned.Size = New System.Drawing.Size(208, 132)
        Me.lstLearned.Sorted = True
        Me.lstLearned.TabIndex = 372
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(360, 360)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 16)
        Me.Label17.TabIndex = 371
        Me.Label17.Text = "TM/HM"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(632, 360)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 16)
        Me.Label19.TabIndex = 370
        Me.Label19.Text = "Emerald MT"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(496, 360)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 16)
        Me.Label20.TabIndex = 369
        Me.Label20.Text = "FR/LG MT"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(224, 360)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 16)
        Me.Label21.TabIndex = 368
        Me.Label21.Text = "Egg Move"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 360)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(208, 16)
        Me.Label22.TabIndex = 367
        Me.Label22.Text = "Learned"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboAbility
        '
        Me.cboAbility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAbility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAbility.Location = New System.Drawing.Point(96, 200)
        Me.cboAbility.Name = "cboAbility"
        Me.cboAbility.Size = New System.Drawing.Size(144, 24)
        Me.cboAbility.TabIndex = 377
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 24)
        Me.Label23.TabIndex = 378
        Me.Label23.Text = "Ability"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAbility
        '
        Me.lblAbility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbility.Location = New System.Drawing.Point(248, 200)
        Me.lblAbility.Name = "lblAbility"
        Me.lblAbility.Size = New System.Drawing.Size(512, 23)
        Me.lblAbility.TabIndex = 379
        Me.lblAbility.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(680, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 384
        Me.Label4.Text = "Sp Att"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(680, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 382
        Me.Label6.Text = "Def"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(680, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 381
        Me.Label7.Text = "Att"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(680, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 380
        Me.Label8.Text = "HP"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(680, 304)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 383
        Me.Label9.Text = "Speed"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(680, 288)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 385
        Me.Label18.Text = "Sp Def"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(656, 264)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 16)
        Me.Label24.TabIndex = 386
        Me.Label24.Text = "EVs"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdMove
        '
        Me.cmdMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMove.Location = New System.Drawing.Point(306, 516)
        Me.cmdMove.Name = "cmdMove"
        Me.cmdMove.Size = New System.Drawing.Size(157, 23)
        Me.cmdMove.TabIndex = 387
        Me.cmdMove.Text = "&View Move Description"
        '
        'rbColorFixed
        '
        Me.rbColorFixed.Checked = True
        Me.rbColorFixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbColorFixed.Location = New System.Drawing.Point(368, 336)
        Me.rbColorFixed.Name = "rbColorFixed"
        Me.rbColorFixed.Size = New System.Drawing.Size(152, 16)
        Me.rbColorFixed.TabIndex = 388
        Me.rbColorFixed.TabStop = True
        Me.rbColorFixed.Text = "Color based on Fixed"
        '
        'rbColorPerc
        '
        Me.rbColorPerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbColorPerc.Location = New System.Drawing.Point(520, 336)
        Me.rbColorPerc.Name = "rbColorPerc"
        Me.rbColorPerc.Size = New System.Drawing.Size(132, 16)
        Me.rbColorPerc.TabIndex = 389
        Me.rbColorPerc.Text = "Color based on %"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbMax255)
        Me.Panel1.Controls.Add(Me.rbMaxPerc)
        Me.Panel1.Location = New System.Drawing.Point(96, 336)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(264, 16)
        Me.Panel1.TabIndex = 390
        '
        'Pokedex
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(768, 548)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rbColorPerc)
        Me.Controls.Add(Me.rbColorFixed)
        Me.Controls.Add(Me.cmdMove)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblAbility)
        Me.Controls.Add(Me.cboAbility)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lstEmMT)
        Me.Controls.Add(Me.lstFRLGMT)
        Me.Controls.Add(Me.lstTMHM)
        Me.Controls.Add(Me.lstEgg)
        Me.Controls.Add(Me.lstLearned)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblEVSpA)
        Me.Controls.Add(Me.lblEVDef)
        Me.Controls.Add(Me.lblEVAtt)
        Me.Controls.Add(Me.lblEVHP)
        Me.Controls.Add(Me.lblEVSpeed)
        Me.Controls.Add(Me.lblEVSpD)
        Me.Controls.Add(Me.lblSpA)
        Me.Controls.Add(Me.lblDef)
        Me.Controls.Add(Me.lblAtt)
        Me.Controls.Add(Me.lblHP)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblSpD)
        Me.Controls.Add(Me.pbTotal)
        Me.Controls.Add(Me.pbSpeed)
        Me.Controls.Add(Me.pbSpD)
        Me.Controls.Add(Me.pbSpA)
        Me.Controls.Add(Me.pbDef)
        Me.Controls.Add(Me.pbAtt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.pbHP)
        Me.Controls.Add(Me.lvData4)
        Me.Controls.Add(Me.lvData3)
        Me.Controls.Add(Me.lvData2)
        Me.Controls.Add(Me.lvData1)
        Me.Controls.Add(Me.pbRS)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.pbRSShiny)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.pbFRLGShiny)
        Me.Controls.Add(Me.pbFRLG)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Name = "Pokedex"
        Me.Text = "Pokedex"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
