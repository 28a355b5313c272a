<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyPokemon_Plan
    Inherits BaseForm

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

    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtHoldItem As System.Windows.Forms.TextBox
    Friend WithEvents cboAbility As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboPersonality As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboHoldItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMove4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMove3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMove2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMove1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdChoose As System.Windows.Forms.Button
    Friend WithEvents pbHoldItem As System.Windows.Forms.PictureBox
    Friend WithEvents pbAbility As System.Windows.Forms.PictureBox
    Friend WithEvents pbPersonality As System.Windows.Forms.PictureBox
    Friend WithEvents txtPersonality As System.Windows.Forms.TextBox
    Friend WithEvents lvBasicData As System.Windows.Forms.ListView
    Friend WithEvents lvBasicData3 As System.Windows.Forms.ListView
    Friend WithEvents lvBasicData2 As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lvStats As System.Windows.Forms.ListView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEvolution As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdFindChain As System.Windows.Forms.Button
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents cmdViewStrWeak As System.Windows.Forms.Button
    Friend WithEvents cbMove1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMove2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMove3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMove4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBlueshirt As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents pbFRLGShiny As System.Windows.Forms.PictureBox
    Friend WithEvents pbRSShiny As System.Windows.Forms.PictureBox
    Friend WithEvents pbFRLG As System.Windows.Forms.PictureBox
    Friend WithEvents pbRS As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MyPokemon_Plan))
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtHoldItem = New System.Windows.Forms.TextBox
        Me.cboAbility = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboPersonality = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboHoldItem = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMove4 = New System.Windows.Forms.TextBox
        Me.txtMove3 = New System.Windows.Forms.TextBox
        Me.txtMove2 = New System.Windows.Forms.TextBox
        Me.txtMove1 = New System.Windows.Forms.TextBox
        Me.cmdChoose = New System.Windows.Forms.Button
        Me.pbHoldItem = New System.Windows.Forms.PictureBox
        Me.pbAbility = New System.Windows.Forms.PictureBox
        Me.pbPersonality = New System.Windows.Forms.PictureBox
        Me.txtPersonality = New System.Windows.Forms.TextBox
        Me.lvBasicData = New System.Windows.Forms.ListView
        Me.lvBasicData3 = New System.Windows.Forms.ListView
        Me.lvBasicData2 = New System.Windows.Forms.ListView
        Me.Label4 = New System.Windows.Forms.Label
        Me.lvStats = New System.Windows.Forms.ListView
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtEvolution = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdFindChain = New System.Windows.Forms.Button
        Me.cmdFind = New System.Windows.Forms.Button
        Me.cmdViewStrWeak = New System.Windows.Forms.Button
        Me.cbMove1 = New System.Windows.Forms.CheckBox
        Me.cbMove2 = New System.Windows.Forms.CheckBox
        Me.cbMove3 = New System.Windows.Forms.CheckBox
        Me.cbMove4 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBlueshirt = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.pbFRLGShiny = New System.Windows.Forms.PictureBox
        Me.pbFRLG = New System.Windows.Forms.PictureBox
        Me.pbRS = New System.Windows.Forms.PictureBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.pbRSShiny = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'numPokemon
        '
        Me.numPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPokemon.Location = New System.Drawing.Point(96, 56)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 22)
        Me.numPokemon.TabIndex = 156
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "Pokemon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPokemon
        '
        Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPokemon.Location = New System.Drawing.Point(8, 80)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 24)
        Me.cboPokemon.TabIndex = 157
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(8, 56)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 22)
        Me.txtPokemon.TabIndex = 155
        Me.txtPokemon.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtHoldItem
        '
        Me.txtHoldItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoldItem.Location = New System.Drawing.Point(8, 200)
        Me.txtHoldItem.Name = "txtHoldItem"
        Me.txtHoldItem.Size = New System.Drawing.Size(144, 22)
        Me.txtHoldItem.TabIndex = 269
        Me.txtHoldItem.Text = ""
        '
        'cboAbility
        '
        Me.cboAbility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAbility.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAbility.Items.AddRange(New Object() {"6", "5", "4", "3", "2", "1", "0", "-1", "-2", "-3", "-4", "-5", "-6"})
        Me.cboAbility.Location = New System.Drawing.Point(8, 272)
        Me.cboAbility.Name = "cboAbility"
        Me.cboAbility.Size = New System.Drawing.Size(144, 21)
        Me.cboAbility.TabIndex = 273
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(144, 24)
        Me.Label15.TabIndex = 274
        Me.Label15.Text = "Set Ability"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPersonality
        '
        Me.cboPersonality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPersonality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPersonality.ItemHeight = 13
        Me.cboPersonality.Location = New System.Drawing.Point(8, 152)
        Me.cboPersonality.Name = "cboPersonality"
        Me.cboPersonality.Size = New System.Drawing.Size(144, 21)
        Me.cboPersonality.TabIndex = 270
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 24)
        Me.Label11.TabIndex = 272
        Me.Label11.Text = "Set Personality"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboHoldItem
        '
        Me.cboHoldItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHoldItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHoldItem.Location = New System.Drawing.Point(8, 224)
        Me.cboHoldItem.Name = "cboHoldItem"
        Me.cboHoldItem.Size = New System.Drawing.Size(144, 21)
        Me.cboHoldItem.TabIndex = 268
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 24)
        Me.Label7.TabIndex = 271
        Me.Label7.Text = "Set Hold Item"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 296)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 23)
        Me.Label8.TabIndex = 282
        Me.Label8.Text = "Moves"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMove4
        '
        Me.txtMove4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMove4.Location = New System.Drawing.Point(8, 392)
        Me.txtMove4.Name = "txtMove4"
        Me.txtMove4.ReadOnly = True
        Me.txtMove4.Size = New System.Drawing.Size(144, 22)
        Me.txtMove4.TabIndex = 281
        Me.txtMove4.Text = ""
        '
        'txtMove3
        '
        Me.txtMove3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMove3.Location = New System.Drawing.Point(8, 368)
        Me.txtMove3.Name = "txtMove3"
        Me.txtMove3.ReadOnly = True
        Me.txtMove3.Size = New System.Drawing.Size(144, 22)
        Me.txtMove3.TabIndex = 280
        Me.txtMove3.Text = ""
        '
        'txtMove2
        '
        Me.txtMove2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMove2.Location = New System.Drawing.Point(8, 344)
        Me.txtMove2.Name = "txtMove2"
        Me.txtMove2.ReadOnly = True
        Me.txtMove2.Size = New System.Drawing.Size(144, 22)
        Me.txtMove2.TabIndex = 279
        Me.txtMove2.Text = ""
        '
        'txtMove1
        '
        Me.txtMove1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMove1.Location = New System.Drawing.Point(8, 320)
        Me.txtMove1.Name = "txtMove1"
        Me.txtMove1.ReadOnly = True
        Me.txtMove1.Size = New System.Drawing.Size(144, 22)
        Me.txtMove1.TabIndex = 278
        Me.txtMove1.Text = ""
        '
        'cmdChoose
        '
        Me.cmdChoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChoose.Location = New System.Drawing.Point(8, 424)
        Me.cmdChoose.Name = "cmdChoose"
        Me.cmdChoose.Size = New System.Drawing.Size(141, 24)
        Me.cmdChoose.TabIndex = 283
        Me.cmdChoose.Text = "&Choose Moves"
        '
        'pbHoldItem
        '
        Me.pbHoldItem.Image = CType(resources.GetObject("pbHoldItem.Image"), System.Drawing.Image)
        Me.pbHoldItem.Location = New System.Drawing.Point(152, 224)
        Me.pbHoldItem.Name = "pbHoldItem"
        Me.pbHoldItem.Size = New System.Drawing.Size(21, 21)
        Me.pbHoldItem.TabIndex = 284
        Me.pbHoldItem.TabStop = False
        '
        'pbAbility
        '
        Me.pbAbility.Image = CType(resources.GetObject("pbAbility.Image"), System.Drawing.Image)
        Me.pbAbility.Location = New System.Drawing.Point(152, 272)
        Me.pbAbility.Name = "pbAbility"
        Me.pbAbility.Size = New System.Drawing.Size(21, 21)
        Me.pbAbility.TabIndex = 285
        Me.pbAbility.TabStop = False
        '
        'pbPersonality
        '
        Me.pbPersonality.Image = CType(resources.GetObject("pbPersonality.Image"), System.Drawing.Image)
        Me.pbPersonality.Location = New System.Drawing.Point(152, 152)
        Me.pbPersonality.Name = "pbPersonality"
        Me.pbPersonality.Size = New System.Drawing.Size(21, 21)
        Me.pbPersonality.TabIndex = 286
        Me.pbPersonality.TabStop = False
        '
        'txtPersonality
        '
        Me.txtPersonality.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPersonality.Location = New System.Drawing.Point(8, 128)
        Me.txtPersonality.Name = "txtPersonality"
        Me.txtPersonality.Size = New System.Drawing.Size(144, 22)
        Me.txtPersonality.TabIndex = 287
        Me.txtPersonality.Text = ""
        '
        'lvBasicData
        '
        Me.lvBasicData.BackColor = System.Drawing.Color.Black
        Me.lvBasicData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvBasicData.ForeColor = System.Drawing.Color.Yellow
        Me.lvBasicData.Location = New System.Drawing.Point(184, 32)
        Me.lvBasicData.MultiSelect = False
        Me.lvBasicData.Name = "lvBasicData"
        Me.lvBasicData.Scrollable = False
        Me.lvBasicData.Size = New System.Drawing.Size(504, 48)
        Me.lvBasicData.TabIndex = 288
        Me.lvBasicData.View = System.Windows.Forms.View.Details
        '
        'lvBasicData3
        '
        Me.lvBasicData3.BackColor = System.Drawing.Color.Black
        Me.lvBasicData3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvBasicData3.ForeColor = System.Drawing.Color.Yellow
        Me.lvBasicData3.Location = New System.Drawing.Point(184, 128)
        Me.lvBasicData3.MultiSelect = False
        Me.lvBasicData3.Name = "lvBasicData3"
        Me.lvBasicData3.Scrollable = False
        Me.lvBasicData3.Size = New System.Drawing.Size(504, 48)
        Me.lvBasicData3.TabIndex = 291
        Me.lvBasicData3.View = System.Windows.Forms.View.Details
        '
        'lvBasicData2
        '
        Me.lvBasicData2.BackColor = System.Drawing.Color.Black
        Me.lvBasicData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvBasicData2.ForeColor = System.Drawing.Color.Yellow
        Me.lvBasicData2.Location = New System.Drawing.Point(184, 80)
        Me.lvBasicData2.MultiSelect = False
        Me.lvBasicData2.Name = "lvBasicData2"
        Me.lvBasicData2.Scrollable = False
        Me.lvBasicData2.Size = New System.Drawing.Size(504, 48)
        Me.lvBasicData2.TabIndex = 290
        Me.lvBasicData2.View = System.Windows.Forms.View.Details
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(184, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(504, 23)
        Me.Label4.TabIndex = 293
        Me.Label4.Text = "Pokemon Base Stats"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvStats
        '
        Me.lvStats.BackColor = System.Drawing.Color.Black
        Me.lvStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvStats.ForeColor = System.Drawing.Color.Yellow
        Me.lvStats.Location = New System.Drawing.Point(184, 264)
        Me.lvStats.MultiSelect = False
        Me.lvStats.Name = "lvStats"
        Me.lvStats.Scrollable = False
        Me.lvStats.Size = New System.Drawing.Size(504, 48)
        Me.lvStats.TabIndex = 292
        Me.lvStats.View = System.Windows.Forms.View.Details
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(184, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(504, 23)
        Me.Label5.TabIndex = 294
        Me.Label5.Text = "General Pokemon Information"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(184, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(504, 23)
        Me.Label6.TabIndex = 295
        Me.Label6.Text = "Evolutionary Path"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEvolution
        '
        Me.txtEvolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvolution.Location = New System.Drawing.Point(184, 200)
        Me.txtEvolution.Multiline = True
        Me.txtEvolution.Name = "txtEvolution"
        Me.txtEvolution.ReadOnly = True
        Me.txtEvolution.Size = New System.Drawing.Size(504, 40)
        Me.txtEvolution.TabIndex = 296
        Me.txtEvolution.Text = ""
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(528, 448)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(80, 24)
        Me.cmdSave.TabIndex = 302
        Me.cmdSave.Text = "&Save"
        '
        'cmdFindChain
        '
        Me.cmdFindChain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindChain.Location = New System.Drawing.Point(8, 448)
        Me.cmdFindChain.Name = "cmdFindChain"
        Me.cmdFindChain.Size = New System.Drawing.Size(141, 24)
        Me.cmdFindChain.TabIndex = 301
        Me.cmdFindChain.Text = "&Find Chain"
        '
        'cmdFind
        '
        Me.cmdFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFind.Location = New System.Drawing.Point(352, 448)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(104, 24)
        Me.cmdFind.TabIndex = 298
        Me.cmdFind.Text = "&Find Pokemon"
        '
        'cmdViewStrWeak
        '
        Me.cmdViewStrWeak.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewStrWeak.Location = New System.Drawing.Point(240, 448)
        Me.cmdViewStrWeak.Name = "cmdViewStrWeak"
        Me.cmdViewStrWeak.Size = New System.Drawing.Size(112, 24)
        Me.cmdViewStrWeak.TabIndex = 297
        Me.cmdViewStrWeak.Text = "&View Str/Weak"
        '
        'cbMove1
        '
        Me.cbMove1.Enabled = False
        Me.cbMove1.Location = New System.Drawing.Point(152, 320)
        Me.cbMove1.Name = "cbMove1"
        Me.cbMove1.Size = New System.Drawing.Size(16, 24)
        Me.cbMove1.TabIndex = 303
        '
        'cbMove2
        '
        Me.cbMove2.Enabled = False
        Me.cbMove2.Location = New System.Drawing.Point(152, 344)
        Me.cbMove2.Name = "cbMove2"
        Me.cbMove2.Size = New System.Drawing.Size(16, 24)
        Me.cbMove2.TabIndex = 304
        '
        'cbMove3
        '
        Me.cbMove3.Enabled = False
        Me.cbMove3.Location = New System.Drawing.Point(152, 368)
        Me.cbMove3.Name = "cbMove3"
        Me.cbMove3.Size = New System.Drawing.Size(16, 24)
        Me.cbMove3.TabIndex = 305
        '
        'cbMove4
        '
        Me.cbMove4.Enabled = False
        Me.cbMove4.Location = New System.Drawing.Point(152, 392)
        Me.cbMove4.Name = "cbMove4"
        Me.cbMove4.Size = New System.Drawing.Size(16, 24)
        Me.cbMove4.TabIndex = 306
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(184, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(504, 23)
        Me.Label9.TabIndex = 307
        Me.Label9.Text = "Greenhat's Moveset Suggestion(s)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBlueshirt
        '
        Me.txtBlueshirt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlueshirt.Location = New System.Drawing.Point(184, 336)
        Me.txtBlueshirt.Multiline = True
        Me.txtBlueshirt.Name = "txtBlueshirt"
        Me.txtBlueshirt.ReadOnly = True
        Me.txtBlueshirt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBlueshirt.Size = New System.Drawing.Size(504, 112)
        Me.txtBlueshirt.TabIndex = 308
        Me.txtBlueshirt.TabStop = False
        Me.txtBlueshirt.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(456, 448)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 24)
        Me.cmdCancel.TabIndex = 309
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(704, 344)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 23)
        Me.Label35.TabIndex = 313
        Me.Label35.Text = "FR/LG Shiny"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(704, 232)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 23)
        Me.Label34.TabIndex = 312
        Me.Label34.Text = "FR/LG"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbFRLGShiny
        '
        Me.pbFRLGShiny.Location = New System.Drawing.Point(704, 368)
        Me.pbFRLGShiny.Name = "pbFRLGShiny"
        Me.pbFRLGShiny.Size = New System.Drawing.Size(75, 75)
        Me.pbFRLGShiny.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLGShiny.TabIndex = 311
        Me.pbFRLGShiny.TabStop = False
        '
        'pbFRLG
        '
        Me.pbFRLG.Location = New System.Drawing.Point(704, 256)
        Me.pbFRLG.Name = "pbFRLG"
        Me.pbFRLG.Size = New System.Drawing.Size(75, 75)
        Me.pbFRLG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLG.TabIndex = 310
        Me.pbFRLG.TabStop = False
        '
        'pbRS
        '
        Me.pbRS.Location = New System.Drawing.Point(704, 32)
        Me.pbRS.Name = "pbRS"
        Me.pbRS.Size = New System.Drawing.Size(75, 75)
        Me.pbRS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRS.TabIndex = 317
        Me.pbRS.TabStop = False
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(704, 120)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 23)
        Me.Label33.TabIndex = 316
        Me.Label33.Text = "R/S Shiny"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(704, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 23)
        Me.Label32.TabIndex = 315
        Me.Label32.Text = "R/S"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbRSShiny
        '
        Me.pbRSShiny.Location = New System.Drawing.Point(704, 144)
        Me.pbRSShiny.Name = "pbRSShiny"
        Me.pbRSShiny.Size = New System.Drawing.Size(75, 75)
        Me.pbRSShiny.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRSShiny.TabIndex = 314
        Me.pbRSShiny.TabStop = False
        '
        'MyPokemon_Plan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(787, 485)
        Me.Controls.Add(Me.pbRS)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.pbRSShiny)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.pbFRLGShiny)
        Me.Controls.Add(Me.pbFRLG)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtBlueshirt)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbMove4)
        Me.Controls.Add(Me.cbMove3)
        Me.Controls.Add(Me.cbMove2)
        Me.Controls.Add(Me.cbMove1)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdFindChain)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.cmdViewStrWeak)
        Me.Controls.Add(Me.txtEvolution)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lvStats)
        Me.Controls.Add(Me.lvBasicData3)
        Me.Controls.Add(Me.lvBasicData2)
        Me.Controls.Add(Me.lvBasicData)
        Me.Controls.Add(Me.txtPersonality)
        Me.Controls.Add(Me.pbPersonality)
        Me.Controls.Add(Me.pbAbility)
        Me.Controls.Add(Me.pbHoldItem)
        Me.Controls.Add(Me.cmdChoose)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtMove4)
        Me.Controls.Add(Me.txtMove3)
        Me.Controls.Add(Me.txtMove2)
        Me.Controls.Add(Me.txtMove1)
        Me.Controls.Add(Me.txtHoldItem)
        Me.Controls.Add(Me.cboAbility)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cboPersonality)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cboHoldItem)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MyPokemon_Plan"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plan a Pokemon"
        Me.ResumeLayout(False)

    End Sub

End Class
