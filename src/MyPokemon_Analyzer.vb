''' <summary>
''' Lets the user pick up to six saved team members and builds a type and move report for them. On
''' load the form fills shared datasets, reads the MyPokemon table into data and lists its rows in
''' lvData. Items move between lvData and lvSelected, and selecting one item in either list shows
''' that row's four moves in lvMoves. The analyze button walks lvSelected and matches each item back
''' to a row by Pokemon, Type and Named. It then sorts the species' matchups into seven buckets and
''' writes text from the row, its moves and the StrengthWeaknessChart table. Row indexes found in
''' data are also used to read dsMyPokemon, so both tables must hold the MyPokemon rows in the same
''' order.
''' </summary>
Public Class MyPokemon_Analyzer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Working copy of the MyPokemon table; LoadPokemon tags Hidden Power moves in it, and
    ''' ConstructMessage and GetTheRow read from it.
    ''' </summary>
    Private data As DataTable
    ''' <summary>
    ''' Row index in data of the item last selected in lvData or lvSelected, or -1 when the list
    ''' that raised the event has no single selected item.
    ''' </summary>
    Private currentSelected As Integer = -1

    Private Sub Analyzer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()

            ' Each shared dataset is filled only when CheckLoad returns True for it.
            If CheckLoad(dsPokemon) Then LoadPokemonNames()
            If CheckLoad(dsMoves) Then dsMoves = SelectData("Select * From Moves")
            If CheckLoad(dsMyPokemon) Then dsMyPokemon = SelectData("Select * From MyPokemon")
            If CheckLoad(dsStrWeak) Then dsStrWeak = SelectData("Select * From StrengthWeaknessChart")
            If CheckLoad(dsAbilities) Then dsAbilities = SelectData("Select * From Abilities")

            ' Column names and widths are passed as matching comma separated lists, one width per
            ' column.
            SetupListView(lvData, "Pokemon,Type,Named", "100,100,108")
            SetupListView(lvSelected, "Pokemon,Type,Named", "100,100,108")
            SetupListView(lvMoves, "Move1,Move2,Move3,Move4", "167,167,167,167")

            ' data must be set before LoadPokemon, which reads every row of it.
            data = SelectData("Select * From MyPokemon").Tables(0)
            LoadPokemon()
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub LoadPokemon()
        ' Both lists are cleared first so a reload, as from cmdDeselectAll, does not duplicate
        ' items.
        lvData.Items.Clear()
        lvMoves.Items.Clear()

        For i As Integer = 0 To data.Rows.Count - 1
            ' Rows whose HPType is empty keep their move names unchanged.
            If data.Rows(i)("HPType") <> "" Then
                'Check the Moves
                CheckMove(data, i, "Move1")
                CheckMove(data, i, "Move2")
                CheckMove(data, i, "Move3")
                CheckMove(data, i, "Move4")
            End If
        Next

        LoadListViewData(lvData, data, "Pokemon,Type,Named,Ability", 0, data.Rows.Count - 1)
    End Sub

    ''' <summary>
    ''' Appends the row's Hidden Power type to the move in column col, turning 'Hidden Power' with
    ''' HPType Fire into 'Hidden Power (Fire)'; the EndsWith test keeps a second call from adding
    ''' the suffix twice. Only data is changed.
    ''' </summary>
    Private Sub CheckMove(ByRef data As DataTable, ByVal i As Integer, ByVal col As String)
        If data.Rows(i)(col).StartsWith("Hidden Power") AndAlso Not data.Rows(i)(col).EndsWith(" (" & data.Rows(i)("HPType") & ")") Then
            data.Rows(i)(col) = data.Rows(i)(col) & " (" & data.Rows(i)("HPType") & ")"
        End If
    End Sub

    Private Sub lvData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvData.SelectedIndexChanged
        Try
            Dim selected As New ListView.SelectedListViewItemCollection(lvData)

            ' Only a single selection fills lvMoves; none or several reset currentSelected.
            If selected.Count = 1 Then
                Dim row As Integer = GetTheRow(selected)

                lvMoves.Items.Clear()
                LoadListViewData(lvMoves, data, "Move1,Move2,Move3,Move4", row, row)
                currentSelected = row

                ' Clearing the other list's selection keeps one highlighted item across both
                ' lists; when that list has nothing selected, SelectedItems(0) throws and the
                ' empty Catch ignores it.
                Try : lvSelected.SelectedItems(0).Selected = False : Catch ex As Exception : End Try
            Else
                currentSelected = -1
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the index in data of the first row whose Pokemon, Type and Named equal the first
    ''' three subitems of the selected item; if none matches, the loop ends with no Return and the
    ''' function gives 0, the Integer default.
    ''' </summary>
    Private Function GetTheRow(ByVal selected As ListView.SelectedListViewItemCollection) As Integer
        For i As Integer = 0 To data.Rows.Count - 1
            If data.Rows(i)("Pokemon") = selected(0).SubItems(0).Text And _
                data.Rows(i)("Type") = selected(0).SubItems(1).Text And _
                data.Rows(i)("Named") = selected(0).SubItems(2).Text Then
                Return i
            End If
        Next
    End Function

    ''' <summary>
    ''' Same search as the overload above, taking the three key values directly; it also gives 0
    ''' when no row matches.
    ''' </summary>
    Private Function GetTheRow(ByVal poke As String, ByVal type As String, ByVal name As String) As Integer
        For i As Integer = 0 To data.Rows.Count - 1
            If data.Rows(i)("Pokemon") = poke And _
                data.Rows(i)("Type") = type And _
                data.Rows(i)("Named") = name Then
                Return i
            End If
        Next
    End Function

    Private Sub lvSelected_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSelected.SelectedIndexChanged
        Try
            Dim selected As New ListView.SelectedListViewItemCollection(lvSelected)

            If selected.Count = 1 Then
                Dim row As Integer = GetTheRow(selected)

                lvMoves.Items.Clear()
                LoadListViewData(lvMoves, data, "Move1,Move2,Move3,Move4", row, row)
                currentSelected = row

                ' Mirror of the lvData handler: deselects lvData so only one list shows a
                ' selection.
                Try : lvData.SelectedItems(0).Selected = False : Catch ex As Exception : End Try
            Else
                currentSelected = -1
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim selected As New ListView.SelectedListViewItemCollection(lvData)

        If selected.Count = 1 Then
            ' The team is capped at six items in lvSelected.
            If lvSelected.Items.Count < 6 Then
                ' The item is cloned because one ListViewItem cannot sit in two ListViews; it is
                ' added before it is removed. The clone may come over selected, which deselects the
                ' original, so the original is held before the add.
                Dim item As ListViewItem = selected(0)
                lvSelected.Items.Add(item.Clone)
                lvData.Items.Remove(item)
            Else
                MsgBox("You may only analyze up to 6 Pokemon total!", MsgBoxStyle.Information, Nothing)
            End If
        End If
    End Sub

    Private Sub lvData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvData.DoubleClick
        cmdSelect.PerformClick()
    End Sub

    Private Sub cmdDeselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeselect.Click
        Dim selected As New ListView.SelectedListViewItemCollection(lvSelected)

        If selected.Count = 1 Then
            Dim item As ListViewItem = selected(0)
            ' The item returns to the end of lvData rather than its first place; cmdDeselectAll
            ' restores table order by rebuilding lvData.
            lvData.Items.Add(item.Clone)
            lvSelected.Items.Remove(item)
        End If
    End Sub

    Private Sub lvSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSelected.DoubleClick
        cmdDeselect.PerformClick()
    End Sub

    Private Sub cmdDeselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeselectAll.Click
        ' Clearing both lists and calling LoadPokemon puts every row back in lvData in table
        ' order.
        lvSelected.Items.Clear()
        lvData.Items.Clear()
        LoadPokemon()
    End Sub

    Private Sub cmdAnalyze_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnalyze.Click
        Try
            If lvSelected.Items.Count > 0 Then
                Dim s As String = ""

                'Clear all list boxes
                For i As Integer = 0 To Me.Controls.Count - 1
                    ' Every ListBox directly on the form is emptied so results of an earlier run
                    ' are not mixed in; list boxes inside containers are not in Me.Controls and
                    ' keep their items.
                    If TypeOf (Me.Controls(i)) Is ListBox Then DirectCast(Me.Controls(i), ListBox).Items.Clear()
                Next

                'Set up the arraylists for the type stuff
                Dim _4xWeak As New ArrayList
                Dim _2xWeak As New ArrayList
                Dim _Normal As New ArrayList
                Dim _2xStrong As New ArrayList
                Dim _4xStrong As New ArrayList
                Dim _8xStrong As New ArrayList
                ' Each bucket collects type names across the whole team, one entry per team
                ' member, and SetBoxes later counts them.
                Dim _Immune As New ArrayList

                For i As Integer = 0 To lvSelected.Items.Count - 1
                    'Create Selection Values
                    Dim poke As String = lvSelected.Items(i).SubItems(0).Text
                    Dim ptype As String = lvSelected.Items(i).SubItems(1).Text
                    Dim name As String = lvSelected.Items(i).SubItems(2).Text

                    'Select the Pokemon
                    Dim dvPokemon As New DataView(dsPokemon.Tables(0))
                    ' Apostrophes are doubled so a name holding one still forms a valid RowFilter
                    ' string literal.
                    dvPokemon.RowFilter = "Pokemon = '" & poke.Replace("'", "''") & "'"

                    'SetupSortList - To sort the multiple types
                    Dim sortlist As New SortedList()

                    'Set the Types of Pokemon
                    Dim type1 As String = dvPokemon(0)("Type1")
                    ' dvPokemon(0) throws when the species is not in dsPokemon; the outer Catch
                    ' logs it and the run stops before any box or text is filled.
                    Dim type2 As String = dvPokemon(0)("Type2")
                    SetStrWeak(type1, sortlist)
                    SetStrWeak(type2, sortlist)

                    'Select the specific Pokemon
                    Dim dvMyPokemon As New DataView(dsMyPokemon.Tables(0))
                    ' The filter uses the same three key columns as GetTheRow; dvMyPokemon(0)
                    ' throws if no row matches.
                    dvMyPokemon.RowFilter = "Pokemon = '" & poke.Replace("'", "''") & "' AND Type = '" & ptype.Replace("'", "''") & "' AND Named = '" & name.Replace("'", "''") & "'"

                    'Set the abilities if applicable
                    SetSpecificAbility(dvMyPokemon(0)("Ability"), sortlist, False)

                    ' Each key's value picks one bucket: -3, -2 and -1 go to the strong lists, 0
                    ' to normal, 1 and 2 to the weak lists, and any other value to immune; a key
                    ' holding 1, for example, lands in _2xWeak.
                    For j As Integer = 0 To sortlist.Count - 1
                        Select Case sortlist.GetByIndex(j)
                            Case -3
                                _8xStrong.Add(sortlist.GetKey(j))
                            Case -2
                                _4xStrong.Add(sortlist.GetKey(j))
                            Case -1
                                _2xStrong.Add(sortlist.GetKey(j))
                            Case 0
                                _Normal.Add(sortlist.GetKey(j))
                            Case 1
                                _2xWeak.Add(sortlist.GetKey(j))
                            Case 2
                                _4xWeak.Add(sortlist.GetKey(j))
                            Case Else
                                _Immune.Add(sortlist.GetKey(j))
                        End Select 'Set values
                    Next

                    'PokeAnalysis
                    Dim row As Integer = GetTheRow(poke, ptype, name)
                    s &= ConstructMessage(row)

                    'Move imports
                    Dim move1 As String = dsMyPokemon.Tables(0).Rows(row)("Move1")
                    Dim move2 As String = dsMyPokemon.Tables(0).Rows(row)("Move2")
                    Dim move3 As String = dsMyPokemon.Tables(0).Rows(row)("Move3")
                    Dim move4 As String = dsMyPokemon.Tables(0).Rows(row)("Move4")

                    ' ValidateMove cuts each name at its first '(', so a tagged 'Hidden Power
                    ' (Fire)' is looked up as 'Hidden Power'; GetValidMoves then keeps only moves
                    ' that count as attacks, and that list feeds both report sections.
                    Dim moves As ArrayList = GetValidMoves(ValidateMove(move1), ValidateMove(move2), ValidateMove(move3), ValidateMove(move4), row)

                    ' Checking cbMove or cbEffect leaves that section out of the report.
                    If Not cbMove.Checked Then s &= GetAnalysis(moves, row)
                    If Not cbEffect.Checked Then s &= GetAllEff(moves, row)
                    s &= vbCrLf & vbCrLf
                Next

                ' Boxes are filled only after every team member is bucketed, so each count covers
                ' the whole team.
                SetBoxes(_4xWeak, lst4xW)
                SetBoxes(_2xWeak, lst2xW)
                SetBoxes(_Normal, lstNormal)
                SetBoxes(_2xStrong, lst2xS)
                SetBoxes(_4xStrong, lst4xS)
                SetBoxes(_8xStrong, lst8xS)
                SetBoxes(_Immune, lstImmune)


                txtAnalysis.Text = s
            Else
                MsgBox("You must select at least one Pokemon in order to analyze!", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Nothing)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cuts the name at its first '(', drops trailing spaces, then strips '*', '!' and '#' from
    ''' both ends in that order; 'Surf*' becomes 'Surf'. Each Trim takes one character, so '#*Surf'
    ''' only loses the '#' and keeps '*'.
    ''' </summary>
    Private Function ValidateMove(ByVal move As String) As String
        Dim i As Integer = 0
        ' With no '(' the loop stops at the length and Substring keeps the whole name; an empty
        ' move yields an empty string.
        While i <= move.Length - 1 AndAlso move(i) <> "("
            i += 1
        End While

        Dim s As String = move.Substring(0, i)
        Dim s2 As String = s.TrimEnd(" ")
        Dim s3 As String = s2.Trim("*")
        Dim s4 As String = s3.Trim("!")
        Return s4.Trim("#")
    End Function

    ''' <summary>
    ''' Joins the sorted union of every move's targets into one line; moves hitting Fire and Grass
    ''' give 'Effective vs. Fire, Grass', and an empty move list gives just 'Effective vs.'.
    ''' </summary>
    Private Function GetAllEff(ByRef moves As ArrayList, ByVal row As Integer) As String
        Dim s As String = "Effective vs. "
        Dim effective As New ArrayList

        For i As Integer = 0 To moves.Count - 1
            AddEff(effective, GetEff(moves(i), row))
        Next
        effective.Sort()
        For i As Integer = 0 To effective.Count - 1
            s &= effective(i) & ", "
        Next
        Return s.Trim(" ", ",") & vbCrLf
    End Function

    ''' <summary>
    ''' For each move, the targets of all other moves are merged and CompareMoves judges whether
    ''' this move adds coverage; only moves with a message get a line, written as 'move - message'.
    ''' </summary>
    Private Function GetAnalysis(ByVal moves As ArrayList, ByVal row As Integer) As String
        Dim s As String = ""

        For i As Integer = 0 To moves.Count - 1
            Dim move As String = moves(i)
            Dim contains As New ArrayList

            For j As Integer = 0 To moves.Count - 1
                If j <> i Then AddEff(contains, GetEff(moves(j), row))
            Next

            Dim result As String = CompareMoves(GetEff(moves(i), row), contains, moves.Count)

            If result <> "" Then
                s &= moves(i) & " - " & result & vbCrLf
            End If
        Next

        If s = "" Then
            Return ""
        Else
            ' An extra line break follows the block unless both cbMove and cbEffect are checked.
            If cbMove.Checked And cbEffect.Checked Then Return s Else Return s & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Keeps, in order, each of the four moves that exists in the Moves table, has AP other than -1
    ''' and is not Normal type; a move listed twice is kept twice.
    ''' </summary>
    Private Function GetValidMoves(ByVal move1 As String, ByVal move2 As String, ByVal move3 As String, ByVal move4 As String, ByVal row As Integer) As ArrayList
        Dim move As New ArrayList
        Dim dv As New DataView(dsMoves.Tables(0))
        dv.RowFilter = "Move = '" & move1.Replace("'", "''") & "'"

        'Move1
        If dv.Count <> 0 AndAlso dv(0)("AP") <> -1 AndAlso GetMoveType(move1, row) <> "Normal" Then
            move.Add(move1)
        End If

        dv.RowFilter = "Move = '" & move2.Replace("'", "''") & "'"

        'Move2
        If dv.Count <> 0 AndAlso dv(0)("AP") <> -1 AndAlso GetMoveType(move2, row) <> "Normal" Then
            move.Add(move2)
        End If

        dv.RowFilter = "Move = '" & move3.Replace("'", "''") & "'"

        'Move3
        If dv.Count <> 0 AndAlso dv(0)("AP") <> -1 AndAlso GetMoveType(move3, row) <> "Normal" Then
            move.Add(move3)
        End If

        dv.RowFilter = "Move = '" & move4.Replace("'", "''") & "'"

        'Move4
        If dv.Count <> 0 AndAlso dv(0)("AP") <> -1 AndAlso GetMoveType(move4, row) <> "Normal" Then
            move.Add(move4)
        End If

        Return move
    End Function

    ''' <summary>
    ''' check holds one move's targets, vs the merged targets of the other moves, movecount the
    ''' number of valid moves. An empty vs gives an empty result. Otherwise count is how many check
    ''' types vs lacks: 0 reports the move as covered, 1 names the extra type, 2 or more give an
    ''' empty string. With 3 moves, check {Fire, Grass} and vs {Fire}, it reports the 2 other moves
    ''' cover all except Grass. A move with no targets counts as covered.
    ''' </summary>
    Private Function CompareMoves(ByRef check As ArrayList, ByRef vs As ArrayList, ByVal movecount As Integer) As String
        If vs.Count <> 0 Then
            Dim count As Integer = 0
            Dim other As New ArrayList
            Dim message As String = ""

            'Comparing Moves
            For i As Integer = 0 To check.Count - 1
                If Not vs.Contains(check(i)) Then
                    count += 1
                    other.Add(check(i))
                End If
            Next

            'Messaging for True/False
            If count = 0 Then
                Return "The " & movecount - 1 & " other attack move(s) already cover the same non-dual type(s)."
            ElseIf count = 1 Then
                Return "The " & movecount - 1 & " other attack move(s) cover the same non-dual type(s) except " & other(0) & "."
            End If
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Adds each entry of from that into lacks, keeping into free of duplicates and in first-seen
    ''' order.
    ''' </summary>
    Private Sub AddEff(ByRef into As ArrayList, ByRef from As ArrayList)
        For j As Integer = 0 To from.Count - 1
            If Not into.Contains(from(j)) Then into.Add(from(j))
        Next
    End Sub

    ''' <summary>
    ''' Builds one team member's text block from row i of data, so Hidden Power moves show their
    ''' type suffix; cbTypeName, cbEV and cbComments each leave their part out when checked.
    ''' </summary>
    Private Function ConstructMessage(ByVal i As Integer) As String
        'Initializing
        Dim pokemon As String = data.Rows(i)("Pokemon")
        Dim type As String = data.Rows(i)("Type")
        Dim named As String = data.Rows(i)("Named")

        Dim move1 As String = data.Rows(i)("Move1")
        Dim move2 As String = data.Rows(i)("Move2")
        Dim move3 As String = data.Rows(i)("Move3")
        Dim move4 As String = data.Rows(i)("Move4")

        Dim ability As String = data.Rows(i)("Ability")
        Dim personality As String = data.Rows(i)("Personality")
        Dim item As String = data.Rows(i)("HoldItem")

        Dim evhp As Integer = data.Rows(i)("EVHP")
        Dim evatt As Integer = data.Rows(i)("EVAtt")
        Dim evdef As Integer = data.Rows(i)("EVDef")
        Dim evspa As Integer = data.Rows(i)("EVSpA")
        Dim evspd As Integer = data.Rows(i)("EVSpD")
        Dim evspe As Integer = data.Rows(i)("EVSpeed")

        'Constructing the Pokemon line
        Dim message As String = pokemon & " "
        If Not cbTypeName.Checked Then message &= "(" & type & ") - """ & named & """ "
        message &= "@ " & item & vbCrLf & ability & vbCrLf

        'Adding EVs if applicable
        If Not cbEV.Checked Then
            ' Only positive EVs are listed; 252 HP and 252 Speed give '252 HP, 252 Speed', and a
            ' total of 0 prints 'No EVs Assigned'.
            Dim TotalEV As Integer = evhp + evatt + evdef + evspa + evspd + evspe

            If TotalEV = 0 Then : message &= "No EVs Assigned" & vbCrLf
            Else
                If evhp > 0 Then message &= "" & evhp & " HP, "
                If evatt > 0 Then message &= "" & evatt & " Att, "
                If evdef > 0 Then message &= "" & evdef & " Def, "
                If evspa > 0 Then message &= "" & evspa & " Sp. Att, "
                If evspd > 0 Then message &= "" & evspd & " Sp. Def, "
                If evspe > 0 Then message &= "" & evspe & " Speed, "

                ' Trim takes the final ', ' off the EV line.
                message = message.Trim(" ", ",") & vbCrLf
            End If
        End If

        message &= move1 & vbCrLf & move2 & vbCrLf & move3 & vbCrLf & move4 & vbCrLf

        If Not cbComments.Checked Then
            Dim comment As String = data.Rows(i)("Comments")

            ' An empty comment adds nothing, not even a blank line.
            If comment <> "" Then message &= vbCrLf & comment & vbCrLf
        End If

        Return message & vbCrLf
    End Function

    ''' <summary>
    ''' Gets the move's type from GetMoveType, finds that type's row in StrengthWeaknessChart and
    ''' returns, sorted, the names of each column after the first whose value in that row is above
    ''' zero. A type with no chart row gives an empty list.
    ''' </summary>
    Private Function GetEff(ByVal move As String, ByVal i As Integer) As ArrayList
        Dim type As String = GetMoveType(move, i)
        Dim effective As New ArrayList

        For j As Integer = 0 To dsStrWeak.Tables(0).Rows.Count - 1
            If dsStrWeak.Tables(0).Rows(j)("Type") = type Then
                For k As Integer = 1 To dsStrWeak.Tables(0).Columns.Count - 1
                    If dsStrWeak.Tables(0).Rows(j)(k) > 0 Then
                        effective.Add(dsStrWeak.Tables(0).Columns(k).ToString)
                    End If
                Next

                ' Only the first chart row for the type is used.
                Exit For
            End If
        Next

        effective.Sort()
        Return effective
    End Function

    ''' <summary>
    ''' Moves missing from Moves come back as Normal, which GetValidMoves then excludes. Hidden
    ''' Power takes its type from the HPType of row i in dsMyPokemon, not from the Moves table.
    ''' </summary>
    Private Function GetMoveType(ByVal move As String, ByVal i As Integer) As String
        Dim result As String
        Dim dv As New DataView(dsMoves.Tables(0))
        dv.RowFilter = "Move = '" & move.Replace("'", "''") & "'"
        'Set Move Type
        If dv.Count = 0 Then : Return "Normal"
        Else : result = dv(0)("Type")
        End If
        'Set Hidden Power
        If move = "Hidden Power" Then result = dsMyPokemon.Tables(0).Rows(i)("HPType")

        Return result
    End Function

    ''' <summary>
    ''' Counts how often each chart type appears in ary and adds 'Type (count)' lines in chart row
    ''' order, so two team members both with Fire in _2xWeak show as 'Fire (2)'; types with count 0,
    ''' or missing from the chart, are not listed.
    ''' </summary>
    Private Sub SetBoxes(ByRef ary As ArrayList, ByRef list As ListBox)
        For i As Integer = 0 To dsStrWeak.Tables(0).Rows.Count - 1
            Dim count As Integer = 0
            Dim type As String = dsStrWeak.Tables(0).Rows(i)("Type")

            For j As Integer = 0 To ary.Count - 1
                If ary(j) = type Then
                    count += 1
                End If
            Next

            If count > 0 Then
                list.Items.Add(type & " (" & count & ")")
            End If
        Next
    End Sub

End Class
