Partial Public Class Search_Parameters
    Inherits Pokemon3._0.BaseForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstPokemon As System.Windows.Forms.ListBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents cmdDeselectAll As System.Windows.Forms.Button
    Friend WithEvents cmdDeselect As System.Windows.Forms.Button
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents lstPokemonSelected As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstMovesSelected As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeselectAll2 As System.Windows.Forms.Button
    Friend WithEvents cmdDeselect2 As System.Windows.Forms.Button
    Friend WithEvents cmdSelect2 As System.Windows.Forms.Button
    Friend WithEvents txtMove As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstMoves As System.Windows.Forms.ListBox
    Friend WithEvents lvInfo As System.Windows.Forms.ListView
    Friend WithEvents cboBreedB As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboBreedA As System.Windows.Forms.ComboBox
    Friend WithEvents cboType2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboType1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAbility As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboExp As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSpDef As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSpAtt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDef As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAtt As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtHP As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbfr4str As System.Windows.Forms.RadioButton
    Friend WithEvents rbfr2weak As System.Windows.Forms.RadioButton
    Friend WithEvents rbfrimm As System.Windows.Forms.RadioButton
    Friend WithEvents rbfr2str As System.Windows.Forms.RadioButton
    Friend WithEvents rbfrnml As System.Windows.Forms.RadioButton
    Friend WithEvents rbfr4weak As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbto4str As System.Windows.Forms.RadioButton
    Friend WithEvents rbto2weak As System.Windows.Forms.RadioButton
    Friend WithEvents rbtoimm As System.Windows.Forms.RadioButton
    Friend WithEvents rbto2str As System.Windows.Forms.RadioButton
    Friend WithEvents rbtonml As System.Windows.Forms.RadioButton
    Friend WithEvents rbto4weak As System.Windows.Forms.RadioButton
    Friend WithEvents lstStrong As System.Windows.Forms.CheckedListBox
    Friend WithEvents cbAuto As System.Windows.Forms.CheckBox
    Friend WithEvents cbEmerald As System.Windows.Forms.CheckBox
    Friend WithEvents cbMoveOnly As System.Windows.Forms.CheckBox
    Friend WithEvents cbFRLG As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmdClearChecks As System.Windows.Forms.Button
    Friend WithEvents pbPokemon As System.Windows.Forms.PictureBox

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lstPokemon = New System.Windows.Forms.ListBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.cmdDeselectAll = New System.Windows.Forms.Button
        Me.cmdDeselect = New System.Windows.Forms.Button
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.lstPokemonSelected = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lstMovesSelected = New System.Windows.Forms.ListBox
        Me.cmdDeselectAll2 = New System.Windows.Forms.Button
        Me.cmdDeselect2 = New System.Windows.Forms.Button
        Me.cmdSelect2 = New System.Windows.Forms.Button
        Me.txtMove = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstMoves = New System.Windows.Forms.ListBox
        Me.lvInfo = New System.Windows.Forms.ListView
        Me.cboBreedB = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboBreedA = New System.Windows.Forms.ComboBox
        Me.cboType2 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboType1 = New System.Windows.Forms.ComboBox
        Me.cboAbility = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboExp = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtSpDef = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSpAtt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSpeed = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDef = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAtt = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtHP = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbfr4str = New System.Windows.Forms.RadioButton
        Me.rbfr2weak = New System.Windows.Forms.RadioButton
        Me.rbfrimm = New System.Windows.Forms.RadioButton
        Me.rbfr2str = New System.Windows.Forms.RadioButton
        Me.rbfrnml = New System.Windows.Forms.RadioButton
        Me.rbfr4weak = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbto4str = New System.Windows.Forms.RadioButton
        Me.rbto2weak = New System.Windows.Forms.RadioButton
        Me.rbtoimm = New System.Windows.Forms.RadioButton
        Me.rbto2str = New System.Windows.Forms.RadioButton
        Me.rbtonml = New System.Windows.Forms.RadioButton
        Me.rbto4weak = New System.Windows.Forms.RadioButton
        Me.lstStrong = New System.Windows.Forms.CheckedListBox
        Me.cbAuto = New System.Windows.Forms.CheckBox
        Me.cbEmerald = New System.Windows.Forms.CheckBox
        Me.cbMoveOnly = New System.Windows.Forms.CheckBox
        Me.cbFRLG = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.cmdClearChecks = New System.Windows.Forms.Button
        Me.pbPokemon = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(184, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 40)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "Selected Pokemon"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "Pokemon"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstPokemon
        '
        Me.lstPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPokemon.ItemHeight = 16
        Me.lstPokemon.Location = New System.Drawing.Point(8, 40)
        Me.lstPokemon.Name = "lstPokemon"
        Me.lstPokemon.Size = New System.Drawing.Size(128, 132)
        Me.lstPokemon.TabIndex = 76
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(8, 16)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(128, 22)
        Me.txtPokemon.TabIndex = 161
        Me.txtPokemon.Text = ""
        '
        'cmdDeselectAll
        '
        Me.cmdDeselectAll.Location = New System.Drawing.Point(144, 128)
        Me.cmdDeselectAll.Name = "cmdDeselectAll"
        Me.cmdDeselectAll.Size = New System.Drawing.Size(32, 23)
        Me.cmdDeselectAll.TabIndex = 81
        Me.cmdDeselectAll.Text = "<<<"
        '
        'cmdDeselect
        '
        Me.cmdDeselect.Location = New System.Drawing.Point(144, 88)
        Me.cmdDeselect.Name = "cmdDeselect"
        Me.cmdDeselect.Size = New System.Drawing.Size(32, 23)
        Me.cmdDeselect.TabIndex = 80
        Me.cmdDeselect.Text = "<"
        '
        'cmdSelect
        '
        Me.cmdSelect.Location = New System.Drawing.Point(144, 48)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(32, 23)
        Me.cmdSelect.TabIndex = 79
        Me.cmdSelect.Text = ">"
        '
        'lstPokemonSelected
        '
        Me.lstPokemonSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPokemonSelected.ItemHeight = 16
        Me.lstPokemonSelected.Location = New System.Drawing.Point(184, 40)
        Me.lstPokemonSelected.Name = "lstPokemonSelected"
        Me.lstPokemonSelected.Size = New System.Drawing.Size(128, 132)
        Me.lstPokemonSelected.TabIndex = 78
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(184, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 171
        Me.Label2.Text = "Selected Moves"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstMovesSelected
        '
        Me.lstMovesSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMovesSelected.ItemHeight = 16
        Me.lstMovesSelected.Location = New System.Drawing.Point(184, 216)
        Me.lstMovesSelected.Name = "lstMovesSelected"
        Me.lstMovesSelected.Size = New System.Drawing.Size(128, 132)
        Me.lstMovesSelected.Sorted = True
        Me.lstMovesSelected.TabIndex = 170
        '
        'cmdDeselectAll2
        '
        Me.cmdDeselectAll2.Location = New System.Drawing.Point(144, 304)
        Me.cmdDeselectAll2.Name = "cmdDeselectAll2"
        Me.cmdDeselectAll2.Size = New System.Drawing.Size(32, 23)
        Me.cmdDeselectAll2.TabIndex = 169
        Me.cmdDeselectAll2.Text = "<<<"
        '
        'cmdDeselect2
        '
        Me.cmdDeselect2.Location = New System.Drawing.Point(144, 264)
        Me.cmdDeselect2.Name = "cmdDeselect2"
        Me.cmdDeselect2.Size = New System.Drawing.Size(32, 23)
        Me.cmdDeselect2.TabIndex = 168
        Me.cmdDeselect2.Text = "<"
        '
        'cmdSelect2
        '
        Me.cmdSelect2.Location = New System.Drawing.Point(144, 224)
        Me.cmdSelect2.Name = "cmdSelect2"
        Me.cmdSelect2.Size = New System.Drawing.Size(32, 23)
        Me.cmdSelect2.TabIndex = 167
        Me.cmdSelect2.Text = ">"
        '
        'txtMove
        '
        Me.txtMove.Location = New System.Drawing.Point(8, 192)
        Me.txtMove.Name = "txtMove"
        Me.txtMove.Size = New System.Drawing.Size(128, 20)
        Me.txtMove.TabIndex = 164
        Me.txtMove.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Moves"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstMoves
        '
        Me.lstMoves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMoves.ItemHeight = 16
        Me.lstMoves.Location = New System.Drawing.Point(8, 216)
        Me.lstMoves.Name = "lstMoves"
        Me.lstMoves.Size = New System.Drawing.Size(128, 132)
        Me.lstMoves.Sorted = True
        Me.lstMoves.TabIndex = 165
        '
        'lvInfo
        '
        Me.lvInfo.AllowColumnReorder = True
        Me.lvInfo.BackColor = System.Drawing.Color.Black
        Me.lvInfo.ForeColor = System.Drawing.Color.Yellow
        Me.lvInfo.FullRowSelect = True
        Me.lvInfo.Location = New System.Drawing.Point(8, 352)
        Me.lvInfo.Name = "lvInfo"
        Me.lvInfo.Size = New System.Drawing.Size(744, 206)
        Me.lvInfo.TabIndex = 172
        Me.lvInfo.View = System.Windows.Forms.View.Details
        '
        'cboBreedB
        '
        Me.cboBreedB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBreedB.Items.AddRange(New Object() {"Any", "Bug", "Ditto", "Dragon", "Fairy", "Flying", "Ground", "Humanshape", "Indeterminate", "Mineral", "Monster", "None", "Plant", "Water 1", "Water 2", "Water 3"})
        Me.cboBreedB.Location = New System.Drawing.Point(632, 197)
        Me.cboBreedB.Name = "cboBreedB"
        Me.cboBreedB.Size = New System.Drawing.Size(120, 21)
        Me.cboBreedB.TabIndex = 180
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(632, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 23)
        Me.Label12.TabIndex = 179
        Me.Label12.Text = "Breeding B"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(632, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 23)
        Me.Label13.TabIndex = 178
        Me.Label13.Text = "Breeding A"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboBreedA
        '
        Me.cboBreedA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBreedA.Items.AddRange(New Object() {"Any", "Bug", "Ditto", "Dragon", "Fairy", "Flying", "Ground", "Humanshape", "Indeterminate", "Mineral", "Monster", "None", "Plant", "Water 1", "Water 2", "Water 3"})
        Me.cboBreedA.Location = New System.Drawing.Point(632, 141)
        Me.cboBreedA.Name = "cboBreedA"
        Me.cboBreedA.Size = New System.Drawing.Size(120, 21)
        Me.cboBreedA.TabIndex = 177
        '
        'cboType2
        '
        Me.cboType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType2.Location = New System.Drawing.Point(632, 85)
        Me.cboType2.Name = "cboType2"
        Me.cboType2.Size = New System.Drawing.Size(120, 21)
        Me.cboType2.TabIndex = 176
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(632, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 23)
        Me.Label10.TabIndex = 175
        Me.Label10.Text = "Type2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(632, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 23)
        Me.Label9.TabIndex = 174
        Me.Label9.Text = "Type1"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboType1
        '
        Me.cboType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType1.Location = New System.Drawing.Point(632, 29)
        Me.cboType1.Name = "cboType1"
        Me.cboType1.Size = New System.Drawing.Size(120, 21)
        Me.cboType1.TabIndex = 173
        '
        'cboAbility
        '
        Me.cboAbility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAbility.Location = New System.Drawing.Point(632, 254)
        Me.cboAbility.Name = "cboAbility"
        Me.cboAbility.Size = New System.Drawing.Size(120, 21)
        Me.cboAbility.TabIndex = 184
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(632, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 24)
        Me.Label16.TabIndex = 183
        Me.Label16.Text = "Ability"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboExp
        '
        Me.cboExp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExp.Items.AddRange(New Object() {"Any", "600,000", "800,000", "1,000,000", "1,059,860", "1,250,000", "1,640,000"})
        Me.cboExp.Location = New System.Drawing.Point(632, 320)
        Me.cboExp.Name = "cboExp"
        Me.cboExp.Size = New System.Drawing.Size(120, 21)
        Me.cboExp.TabIndex = 182
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(632, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 24)
        Me.Label11.TabIndex = 181
        Me.Label11.Text = "Lv. 100 XP"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(320, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(304, 16)
        Me.Label18.TabIndex = 197
        Me.Label18.Text = "Minimum Base Stat"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSpDef
        '
        Me.txtSpDef.Location = New System.Drawing.Point(528, 32)
        Me.txtSpDef.Name = "txtSpDef"
        Me.txtSpDef.Size = New System.Drawing.Size(40, 20)
        Me.txtSpDef.TabIndex = 189
        Me.txtSpDef.Text = ""
        Me.txtSpDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(528, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 196
        Me.Label7.Text = "SpDef"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSpAtt
        '
        Me.txtSpAtt.Location = New System.Drawing.Point(476, 32)
        Me.txtSpAtt.Name = "txtSpAtt"
        Me.txtSpAtt.Size = New System.Drawing.Size(40, 20)
        Me.txtSpAtt.TabIndex = 188
        Me.txtSpAtt.Text = ""
        Me.txtSpAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(476, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 195
        Me.Label6.Text = "SpAtt"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSpeed
        '
        Me.txtSpeed.Location = New System.Drawing.Point(580, 32)
        Me.txtSpeed.Name = "txtSpeed"
        Me.txtSpeed.Size = New System.Drawing.Size(40, 20)
        Me.txtSpeed.TabIndex = 187
        Me.txtSpeed.Text = ""
        Me.txtSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(580, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 194
        Me.Label5.Text = "Speed"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDef
        '
        Me.txtDef.Location = New System.Drawing.Point(424, 32)
        Me.txtDef.Name = "txtDef"
        Me.txtDef.Size = New System.Drawing.Size(40, 20)
        Me.txtDef.TabIndex = 186
        Me.txtDef.Text = ""
        Me.txtDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(424, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 193
        Me.Label8.Text = "Def"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAtt
        '
        Me.txtAtt.Location = New System.Drawing.Point(372, 32)
        Me.txtAtt.Name = "txtAtt"
        Me.txtAtt.Size = New System.Drawing.Size(40, 20)
        Me.txtAtt.TabIndex = 185
        Me.txtAtt.Text = ""
        Me.txtAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(372, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 192
        Me.Label14.Text = "Att"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtHP
        '
        Me.txtHP.Location = New System.Drawing.Point(320, 32)
        Me.txtHP.Name = "txtHP"
        Me.txtHP.Size = New System.Drawing.Size(40, 20)
        Me.txtHP.TabIndex = 190
        Me.txtHP.Text = ""
        Me.txtHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(320, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 191
        Me.Label15.Text = "HP"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(312, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(312, 23)
        Me.Label17.TabIndex = 198
        Me.Label17.Text = "Show Pokemon Between w/ Type(s)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbfr4str)
        Me.GroupBox1.Controls.Add(Me.rbfr2weak)
        Me.GroupBox1.Controls.Add(Me.rbfrimm)
        Me.GroupBox1.Controls.Add(Me.rbfr2str)
        Me.GroupBox1.Controls.Add(Me.rbfrnml)
        Me.GroupBox1.Controls.Add(Me.rbfr4weak)
        Me.GroupBox1.Location = New System.Drawing.Point(320, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(96, 120)
        Me.GroupBox1.TabIndex = 199
        Me.GroupBox1.TabStop = False
        '
        'rbfr4str
        '
        Me.rbfr4str.Location = New System.Drawing.Point(8, 80)
        Me.rbfr4str.Name = "rbfr4str"
        Me.rbfr4str.Size = New System.Drawing.Size(80, 16)
        Me.rbfr4str.TabIndex = 5
        Me.rbfr4str.Text = "4x+ Strong"
        '
        'rbfr2weak
        '
        Me.rbfr2weak.Location = New System.Drawing.Point(8, 32)
        Me.rbfr2weak.Name = "rbfr2weak"
        Me.rbfr2weak.Size = New System.Drawing.Size(80, 16)
        Me.rbfr2weak.TabIndex = 4
        Me.rbfr2weak.Text = "2x Weak"
        '
        'rbfrimm
        '
        Me.rbfrimm.Location = New System.Drawing.Point(8, 96)
        Me.rbfrimm.Name = "rbfrimm"
        Me.rbfrimm.Size = New System.Drawing.Size(80, 16)
        Me.rbfrimm.TabIndex = 3
        Me.rbfrimm.Text = "Immune"
        '
        'rbfr2str
        '
        Me.rbfr2str.Checked = True
        Me.rbfr2str.Location = New System.Drawing.Point(8, 64)
        Me.rbfr2str.Name = "rbfr2str"
        Me.rbfr2str.Size = New System.Drawing.Size(80, 16)
        Me.rbfr2str.TabIndex = 2
        Me.rbfr2str.TabStop = True
        Me.rbfr2str.Text = "2x Strong"
        '
        'rbfrnml
        '
        Me.rbfrnml.Location = New System.Drawing.Point(8, 48)
        Me.rbfrnml.Name = "rbfrnml"
        Me.rbfrnml.Size = New System.Drawing.Size(80, 18)
        Me.rbfrnml.TabIndex = 1
        Me.rbfrnml.Text = "Normal"
        '
        'rbfr4weak
        '
        Me.rbfr4weak.Location = New System.Drawing.Point(8, 16)
        Me.rbfr4weak.Name = "rbfr4weak"
        Me.rbfr4weak.Size = New System.Drawing.Size(80, 16)
        Me.rbfr4weak.TabIndex = 0
        Me.rbfr4weak.Text = "4x Weak"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbto4str)
        Me.GroupBox2.Controls.Add(Me.rbto2weak)
        Me.GroupBox2.Controls.Add(Me.rbtoimm)
        Me.GroupBox2.Controls.Add(Me.rbto2str)
        Me.GroupBox2.Controls.Add(Me.rbtonml)
        Me.GroupBox2.Controls.Add(Me.rbto4weak)
        Me.GroupBox2.Location = New System.Drawing.Point(416, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(96, 120)
        Me.GroupBox2.TabIndex = 200
        Me.GroupBox2.TabStop = False
        '
        'rbto4str
        '
        Me.rbto4str.Location = New System.Drawing.Point(8, 80)
        Me.rbto4str.Name = "rbto4str"
        Me.rbto4str.Size = New System.Drawing.Size(80, 16)
        Me.rbto4str.TabIndex = 5
        Me.rbto4str.Text = "4x+ Strong"
        '
        'rbto2weak
        '
        Me.rbto2weak.Location = New System.Drawing.Point(8, 32)
        Me.rbto2weak.Name = "rbto2weak"
        Me.rbto2weak.Size = New System.Drawing.Size(80, 16)
        Me.rbto2weak.TabIndex = 4
        Me.rbto2weak.Text = "2x Weak"
        '
        'rbtoimm
        '
        Me.rbtoimm.Checked = True
        Me.rbtoimm.Location = New System.Drawing.Point(8, 96)
        Me.rbtoimm.Name = "rbtoimm"
        Me.rbtoimm.Size = New System.Drawing.Size(80, 16)
        Me.rbtoimm.TabIndex = 3
        Me.rbtoimm.TabStop = True
        Me.rbtoimm.Text = "Immune"
        '
        'rbto2str
        '
        Me.rbto2str.Location = New System.Drawing.Point(8, 64)
        Me.rbto2str.Name = "rbto2str"
        Me.rbto2str.Size = New System.Drawing.Size(80, 16)
        Me.rbto2str.TabIndex = 2
        Me.rbto2str.Text = "2x Strong"
        '
        'rbtonml
        '
        Me.rbtonml.Location = New System.Drawing.Point(8, 48)
        Me.rbtonml.Name = "rbtonml"
        Me.rbtonml.Size = New System.Drawing.Size(80, 18)
        Me.rbtonml.TabIndex = 1
        Me.rbtonml.Text = "Normal"
        '
        'rbto4weak
        '
        Me.rbto4weak.Location = New System.Drawing.Point(8, 16)
        Me.rbto4weak.Name = "rbto4weak"
        Me.rbto4weak.Size = New System.Drawing.Size(80, 16)
        Me.rbto4weak.TabIndex = 0
        Me.rbto4weak.Text = "4x Weak"
        '
        'lstStrong
        '
        Me.lstStrong.CheckOnClick = True
        Me.lstStrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStrong.Location = New System.Drawing.Point(512, 88)
        Me.lstStrong.Name = "lstStrong"
        Me.lstStrong.Size = New System.Drawing.Size(112, 106)
        Me.lstStrong.Sorted = True
        Me.lstStrong.TabIndex = 201
        '
        'cbAuto
        '
        Me.cbAuto.Enabled = False
        Me.cbAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAuto.Location = New System.Drawing.Point(32, 48)
        Me.cbAuto.Name = "cbAuto"
        Me.cbAuto.Size = New System.Drawing.Size(152, 24)
        Me.cbAuto.TabIndex = 205
        Me.cbAuto.Text = "Include Level 01"
        '
        'cbEmerald
        '
        Me.cbEmerald.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmerald.Location = New System.Drawing.Point(16, 96)
        Me.cbEmerald.Name = "cbEmerald"
        Me.cbEmerald.Size = New System.Drawing.Size(152, 24)
        Me.cbEmerald.TabIndex = 204
        Me.cbEmerald.Text = "Emerald Move Tutor"
        '
        'cbMoveOnly
        '
        Me.cbMoveOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMoveOnly.Location = New System.Drawing.Point(16, 24)
        Me.cbMoveOnly.Name = "cbMoveOnly"
        Me.cbMoveOnly.Size = New System.Drawing.Size(152, 24)
        Me.cbMoveOnly.TabIndex = 203
        Me.cbMoveOnly.Text = "Only Learned Moves"
        '
        'cbFRLG
        '
        Me.cbFRLG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFRLG.Location = New System.Drawing.Point(16, 72)
        Me.cbFRLG.Name = "cbFRLG"
        Me.cbFRLG.Size = New System.Drawing.Size(152, 24)
        Me.cbFRLG.TabIndex = 202
        Me.cbFRLG.Text = "FR/LG Move Tutor"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbAuto)
        Me.GroupBox3.Controls.Add(Me.cbMoveOnly)
        Me.GroupBox3.Controls.Add(Me.cbEmerald)
        Me.GroupBox3.Controls.Add(Me.cbFRLG)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(320, 216)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 128)
        Me.GroupBox3.TabIndex = 206
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "For Move Search"
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(536, 304)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.TabIndex = 208
        Me.cmdSearch.Text = "&Search"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(520, 328)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(112, 16)
        Me.lblCount.TabIndex = 207
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdClearChecks
        '
        Me.cmdClearChecks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearChecks.Location = New System.Drawing.Point(520, 200)
        Me.cmdClearChecks.Name = "cmdClearChecks"
        Me.cmdClearChecks.Size = New System.Drawing.Size(104, 23)
        Me.cmdClearChecks.TabIndex = 209
        Me.cmdClearChecks.Text = "&Clear Checks"
        '
        'pbPokemon
        '
        Me.pbPokemon.Location = New System.Drawing.Point(536, 232)
        Me.pbPokemon.Name = "pbPokemon"
        Me.pbPokemon.Size = New System.Drawing.Size(75, 64)
        Me.pbPokemon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbPokemon.TabIndex = 210
        Me.pbPokemon.TabStop = False
        '
        'Search_Parameters
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 563)
        Me.Controls.Add(Me.pbPokemon)
        Me.Controls.Add(Me.cmdClearChecks)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lstStrong)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtSpDef)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSpAtt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSpeed)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDef)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtAtt)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtHP)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cboAbility)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cboExp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cboBreedB)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cboBreedA)
        Me.Controls.Add(Me.cboType2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboType1)
        Me.Controls.Add(Me.lvInfo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstMovesSelected)
        Me.Controls.Add(Me.cmdDeselectAll2)
        Me.Controls.Add(Me.cmdDeselect2)
        Me.Controls.Add(Me.cmdSelect2)
        Me.Controls.Add(Me.txtMove)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstMoves)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdDeselectAll)
        Me.Controls.Add(Me.cmdDeselect)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.lstPokemonSelected)
        Me.Controls.Add(Me.lstPokemon)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "Search_Parameters"
        Me.Text = "Search By Parameters"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
