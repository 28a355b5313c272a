' Lets the user narrow a Pokemon table by names, types, ability, breeding group, experience,
' minimum stats, known moves and type matchups, then shows the matches in a sortable list view
' with a picture of the selected row. On load the form fills its lists and combo boxes from the
' dataset tables, then clicks Search once so a default result appears. cmdSearch_Click joins the
' chosen criteria into a DataView RowFilter, runs a separate SQL query for moves built by
' GetMoveClause, and appends the matchup clause from GetStrWeak. The result view and movedata list
' are kept in fields so column clicks can resort and redraw without searching again. A five-second
' timer cycles the picture mode for the single selected row until the form closes.
Partial Public Class Search_Parameters

    'Stores entire move result database.
    Private result As DataView

    'Keeps track of Move pokemon if inputted in search clause.
    Private movedata As ArrayList

    'Animates Pokemon images.
    Private WithEvents _timer As Timer
    ''' <summary>
    ''' Picture mode passed to GetPokemonImage and GetPicMode; set to "RS" on load and kept between
    ''' ticks and selections.
    ''' </summary>
    Private _PicMode As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Search_Parameters_Load(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
                Handles MyBase.Load
        ' Any failure during setup is logged and the remaining steps are skipped, so the form can
        ' open with partly filled lists and no default search.
        Try
            SetupForm()

            'Setup ListView table.
            Common.SetupListView(lvInfo, _
                                "Pokemon,No,HP,Att,Def,SpA,SpD,Speed,Total,Type1,Type2,BreedingA,BreedingB,Exp", _
                                "70,39,39,39,39,39,39,45,39,60,60,76,76,60")
            ' Must follow SetupListView, since it indexes the columns created there.
            SetupListViewCols()

            'Make sure needed Dataset tables are loaded in memory.
            If Common.CheckLoad(dsPokemon) Then LoadPokemonNames()
            ' Each table is loaded only when CheckLoad returns True; dsPokemon goes through
            ' LoadPokemonNames rather than a direct select.
            If Common.CheckLoad(dsMoves) Then dsMoves = SelectData("Select * From Moves")
            If Common.CheckLoad(dsStrWeak) Then dsStrWeak = SelectData("Select * From StrengthWeaknessChart")
            If Common.CheckLoad(dsAbilities) Then dsAbilities = SelectData("Select * From Abilities")

            'Pictures
            _PicMode = "RS" 'default
            ' Each tick runs PicChange; the timer is stopped when the form closes or when
            ' PicChange fails.
            _timer = New Timer
            _timer.Interval = 5000
            _timer.Start()
            _timer.Start()

            'Search Results.
            result = New DataView(dsPokemon.Tables(0))

            'Load all the textboxes and treeview.
            LoadAllFormData()

            'Load default search.
            cmdSearch.PerformClick()
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the timer so PicChange no longer runs once the form is closing.
    ''' </summary>
    Private Sub Search_Parameters_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Stop timer.
        _timer.Stop()
    End Sub

    ''' <summary>
    ''' Right-aligns the numeric columns: indexes 1 to 8 are No through Total and 13 is Exp,
    ''' following the header order given to SetupListView.
    ''' </summary>
    Private Sub SetupListViewCols()
        Dim i As Integer

        For i = 1 To 8
            lvInfo.Columns(i).TextAlign = HorizontalAlignment.Right
        Next

        lvInfo.Columns(13).TextAlign = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' On each tick, redraws the picture of the one selected row in the next picture mode; with
    ''' zero or several rows selected it blanks the picture.
    ''' </summary>
    Private Sub PicChange(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles _timer.Tick

        Try
            Dim SelectedPokemon As New System.Windows.Forms.ListView.SelectedListViewItemCollection(lvInfo)
            'Animate pictures.
            Dim temp As Integer

            'Exit if nothing is selected.
            If SelectedPokemon.Count <> 1 Then
                pbPokemon.Image = Nothing
                Exit Sub
            End If

            GetPicMode(_PicMode)
            ' Column 1 holds the No value, converted implicitly to Integer for GetPokemonImage.
            temp = SelectedPokemon(0).SubItems(1).Text

            ' GetPicMode is called again after every False from GetPokemonImage, so modes are
            ' tried in turn until one yields an image.
            While Not GetPokemonImage(temp, pbPokemon.Image, _PicMode)
                GetPicMode(_PicMode)
            End While

        Catch ex As Exception
            LogError(ex)
            ' After any error the animation stops for the rest of the form's life, since only the
            ' load handler starts the timer.
            _timer.Stop()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the pick lists, the ability and type combo boxes and the matchup checklist from the
    ''' loaded tables. "Any" is added first to each type and ability combo so index 0 means no
    ''' filter, which cmdSearch_Click relies on.
    ''' </summary>
    Private Sub LoadAllFormData()
        Dim i As Integer

        cboType1.Items.Add("Any")
        cboType2.Items.Add("Any")

        cboAbility.Items.Add("Any")

        LoadListData(lstPokemon, dsPokemon.Tables(0), "Pokemon")

        LoadListData(lstMoves, dsMoves.Tables(0), "Move")

        'Load ability table.
        For i = 0 To dsAbilities.Tables(0).Rows.Count - 1
            cboAbility.Items.Add(dsAbilities.Tables(0).Rows(i).Item("Ability"))
        Next

        'Load Type table.
        For i = 0 To dsStrWeak.Tables(0).Rows.Count - 1
            ' Each type row feeds three controls, the matchup checklist and both type combos, so
            ' their texts match the Type values used in the filters.
            lstStrong.Items.Add(dsStrWeak.Tables(0).Rows(i).Item("Type"))
            cboType1.Items.Add(dsStrWeak.Tables(0).Rows(i).Item("Type"))
            cboType2.Items.Add(dsStrWeak.Tables(0).Rows(i).Item("Type"))
        Next

        SetupComboBoxes()
    End Sub

    ''' <summary>
    ''' Index 0 of every combo here is the no-filter choice: cmdSearch_Click skips a criterion whose
    ''' SelectedIndex is 0.
    ''' </summary>
    Private Sub SetupComboBoxes()
        'Sets dropdowns to any.

        'Types
        cboType1.SelectedIndex = 0
        cboType2.SelectedIndex = 0

        'Breeding
        cboBreedA.SelectedIndex = 0
        cboBreedB.SelectedIndex = 0

        'Exp.
        cboExp.SelectedIndex = 0

        'ability
        cboAbility.SelectedIndex = 0
    End Sub

#Region " Search Clause "

    ''' <summary>
    ''' Builds a RowFilter fragment listing every single type and every ordered pair of distinct
    ''' types whose amount for each checked type falls in the chosen range. Returns empty when
    ''' nothing is checked; otherwise the text starts with " AND " because cmdSearch_Click appends
    ''' it after the stats clause, which never ends in AND.
    ''' </summary>
    Public Function GetStrWeak() As String
        If lstStrong.CheckedItems.Count = 0 Then Return ""

        Dim strTemp As String = " AND ("
        Dim pokeType1, pokeType2, multiplier As Integer
        Dim strMult As SortedList
        Dim key As String

        For pokeType1 = 0 To dsStrWeak.Tables(0).Rows.Count - 1

            ' A fresh list per type, so amounts from earlier rows don't carry over.
            strMult = New SortedList
            SetStrWeak(dsStrWeak.Tables(0).Rows(pokeType1).Item("Type"), strMult)

            'If Stong checked is in here or not strong.
            Dim inRange As Boolean = True
            For multiplier = 0 To strMult.Count - 1
                key = strMult.GetKey(multiplier)
                Dim amt As Integer = CType(strMult.Item(key), Integer)

                Dim minType As Integer = GetMinPokeType()
                Dim maxType As Integer = GetMaxPokeType()

                ' Passes when maxType <= amt <= minType; GetMinPokeType gives the upper bound and
                ' GetMaxPokeType the lower one. Example: from 4x weak (2) to normal (0) keeps
                ' amounts 0, 1 and 2. Unchecked keys never fail, and a checked type absent from
                ' strMult is never tested.
                If lstStrong.CheckedItems.Contains(key) AndAlso _
                    Not (amt <= minType And amt >= maxType) Then
                    inRange = False
                End If
            Next
            If inRange Then
                ' A single type matches only rows whose Type2 is empty.
                strTemp &= "(Type1 = '" & dsStrWeak.Tables(0).Rows(pokeType1).Item("Type") & "' AND Type2 = '') OR "
            End If


            'Sets strongweakness for just one type.
            For pokeType2 = 0 To dsStrWeak.Tables(0).Rows.Count - 1
                ' Pairs are ordered, so both X/Y and Y/X are tested and emitted, matching rows
                ' whichever slot holds each type.
                If pokeType1 = pokeType2 Then Continue For

                strMult = New SortedList

                SetStrWeak(dsStrWeak.Tables(0).Rows(pokeType1).Item("Type"), strMult)
                ' Both types go into the same list, so the amounts checked are whatever SetStrWeak
                ' makes of the pair together.
                SetStrWeak(dsStrWeak.Tables(0).Rows(pokeType2).Item("Type"), strMult)

                'If Stong checked is in here or not strong.
                inRange = True
                For multiplier = 0 To strMult.Count - 1
                    key = strMult.GetKey(multiplier)
                    Dim amt As Integer = CType(strMult.Item(key), Integer)

                    Dim minType As Integer = GetMinPokeType()
                    Dim maxType As Integer = GetMaxPokeType()

                    If lstStrong.CheckedItems.Contains(key) AndAlso _
                        Not (amt <= minType And amt >= maxType) Then
                        inRange = False
                    End If
                Next
                If inRange Then
                    strTemp &= "(Type1 = '" & dsStrWeak.Tables(0).Rows(pokeType1).Item("Type") _
                                    & "' AND Type2 = '" & dsStrWeak.Tables(0).Rows(pokeType2).Item("Type") & "') OR "
                End If
            Next
        Next

        'Get rid of any condition for Any.
        If strTemp = " AND (" Then
            ' With no type passing, the filter keeps only rows named 'None', so the search lists
            ' nothing else.
            strTemp = " AND (Pokemon = 'None'"
        Else
            ' Strips the trailing " OR " left by the last clause before the closing parenthesis is
            ' added.
            strTemp = strTemp.Substring(0, strTemp.Length - " OR ".Length)
        End If

        Return strTemp & ")"

    End Function

    ''' <summary>
    ''' Lower bound for a matchup amount, from the "to" radio buttons; falls through to the Integer
    ''' default 0 when none is checked.
    ''' </summary>
    Private Function GetMaxPokeType() As Integer
        If rbto4weak.Checked = True Then Return 2
        If rbto2weak.Checked = True Then Return 1
        If rbtonml.Checked = True Then Return 0
        If rbto2str.Checked = True Then Return -1
        If rbto4str.Checked = True Then Return -3
        If rbtoimm.Checked = True Then Return -20

    End Function

    ''' <summary>
    ''' Upper bound, from the "from" radio buttons; also 0 when none is checked.
    ''' </summary>
    Private Function GetMinPokeType() As Integer
        If rbfr4weak.Checked = True Then Return 2
        If rbfr2weak.Checked = True Then Return 1
        If rbfrnml.Checked = True Then Return 0
        If rbfr2str.Checked = True Then Return -1
        If rbfr4str.Checked = True Then Return -2
        If rbfrimm.Checked = True Then Return -5

    End Function

    ''' <summary>
    ''' Returns a SQL condition with one correlated EXISTS per selected move, joined by AND, so a
    ''' Pokemon qualifies only if PokeMoves has every move for its Number; empty when no move is
    ''' selected. Quotes in move names are doubled for the SQL literal.
    ''' </summary>
    Private Function GetMoveClause() As String
        If lstMovesSelected.Items.Count = 0 Then Return ""

        Dim temp As String = ""
        Dim i As Integer


        For i = 0 To lstMovesSelected.Items.Count - 1
            Dim moveName As String = CStr(lstMovesSelected.Items(i)).Replace("'", "''")
            ' The branch depends only on the checkboxes, so every move gets the same extra
            ' condition. cbMoveOnly takes precedence over the version boxes; with it, cbAuto
            ' requires RS_Level <> 0, otherwise any of the four level columns above 1.
            If cbMoveOnly.Checked Then
                If cbAuto.Checked Then
                    'Find moves only learned.
                    If i = lstMovesSelected.Items.Count - 1 Then
                        temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and (C.RS_Level <> 0))"
                    Else
                        temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and (C.RS_Level <> 0)) AND "
                    End If
                Else
                    'Find moves only learned.
                    If i = lstMovesSelected.Items.Count - 1 Then
                        temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and (C.RS_Level > 1 or C.R_Level > 1 or C.G_Level > 1 or C.Em_Level > 1))"
                    Else
                        temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and (C.RS_Level > 1 or C.R_Level > 1 or C.G_Level > 1 or C.Em_Level > 1)) AND "
                    End If
                End If
            ElseIf cbFRLG.Checked And cbEmerald.Checked Then
                ' With both version boxes checked any PokeMoves row for the move counts; with one,
                ' the other version's tutor flag must be 'N'; with neither, both flags must be.
                If i = lstMovesSelected.Items.Count - 1 Then
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "')"
                Else
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "') AND "
                End If
            ElseIf cbFRLG.Checked Then
                If i = lstMovesSelected.Items.Count - 1 Then
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and C.Em_MoveTutor = 'N')"
                Else
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and C.Em_MoveTutor = 'N') AND "
                End If
            ElseIf cbEmerald.Checked Then
                If i = lstMovesSelected.Items.Count - 1 Then
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and C.RG_MoveTutor = 'N')"
                Else
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and C.RG_MoveTutor = 'N') AND "
                End If
            Else
                If i = lstMovesSelected.Items.Count - 1 Then
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and (C.RG_MoveTutor = 'N' and C.Em_MoveTutor = 'N'))"
                Else
                    temp &= "exists (Select 'X' From PokeMoves C Where C.[Number] = A.[Number] and C.Move = '" & moveName & "' and (C.RG_MoveTutor = 'N' and C.Em_MoveTutor = 'N')) AND "
                End If
            End If
        Next

        Return temp
    End Function

#End Region

#Region " Relating to Pokemon or Move selection. "

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles txtPokemon.TextChanged

        TypeFind(lstPokemon, txtPokemon.Text)

    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdSelect.Click

        ' Moving an item between the two lists keeps each name in exactly one of them; nothing
        ' happens without a selection.
        If lstPokemon.SelectedIndex = -1 Then Exit Sub

        lstPokemonSelected.Items.Add(lstPokemon.SelectedItem)
        lstPokemon.Items.RemoveAt(lstPokemon.SelectedIndex)

    End Sub

    Private Sub cmdDeselect_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdDeselect.Click
        If lstPokemonSelected.SelectedIndex = -1 Then Exit Sub

        lstPokemon.Items.Add(lstPokemonSelected.SelectedItem)
        lstPokemonSelected.Items.RemoveAt(lstPokemonSelected.SelectedIndex)
    End Sub

    Private Sub cmdDeselectAll_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdDeselectAll.Click
        Dim i As Integer

        For i = 0 To lstPokemonSelected.Items.Count - 1
            ' Every selected name goes back to the pick list before the selected list is emptied.
            lstPokemon.Items.Add(lstPokemonSelected.Items(i))
        Next

        lstPokemonSelected.Items.Clear()
    End Sub

    Private Sub txtMove_TextChanged(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles txtMove.TextChanged

        TypeFind(lstMoves, txtMove.Text)

    End Sub

    ''' <summary>
    ''' One handler for all six stat boxes; CheckNumeric vets each keystroke.
    ''' </summary>
    Private Sub txtAtt_KeyPress(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                Handles txtHP.KeyPress, txtSpDef.KeyPress, _
                        txtSpAtt.KeyPress, txtSpeed.KeyPress, _
                        txtDef.KeyPress, txtAtt.KeyPress

        CheckNumeric(e)

    End Sub

    Private Sub cmdSelect2_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdSelect2.Click

        If lstMoves.SelectedIndex = -1 Then Exit Sub

        lstMovesSelected.Items.Add(lstMoves.SelectedItem)
        lstMoves.Items.RemoveAt(lstMoves.SelectedIndex)

    End Sub

    Private Sub cmdDeselect2_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdDeselect2.Click
        If lstMovesSelected.SelectedIndex = -1 Then Exit Sub

        lstMoves.Items.Add(lstMovesSelected.SelectedItem)
        lstMovesSelected.Items.RemoveAt(lstMovesSelected.SelectedIndex)
    End Sub

    Private Sub cmdDeselectAll2_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdDeselectAll2.Click

        Dim i As Integer

        For i = 0 To lstMovesSelected.Items.Count - 1
            lstMoves.Items.Add(lstMovesSelected.Items(i))
        Next

        lstMovesSelected.Items.Clear()

    End Sub

    Private Sub lstPokemon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles lstPokemon.DoubleClick
        ' Double-clicks reuse the button handlers, including their no-selection checks.
        cmdSelect.PerformClick()
    End Sub

    Private Sub lstPokemonSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles lstPokemonSelected.DoubleClick
        cmdDeselect.PerformClick()
    End Sub

    Private Sub lstMoves_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles lstMoves.DoubleClick
        cmdSelect2.PerformClick()
    End Sub

    Private Sub lstMovesSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles lstMovesSelected.DoubleClick
        cmdDeselect2.PerformClick()
    End Sub

    Private Sub cmdClearChecks_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdClearChecks.Click
        Dim i As Integer

        For i = 0 To lstStrong.Items.Count - 1
            lstStrong.SetItemChecked(i, False)
        Next

    End Sub


    ''' <summary>
    ''' Move-only search and the version boxes disable each other; cbAuto is enabled only with
    ''' move-only and is cleared whenever move-only is turned off.
    ''' </summary>
    Private Sub cbMoveOnly_CheckedChanged(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cbMoveOnly.CheckedChanged
        If cbMoveOnly.Checked Then
            cbFRLG.Enabled = False
            cbEmerald.Enabled = False
            cbAuto.Enabled = True
        Else
            cbFRLG.Enabled = True
            cbEmerald.Enabled = True
            cbAuto.Enabled = False
            cbAuto.Checked = False
        End If
    End Sub


    Private Sub cbFRLG_CheckedChanged(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles cbFRLG.CheckedChanged
        If cbFRLG.Checked Then
            cbMoveOnly.Enabled = False
        Else
            cbMoveOnly.Enabled = True
        End If
    End Sub

    Private Sub cbEmerald_CheckedChanged(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles cbEmerald.CheckedChanged
        If cbEmerald.Checked Then
            cbMoveOnly.Enabled = False
        Else
            cbMoveOnly.Enabled = True
        End If
    End Sub

#End Region

#Region " Search and result information. "

    ''' <summary>
    ''' Builds a DataView RowFilter from each criterion, every clause ending in " AND " so the stats
    ''' clause, always present, closes it; then adds the move and matchup conditions and redraws the
    ''' list view.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdSearch.Click
        Try
            lvInfo.Items.Clear()

            'Clause for selected Pokemon. Name in (x,y,z...)
            Dim data As String = ""
            Dim i As Integer
            ' Example: selected A and B give "Pokemon in ('A','B') AND ".
            For i = 0 To lstPokemonSelected.Items.Count - 1
                If i = 0 Then data &= "Pokemon in ("
                If i = lstPokemonSelected.Items.Count - 1 Then
                    data &= "'" & CStr(lstPokemonSelected.Items(i)).Replace("'", "''") & "') AND "
                Else
                    data &= "'" & CStr(lstPokemonSelected.Items(i)).Replace("'", "''") & "',"
                End If
            Next

            'Clause for types. Type1 in (a,b,c...)
            If cboType1.SelectedIndex <> 0 Then
                data &= "(Type1 = '" & cboType1.Text & "' or Type2 = '" & cboType1.Text & "') AND "
            End If

            ' Skipped when equal to Type1, whose clause already matches either slot.
            If cboType2.SelectedIndex <> 0 AndAlso cboType2.Text <> cboType1.Text Then
                data &= "(Type2 = '" & cboType2.Text & "' or Type1 = '" & cboType2.Text & "') AND "
            End If

            'Clause for Ability.
            If cboAbility.SelectedIndex <> 0 Then
                ' Ability is matched whole or as either half of a slash-separated pair: for "X/Y",
                ' choosing X matches the second pattern and Y the third.
                data &= "(Ability = '" & cboAbility.Text & "' Or Ability Like '" & cboAbility.Text & "/*' Or Ability Like '*/" & cboAbility.Text & "') AND "
            End If

            'Clause for breeding Groups.
            If cboBreedA.SelectedIndex <> 0 Then
                data &= "(BreedingA = '" & cboBreedA.Text & "' Or BreedingB = '" & cboBreedA.Text & "') AND "
            End If

            If cboBreedB.SelectedIndex <> 0 Then
                data &= "(BreedingA = '" & cboBreedB.Text & "' Or BreedingB = '" & cboBreedB.Text & "') AND "
            End If

            'Clause for experience.
            If cboExp.SelectedIndex <> 0 Then
                ' Commas are removed so a displayed figure such as 1,000,000 becomes a numeric
                ' literal.
                data &= "ExperienceTo100 = " & cboExp.Text.Replace(",", "") & " AND "
            End If

            'Clause for stats.
            data &= "HP >= " & GetIntDefault(txtHP.Text) & " AND " & _
                    "Att >= " & GetIntDefault(txtAtt.Text) & " AND " & _
                    "Def >= " & GetIntDefault(txtDef.Text) & " AND " & _
                    "SpA >= " & GetIntDefault(txtSpAtt.Text) & " AND " & _
                    "SpD >= " & GetIntDefault(txtSpDef.Text) & " AND " & _
                    "Speed >= " & GetIntDefault(txtSpeed.Text)

            'Find all Pokemon with moves.
            Dim strMoves As String = GetMoveClause()
            movedata = New ArrayList
            If strMoves <> "" Then
                ' Moves are queried from the database with SQL, not filtered in the DataView;
                ' matching names go into movedata, which LoadListViewData receives together with
                ' the "Pokemon" column name.
                Dim temper As DataTable = SelectData("Select Distinct A.Pokemon From Pokemon A Inner Join PokeMoves B On A.[Number] = B.[Number] Where " & strMoves).Tables(0)
                For i = 0 To temper.Rows.Count - 1
                    movedata.Add(temper.Rows(i).Item("Pokemon"))
                Next
                ' When moves were asked for but no Pokemon has them, the 'None' name condition
                ' stops other rows from showing.
                If movedata.Count = 0 Then data &= " AND Pokemon = 'None'"

            End If

            'Find str-weaknesses.
            Dim sxweek As String = GetStrWeak()
            ' Setting RowFilter re-evaluates the view over the whole Pokemon table, replacing the
            ' previous search.
            result.RowFilter = data & sxweek

            ' Resets to name order, so a later click on the Pokemon header switches to descending.
            result.Sort = "Pokemon"

            ' The field list is in the same order as the headers given to SetupListView.
            LoadListViewData(lvInfo, result, "Pokemon,Number,HP,Att,Def,SpA,SpD,Speed,Total,Type1,Type2,BreedingA,BreedingB,ExperienceTo100", _
                        0, result.Count - 1, movedata, GetControlBackColor("ListViewAlt"), _
                        GetControlForeColor("ListViewAlt"), "Pokemon")

            lblCount.Text = lvInfo.Items.Count & " Rows Selected"

            pbPokemon.Image = Nothing

        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub lvInfo_ColumnClick(ByVal sender As System.Object, _
                        ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                        Handles lvInfo.ColumnClick
        Try
            ' Header text doubles as the column name except for the two short headers mapped
            ' below.
            Dim sort As String = lvInfo.Columns(e.Column).Text

            If sort = "Exp" Then sort = "ExperienceTo100"

            'Id
            If sort = "No" Then sort = "Number"

            ' Clicking the column sorted ascending flips it to descending; any other state,
            ' including that column already descending, sorts ascending. Example: HP, then HP
            ' DESC, then HP again.
            If result.Sort = sort Then
                result.Sort = sort & " DESC"
            Else
                result.Sort = sort
            End If

            lvInfo.Items.Clear()
            ' Redraws with the stored movedata, so a resort keeps the last search's move results.
            LoadListViewData(lvInfo, result, "Pokemon,Number,HP,Att,Def,SpA,SpD,Speed,Total,Type1,Type2,BreedingA,BreedingB,ExperienceTo100", _
                        0, result.Count - 1, movedata, GetControlBackColor("ListViewAlt"), _
                        GetControlForeColor("ListViewAlt"), "Pokemon")

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the picture for the newly selected row in the current mode without first advancing it,
    ''' unlike the timer tick; errors here are not caught.
    ''' </summary>
    Private Sub lvInfo_SelectedIndexChanged(ByVal sender As Object, _
                        ByVal e As System.EventArgs) _
                        Handles lvInfo.SelectedIndexChanged
        'Animate pictures.
        Dim SelectedPokemon As New System.Windows.Forms.ListView.SelectedListViewItemCollection(lvInfo)
        Dim temp As Integer

        'Exit if nothing is selected.
        If SelectedPokemon.Count <> 1 Then
            pbPokemon.Image = Nothing
            Exit Sub
        End If

        temp = SelectedPokemon(0).SubItems(1).Text

        While Not GetPokemonImage(temp, pbPokemon.Image, _PicMode)
            GetPicMode(_PicMode)
        End While
    End Sub

    Private Sub lvInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles lvInfo.DoubleClick
        Dim temp As New System.Windows.Forms.ListView.SelectedListViewItemCollection(lvInfo)

        If temp.Count <> 1 Then Exit Sub
        ' The chosen row's name is handed to the new form through Session under "SearchParam".
        Session("SearchParam") = temp(0).SubItems(0).Text
        StartNewForm(New MyPokemon_Plan)
    End Sub

#End Region

End Class
