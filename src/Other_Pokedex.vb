' Shows the details of one Pokémon picked in cboPokemon: base stats as labels and coloured bars,
' breeding, experience and evolution data in list views, sprites, ability text and the moves it
' can learn. Load fills the lookup data sets and the per-stat maximums first, and the bar and
' colour code divides by those maximums. Each selection copies the chosen row into the one-row
' `data` table, and every display reads from that table. The radio-button handlers redraw bars and
' colours from `data` and the stat labels, so they do nothing until a selection has filled them.
' Selecting a move in any list clears the others, and the Move button or a double-click sends that
' move to a Search_Moves form.
Imports System.Data.OleDb

Public Class Other_Pokedex
    Inherits Pokemon3._0.BaseForm

    ''' <summary>
    ''' Holds at most one row, the selected Pokémon. Its columns are created in Load, and every
    ''' selection clears it and adds one row.
    ''' </summary>
    Private data As New DataTable
    ''' <summary>
    ''' Set once in Load from the largest value of each stat in the Pokemon table. These are the
    ''' denominators for relative bar widths and relative colouring.
    ''' </summary>
    Private maxHP As Integer
    Private maxAtt As Integer
    Private maxDef As Integer
    Private maxSpA As Integer
    Private maxSpD As Integer
    Private maxSpeed As Integer
    ''' <summary>
    ''' Largest sum of the six base stats over all Pokémon. The total bar and total colour are
    ''' measured against it.
    ''' </summary>
    Private maxTotal As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Form Level Events "

    ''' <summary>
    ''' Runs the one-time setup. Lookup tables and maximums are loaded, then the combo is filled,
    ''' and finally the list view columns are laid out.
    ''' </summary>
    Private Sub Pokedex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()

            ' Validate Pokemon DataSet is Loaded
            If CheckLoad(dsPokemon) Then LoadPokemonNames()

            ' Each lookup data set is queried only when CheckLoad returns True for it.
            If CheckLoad(dsAbilities) Then dsAbilities = SelectData("Select * From Abilities")

            ' Columns are added by name only, so each one is a String column. Values copied in
            ' later are held as text, which lets ExperienceTo100 be overwritten with formatted
            ' text during a selection.
            For i = 0 To dsPokemon.Tables(0).Columns.Count - 1
                data.Columns.Add(dsPokemon.Tables(0).Columns(i).ColumnName)
            Next

            If CheckLoad(dsTM) Then dsTM = SelectData("Select * From TMs")
            If CheckLoad(dsHM) Then dsHM = SelectData("Select * From HMs")

            ' One aggregate row: columns 0–5 are the highest HP, Att, Def, SpA, SpD and Speed, and
            ' column 6 is the highest six-stat sum. They are read below by position, so the select
            ' order must match the assignments.
            Dim dtTemp As DataTable = SelectData("Select Max(HP), Max(Att), Max(Def), Max(SpA), Max(SpD), Max(SPeed), Max((HP + Att + Def + SpA + SpD + Speed)) as total From Pokemon").Tables(0)
            maxHP = CType(dtTemp.Rows(0).Item(0), Integer)
            maxAtt = CType(dtTemp.Rows(0).Item(1), Integer)
            maxDef = CType(dtTemp.Rows(0).Item(2), Integer)
            maxSpA = CType(dtTemp.Rows(0).Item(3), Integer)
            maxSpD = CType(dtTemp.Rows(0).Item(4), Integer)
            maxSpeed = CType(dtTemp.Rows(0).Item(5), Integer)
            maxTotal = CType(dtTemp.Rows(0).Item(6), Integer)

            LoadPokemonComboData(cboPokemon)
            ' When this changes the index, SelectedIndexChanged fires and fills the display for
            ' the first Pokémon.
            cboPokemon.SelectedIndex = 0

            ' The first header "|" has width 0, a hidden column. LoadListViewData later gives it a
            ' field of its own by naming the first field twice, so each field list has one entry
            ' per column.
            SetupListView(lvData1, "|,No,Old No,Type 1,Type 2", "0,50,64,65,65")
            For i As Integer = 1 To 4
                lvData1.Columns(i).TextAlign = HorizontalAlignment.Center
            Next
            ' Only the Steps column is centred. The two breeding columns keep their default
            ' alignment.
            SetupListView(lvData2, "Breeding A,Breeding B,Steps", "97,97,50")
            lvData2.Columns(2).TextAlign = HorizontalAlignment.Center
            ' Lv100 Exp, Male, Female, Height, Weight and Base XP are centred. Species and May
            ' Hold keep their default alignment.
            SetupListView(lvData3, "|,Lv100 Exp,Male,Female,Height,Weight,Species,May Hold,Base XP", "0,100,55,65,65,75,160,163,65")
            For i As Integer = 1 To 5
                lvData3.Columns(i).TextAlign = HorizontalAlignment.Center
            Next
            lvData3.Columns(8).TextAlign = HorizontalAlignment.Center
            SetupListView(lvData4, "Evolutionary Path", "748")
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " ComboBox Events "

    ''' <summary>
    ''' Rebuilds the whole display for the selected entry. The combo's SelectedIndex is used
    ''' directly as a row index into dsPokemon.Tables(0), so the combo must list Pokémon in the same
    ''' order as that table.
    ''' </summary>
    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged
        Try
            ' A negative index means nothing is selected, so the current display is left
            ' unchanged.
            If cboPokemon.SelectedIndex >= 0 Then
                lstLearned.Items.Clear()
                lstEgg.Items.Clear()
                lstTMHM.Items.Clear()
                lstFRLGMT.Items.Clear()
                lstEmMT.Items.Clear()
                data.Rows.Clear()

                ' Copies by column position. This relies on `data` having been built in Load from
                ' the same table with the same column order.
                Dim dr As DataRow = data.NewRow
                For i = 0 To data.Columns.Count - 1
                    dr(i) = dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)(i)
                Next
                data.Rows.Add(dr)

                ' Rewrites the stored value as grouped text, for example 1250000 becomes
                ' "1,250,000", before the list view shows it.
                data.Rows(0)("ExperienceTo100") = Format(CType(data.Rows(0)("ExperienceTo100"), Integer), "#,##0")
                ' Shortens evolution text so it fits the single list view column. For example "Use
                ' Water Stone" becomes "Use W. Stone", and "with" becomes "w/".
                data.Rows(0)("Evolution") = CType(data.Rows(0)("Evolution"), String).Replace("Water", "W.").Replace("Thunder", "T.").Replace("Fire", "F.").Replace("with", "w/").Replace("Leaf", "L.").Replace("Happiness", "Happy")

                lvData1.Items.Clear()
                lvData2.Items.Clear()
                lvData3.Items.Clear()
                lvData4.Items.Clear()

                LoadListViewData(lvData1, data, "Number,Number,OldNumber,Type1,Type2", 0, 0)
                LoadListViewData(lvData2, data, "BreedingA,BreedingB,Steps", 0, 0)
                LoadListViewData(lvData3, data, "ExperienceTo100,ExperienceTo100,MaleGender,FemaleGender,Height,Weight,Species,HoldItem,BaseXP", 0, 0)
                LoadListViewData(lvData4, data, "Evolution", 0, 0)

                ' Fills cboAbility for this Pokémon. Its SelectedIndexChanged handler then shows
                ' the description.
                LoadAbilities(cboAbility, cboPokemon.SelectedIndex)

                ' Load the Data into the labels
                lblHP.Text = CStr(data.Rows(0)("HP"))
                lblAtt.Text = CStr(data.Rows(0)("Att"))
                lblDef.Text = CStr(data.Rows(0)("Def"))
                lblSpA.Text = CStr(data.Rows(0)("SpA"))
                lblSpD.Text = CStr(data.Rows(0)("SpD"))
                lblSpeed.Text = CStr(data.Rows(0)("Speed"))
                lblTotal.Text = CStr(data.Rows(0)("Total"))

                lblEVHP.Text = CStr(data.Rows(0)("EVHP"))
                lblEVAtt.Text = CStr(data.Rows(0)("EVAtt"))
                lblEVDef.Text = CStr(data.Rows(0)("EVDef"))
                lblEVSpA.Text = CStr(data.Rows(0)("EVSpA"))
                lblEVSpD.Text = CStr(data.Rows(0)("EVSpD"))
                lblEVSpeed.Text = CStr(data.Rows(0)("EVSpeed"))

                ' Bar length fractions. The 255 option measures each stat against a fixed ceiling
                ' of 255, while the other option measures it against the highest value of that
                ' stat in the table. The total always uses maxTotal.
                Dim hpP, attP, defP, spaP, spdP, speedP As Double
                If rbMax255.Checked Then
                    hpP = CType(data.Rows(0).Item("HP") / 255, Double)
                    attP = CType(data.Rows(0).Item("Att") / 255, Double)
                    defP = CType(data.Rows(0).Item("Def") / 255, Double)
                    spaP = CType(data.Rows(0).Item("SpA") / 255, Double)
                    spdP = CType(data.Rows(0).Item("SpD") / 255, Double)
                    speedP = CType(data.Rows(0).Item("Speed") / 255, Double)
                Else
                    hpP = CType(data.Rows(0).Item("HP") / maxHP, Double)
                    attP = CType(data.Rows(0).Item("Att") / maxAtt, Double)
                    defP = CType(data.Rows(0).Item("Def") / maxDef, Double)
                    spaP = CType(data.Rows(0).Item("SpA") / maxSpA, Double)
                    spdP = CType(data.Rows(0).Item("SpD") / maxSpD, Double)
                    speedP = CType(data.Rows(0).Item("Speed") / maxSpeed, Double)
                End If
                Dim totalP As Double = CType(data.Rows(0).Item("Total") / maxTotal, Double)

                ' Colours are computed from the label text just set, not from `data`, so the
                ' labels must be filled first. In fixed mode the total is divided by 5, giving a
                ' per-stat average on the same scale; for example 450 becomes 90, which is orange.
                If rbColorFixed.Checked Then
                    pbHP.BackColor = CType(GetStatColor(CType(lblHP.Text, Double)), Color)
                    pbAtt.BackColor = CType(GetStatColor(CType(lblAtt.Text, Double)), Color)
                    pbDef.BackColor = CType(GetStatColor(CType(lblDef.Text, Double)), Color)
                    pbSpA.BackColor = CType(GetStatColor(CType(lblSpA.Text, Double)), Color)
                    pbSpD.BackColor = CType(GetStatColor(CType(lblSpD.Text, Double)), Color)
                    pbSpeed.BackColor = CType(GetStatColor(CType(lblSpeed.Text, Double)), Color)
                    pbTotal.BackColor = CType(GetStatColor(CType(lblTotal.Text, Double) / 5), Color)
                Else
                    pbHP.BackColor = CType(GetStatColor(CType(lblHP.Text, Double) / maxHP), Color)
                    pbAtt.BackColor = CType(GetStatColor(CType(lblAtt.Text, Double) / maxAtt), Color)
                    pbDef.BackColor = CType(GetStatColor(CType(lblDef.Text, Double) / maxDef), Color)
                    pbSpA.BackColor = CType(GetStatColor(CType(lblSpA.Text, Double) / maxSpA), Color)
                    pbSpD.BackColor = CType(GetStatColor(CType(lblSpD.Text, Double) / maxSpD), Color)
                    pbSpeed.BackColor = CType(GetStatColor(CType(lblSpeed.Text, Double) / maxSpeed), Color)
                    pbTotal.BackColor = CType(GetStatColor(CType(lblTotal.Text, Double) / maxTotal), Color)
                End If

                ' Bars are at most 560 pixels wide at a fraction of 1. For example, Att 130 in 255
                ' mode gives 560 × 130 / 255 ≈ 285.
                pbHP.Width = CType(560 * hpP, Integer)
                pbAtt.Width = CType(560 * attP, Integer)
                pbDef.Width = CType(560 * defP, Integer)
                pbSpA.Width = CType(560 * spaP, Integer)
                pbSpD.Width = CType(560 * spdP, Integer)
                pbSpeed.Width = CType(560 * speedP, Integer)
                pbTotal.Width = CType(560 * totalP, Integer)

                LoadPictures()
                RefreshMoves()
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object, and every caller casts the result to
    ''' Color. In fixed mode perc is a raw stat: under 50 gives green, under 75 yellow, under 100
    ''' orange, otherwise red. In relative mode perc is a fraction of the maximum with quarter
    ''' bands; for example HP 100 against maxHP 255 is 0.39, which gives yellow.
    ''' </summary>
    Private Function GetStatColor(ByVal perc As Double)
        If rbColorFixed.Checked Then
            If perc < 50 Then
                Return Color.Green
            ElseIf perc < 75 Then
                Return Color.Yellow
            ElseIf perc < 100 Then
                Return Color.Orange
            Else
                Return Color.Red
            End If
        Else
            If perc < 0.25 Then
                Return Color.Green
            ElseIf perc < 0.5 Then
                Return Color.Yellow
            ElseIf perc < 0.75 Then
                Return Color.Orange
            Else
                Return Color.Red
            End If
        End If
    End Function

#End Region

#Region " Local Subs "

    ''' <summary>
    ''' Loads four sprites for the selected Pokémon's Number into the picture boxes.
    ''' </summary>
    Private Sub LoadPictures()
        Try
            Dim num As Integer = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))
            GetPokemonImage(num, pbRS.Image, "RS")

            num = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))
            GetPokemonImage(num, pbRSShiny.Image, "RSShiny")

            num = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))
            ' GetPokemonImage reports success as a Boolean. When the FRLG sprite is not found, the
            ' RS sprite is requested for the same box instead.
            If Not GetPokemonImage(num, pbFRLG.Image, "FRLG") Then GetPokemonImage(num, pbFRLG.Image, "RS")

            num = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))
            If Not GetPokemonImage(num, pbFRLGShiny.Image, "FRLGShiny") Then GetPokemonImage(num, pbFRLGShiny.Image, "RSShiny")

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " TextBox Events "

    ''' <summary>
    ''' Selects the combo entry that matches the typed name.
    ''' </summary>
    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    ''' <summary>
    ''' Keeps the typed number between 1 and 389 before searching by number. Empty text is left
    ''' alone so the box can be cleared. Overwriting Text raises this handler again, and that second
    ''' pass finds the value already in range.
    ''' </summary>
    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        Dim temp As Integer = GetIntDefault(numPokemon.Text)
        If temp > 389 Then numPokemon.Text = CStr(389) Else If GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then numPokemon.Text = CStr(1)
        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

#End Region

#Region " RadioButton Events "

    ''' <summary>
    ''' Handles both buttons of the pair, so one switch raises it twice, once for each button, and
    ''' both passes compute the same widths. The row check skips it before the first selection.
    ''' </summary>
    Private Sub rbMax255_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMax255.CheckedChanged, rbMaxPerc.CheckedChanged
        Try
            If data.Rows.Count > 0 Then
                Dim hpP, attP, defP, spaP, spdP, speedP As Double
                If rbMax255.Checked Then
                    hpP = CType(data.Rows(0).Item("HP") / 255, Double)
                    attP = CType(data.Rows(0).Item("Att") / 255, Double)
                    defP = CType(data.Rows(0).Item("Def") / 255, Double)
                    spaP = CType(data.Rows(0).Item("SpA") / 255, Double)
                    spdP = CType(data.Rows(0).Item("SpD") / 255, Double)
                    speedP = CType(data.Rows(0).Item("Speed") / 255, Double)
                Else
                    hpP = CType(data.Rows(0).Item("HP") / maxHP, Double)
                    attP = CType(data.Rows(0).Item("Att") / maxAtt, Double)
                    defP = CType(data.Rows(0).Item("Def") / maxDef, Double)
                    spaP = CType(data.Rows(0).Item("SpA") / maxSpA, Double)
                    spdP = CType(data.Rows(0).Item("SpD") / maxSpD, Double)
                    speedP = CType(data.Rows(0).Item("Speed") / maxSpeed, Double)
                End If
                Dim totalP As Double = CType(data.Rows(0).Item("Total") / maxTotal, Double)

                pbHP.Width = CType(560 * hpP, Integer)
                pbAtt.Width = CType(560 * attP, Integer)
                pbDef.Width = CType(560 * defP, Integer)
                pbSpA.Width = CType(560 * spaP, Integer)
                pbSpD.Width = CType(560 * spdP, Integer)
                pbSpeed.Width = CType(560 * speedP, Integer)
                pbTotal.Width = CType(560 * totalP, Integer)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recolours the bars from the stat labels of the last selection, using the same rules as the
    ''' selection handler. It is also raised once for each button of the pair.
    ''' </summary>
    Private Sub rbColorFixed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbColorFixed.CheckedChanged, rbColorPerc.CheckedChanged
        Try
            If data.Rows.Count > 0 Then
                If rbColorFixed.Checked Then
                    pbHP.BackColor = CType(GetStatColor(CType(lblHP.Text, Double)), Color)
                    pbAtt.BackColor = CType(GetStatColor(CType(lblAtt.Text, Double)), Color)
                    pbDef.BackColor = CType(GetStatColor(CType(lblDef.Text, Double)), Color)
                    pbSpA.BackColor = CType(GetStatColor(CType(lblSpA.Text, Double)), Color)
                    pbSpD.BackColor = CType(GetStatColor(CType(lblSpD.Text, Double)), Color)
                    pbSpeed.BackColor = CType(GetStatColor(CType(lblSpeed.Text, Double)), Color)
                    pbTotal.BackColor = CType(GetStatColor(CType(lblTotal.Text, Double) / 5), Color)
                Else
                    pbHP.BackColor = CType(GetStatColor(CType(lblHP.Text, Double) / maxHP), Color)
                    pbAtt.BackColor = CType(GetStatColor(CType(lblAtt.Text, Double) / maxAtt), Color)
                    pbDef.BackColor = CType(GetStatColor(CType(lblDef.Text, Double) / maxDef), Color)
                    pbSpA.BackColor = CType(GetStatColor(CType(lblSpA.Text, Double) / maxSpA), Color)
                    pbSpD.BackColor = CType(GetStatColor(CType(lblSpD.Text, Double) / maxSpD), Color)
                    pbSpeed.BackColor = CType(GetStatColor(CType(lblSpeed.Text, Double) / maxSpeed), Color)
                    pbTotal.BackColor = CType(GetStatColor(CType(lblTotal.Text, Double) / maxTotal), Color)
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " Ability "

    ''' <summary>
    ''' Finds the chosen ability in the Abilities table and shows the Description of the first
    ''' matching row.
    ''' </summary>
    Private Sub cboAbility_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAbility.SelectedIndexChanged
        If cboAbility.SelectedIndex >= 0 Then
            Dim dvTemp As New DataView(dsAbilities.Tables(0))
            ' Doubling single quotes keeps an apostrophe in an ability name from ending the
            ' filter's string literal.
            dvTemp.RowFilter = "Ability = '" & cboAbility.Text.Replace("'", "''") & "'"
            lblAbility.Text = dvTemp.Item(0)("Description")
        End If
    End Sub

#End Region

#Region " Moves "

    ''' <summary>
    ''' Fills the five move lists for the selected Number. The level-up list is built by hand
    ''' because a single PokeMoves row can give entries for several games. The other four lists are
    ''' plain filtered queries.
    ''' </summary>
    Private Sub RefreshMoves()
        Dim da As New OleDbCommand
        ' Setup Level Up Move List
        Dim num As Integer = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))

        da = New OleDbCommand
        ' Level-up rows have RS_Level above 0, or -1 for rows that only carry levels for other
        ' games. Rows with RS_Level 0 are the ones the later queries use. OleDb binds parameters
        ' by position, so the @Num name is only a label.
        da.CommandText = "Select Distinct * From PokeMoves Where [Number] = @Num and (RS_Level > 0 or RS_Level = -1)"
        da.Parameters.Add("@Num", OleDbType.Integer).Value = num
        Dim dtRSMoves As DataTable = SelectData(da).Tables(0)
        Dim dtTemp As New DataTable
        dtTemp.Columns.Add("Move")
        For i As Integer = 0 To dtRSMoves.Rows.Count - 1
            Dim level, rLevel, gLevel, emLevel As Integer
            With dtRSMoves.Rows(i)
                level = CInt(.Item("RS_Level"))
                rLevel = CInt(.Item("R_Level"))
                gLevel = CInt(.Item("G_Level"))
                emLevel = CInt(.Item("Em_Level"))
            End With
            ' When all four level columns agree, the move gets a single entry with no game tag.
            ' Levels under 10 get a leading zero so every prefix has the form "NN - ", which
            ' cmdMove_Click strips with Substring(4).
            If level = rLevel And level = gLevel And level = emLevel Then
                If level < 10 Then
                    Dim dr As DataRow = dtTemp.NewRow
                    dr(0) = "0" & CStr(level) & " - " & dtRSMoves.Rows(i).Item("Move")
                    dtTemp.Rows.Add(dr)
                Else
                    Dim dr As DataRow = dtTemp.NewRow
                    dr(0) = CStr(level) & " - " & dtRSMoves.Rows(i).Item("Move")
                    dtTemp.Rows.Add(dr)
                End If
            Else
                ' Example: RS 12, R 15, G 15, Em 12 fails the all-equal test. This branch adds "12
                ' - Move (R/S/E)", the F/L check below adds "15 - Move (F/L)", and the Em check
                ' adds nothing because Em equals RS.
                If Not level = gLevel And level > 0 AndAlso level = emLevel Then
                    If level < 10 Then
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = "0" & CStr(level) & " - " & dtRSMoves.Rows(i).Item("Move") & " (R/S/E)"
                        dtTemp.Rows.Add(dr)
                    Else
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = CStr(level) & " - " & dtRSMoves.Rows(i).Item("Move") & " (R/S/E)"
                        dtTemp.Rows.Add(dr)
                    End If
                ElseIf (Not level = gLevel Or level = rLevel) And level > 0 Then
                    If level < 10 Then
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = "0" & CStr(level) & " - " & dtRSMoves.Rows(i).Item("Move") & " (R/S)"
                        dtTemp.Rows.Add(dr)
                    Else
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = CStr(level) & " - " & dtRSMoves.Rows(i).Item("Move") & " (R/S)"
                        dtTemp.Rows.Add(dr)
                    End If
                End If
                ' The row's R_Level value is listed under the (F/L) tag whenever RS_Level differs
                ' from G_Level, or when RS_Level, R_Level and G_Level all agree.
                If (Not level = gLevel Or level = rLevel) And rLevel > 0 Then
                    If rLevel < 10 Then
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = "0" & CStr(rLevel) & " - " & dtRSMoves.Rows(i).Item("Move") & " (F/L)"
                        dtTemp.Rows.Add(dr)
                    Else
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = CStr(rLevel) & " - " & dtRSMoves.Rows(i).Item("Move") & " (F/L)"
                        dtTemp.Rows.Add(dr)
                    End If
                End If
                ' Emerald-only entries appear for rows whose RS_Level is -1, or whose RS_Level,
                ' R_Level and G_Level agree.
                If Not level = emLevel And emLevel > 0 And (level = -1 Or level = gLevel And level = rLevel) Then
                    If emLevel < 10 Then
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = "0" & CStr(emLevel) & " - " & dtRSMoves.Rows(i).Item("Move") & " (Em)"
                        dtTemp.Rows.Add(dr)
                    Else
                        Dim dr As DataRow = dtTemp.NewRow
                        dr(0) = CStr(emLevel) & " - " & dtRSMoves.Rows(i).Item("Move") & " (Em)"
                        dtTemp.Rows.Add(dr)
                    End If
                End If
            End If
        Next
        dtRSMoves = dtTemp
        ' Entries appear in the order they were generated: row by row, with the R/S, F/L and Em
        ' entries of each row together.
        LoadListData(lstLearned, dtTemp, "Move")

        ' Setup Egg Moves
        da = New OleDbCommand
        ' Egg moves, TM/HM moves and tutor moves come only from rows with RS_Level 0 that carry
        ' the matching 'Y' flag. DISTINCT removes repeated move names.
        da.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and Egg_Move = 'Y'"
        da.Parameters.Add("@Num", OleDbType.Integer).Value = num
        Dim dtEggmoves As DataTable = SelectData(da).Tables(0)
        LoadListData(lstEgg, dtEggmoves, "Move")

        ' Setup TM/HM's
        da = New OleDbCommand
        da.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and TM_HM = 'Y'"
        da.Parameters.Add("@Num", OleDbType.Integer).Value = num
        Dim dtTMHMmoves As DataTable = SelectData(da).Tables(0)
        LoadListData(lstTMHM, dtTMHMmoves, "Move")

        ' Setup FRLG Move Tutor
        da = New OleDbCommand
        da.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and RG_MoveTutor = 'Y'"
        da.Parameters.Add("@Num", OleDbType.Integer).Value = num
        Dim dtFRLGmoves As DataTable = SelectData(da).Tables(0)
        LoadListData(lstFRLGMT, dtFRLGmoves, "Move")

        ' Setup Emerald Move Tutor
        da = New OleDbCommand
        da.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and EM_MoveTutor = 'Y'"
        da.Parameters.Add("@Num", OleDbType.Integer).Value = num
        Dim dtEMmoves As DataTable = SelectData(da).Tables(0)
        LoadListData(lstEmMT, dtEMmoves, "Move")
    End Sub

#Region " SelectedIndex Clearing Listboxes "

    Private Sub lstLearned_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLearned.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstOther_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetupListIndexes(sender)
    End Sub

    Private Sub lstEgg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEgg.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstTMHM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTMHM.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstFRLGMT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFRLGMT.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstEmMT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEmMT.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    ''' <summary>
    ''' Keeps at most one ListBox selected among the form's direct child controls. Clearing another
    ''' list raises that list's handler with index -1, and the &gt;= 0 guard stops it from clearing
    ''' again. cmdMove_Click relies on this, since it takes the first list that has a selection.
    ''' </summary>
    Private Sub SetupListIndexes(ByVal sender As Object)
        If CType(sender, ListBox).SelectedIndex >= 0 Then
            For i = 0 To Me.Controls.Count - 1
                If TypeOf Me.Controls(i) Is ListBox Then
                    If Me.Controls(i) IsNot sender Then
                        CType(Me.Controls(i), ListBox).SelectedIndex = -1
                    End If
                End If
            Next
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Stores the selected move name under "MoveSearch" in Session and then opens a Search_Moves
    ''' form through StartNewForm.
    ''' </summary>
    Private Sub cmdMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMove.Click
        Try
            If lstLearned.SelectedIndex = -1 AndAlso lstEgg.SelectedIndex = -1 AndAlso lstTMHM.SelectedIndex = -1 AndAlso lstFRLGMT.SelectedIndex = -1 AndAlso lstEmMT.SelectedIndex = -1 Then
                MsgBox("Please select a move first!", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If lstLearned.SelectedIndex >= 0 Then
                    ' Example: "07 - Tackle (R/S)" becomes "Tackle (R/S)" after Substring(4) and
                    ' Trim. The loop then cuts at "(" to leave "Tackle". Entries without a tag
                    ' pass through unchanged.
                    Dim temp As String = CType(lstLearned.SelectedItem, String).Substring(4).Trim
                    For i = 0 To temp.Length - 1
                        If temp.Chars(i) = "(" Then
                            temp = temp.Substring(0, i).Trim
                            Exit For
                        End If
                    Next
                    Session("MoveSearch") = temp
                ElseIf lstEgg.SelectedIndex >= 0 Then
                    ' The other lists hold bare move names, so their items are stored as they are.
                    Session("MoveSearch") = lstEgg.SelectedItem
                ElseIf lstTMHM.SelectedIndex >= 0 Then
                    Session("MoveSearch") = lstTMHM.SelectedItem
                ElseIf lstFRLGMT.SelectedIndex >= 0 Then
                    Session("MoveSearch") = lstFRLGMT.SelectedItem
                ElseIf lstEmMT.SelectedIndex >= 0 Then
                    Session("MoveSearch") = lstEmMT.SelectedItem
                End If

                Dim frm As BaseForm = New Search_Moves
                StartNewForm(frm)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' All five move lists share this handler. A double-click acts on the selection made by its
    ''' first click, the same way the Move button does.
    ''' </summary>
    Private Sub lstLearned_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLearned.DoubleClick, lstEgg.DoubleClick, lstTMHM.DoubleClick, lstFRLGMT.DoubleClick, lstEmMT.DoubleClick
        cmdMove.PerformClick()
    End Sub

#End Region

End Class
