''' <summary>
''' Searches breeding data for chains of entries that can pass a chosen set of moves down to a
''' target entry, and prints the chains in a text box. On load it reads the move list and target
''' number from Session and, for each move found in the TMs table, asks which number holds that TM.
''' BeginSearch loads the matching PokeMoves rows joined with the Pokemon table into _alldata once.
''' It then nests up to five levels of GetChainNext calls to find intermediates that share a
''' breeding group, and at each level GetChainStart finds starting entries that learn the moves
''' still uncovered. The loop counters i to m are fields so UpdateStatus can report progress per
''' level, and runCount tracks how often each number sits on the current path.
''' </summary>
Public Class Plan_Find_Chain
    Inherits Pokemon3._0.BaseForm

    Private _moves As ArrayList
    ''' <summary>
    ''' Maps a move name to the number picked in Plan_Chain_Choose for that TM; GetChainStart
    ''' accepts a TM move only on the row whose Number equals this value.
    ''' </summary>
    Private _tmMoves As SortedList
    ''' <summary>
    ''' Number of the target entry, read from Session; every chain ends with this entry's name.
    ''' </summary>
    Private _num As Integer
    ''' <summary>
    ''' Numbers kept out of every lookup through a Number not in clause; filled in BeginSearch and
    ''' cleared by cmdFind_Click so repeated searches do not pile up duplicates.
    ''' </summary>
    Private _dontInclude As ArrayList
    Private _loadingBar As Pokemon3._0.LoadingBar
    ''' <summary>
    ''' Loop counters for the five nested levels of BeginSearch; they are fields so UpdateStatus can
    ''' read the position reached at each level. GetChainNext and GetChainStart declare their own i
    ''' and k, so calling them inside these loops leaves the fields untouched.
    ''' </summary>
    Private i As Integer
    Private j As Integer
    Private k As Integer
    Private l As Integer
    Private m As Integer
    ''' <summary>
    ''' Every PokeMoves row for the requested moves, joined with its Pokemon row; loaded once per
    ''' search and filtered by all helpers through DataViews.
    ''' </summary>
    Private _alldata As DataTable
    ''' <summary>
    ''' Pokemon table ordered by Number; GetPoke and the breeding-group lookups read row num - 1, so
    ''' Number must start at 1 and run without gaps.
    ''' </summary>
    Private _pokedata As DataTable
    Private _dv As DataView
    ''' <summary>
    ''' Chain strings collected across the whole search; UpdateStatus shows their running count.
    ''' </summary>
    Private theChains As New ArrayList

    Private Sub Plan_Find_Chain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            ' The TMs table is queried only when CheckLoad returns True for dsTM; otherwise the
            ' existing dsTM is used for the lookup below.
            If CheckLoad(dsTM) Then
                dsTM = SelectData("Select * From TMs")
            End If
            _tmMoves = New SortedList
            _loadingBar = New LoadingBar
            _dontInclude = New ArrayList

            _moves = CType(Session("BreedingMoves"), ArrayList)
            _num = CInt(Session("CurrentPokemon"))
            Dim dv As New DataView(dsTM.Tables(0))
            Dim i As Integer
            ' For each requested move listed in the TMs table a Plan_Chain_Choose dialog is shown
            ' modally; if Session("PokeTM") is numeric afterwards, that value is stored as the
            ' number allowed to use the TM. SortedList.Add throws on a repeated move name, which
            ' ends the load in the Catch.
            For i = 0 To _moves.Count - 1
                dv.RowFilter = "Move = '" & CStr(_moves(i)).Replace("'", "''") & "'"
                If dv.Count > 0 Then
                    Dim choose As New Plan_Chain_Choose
                    choose.themove = _moves(i)
                    choose.ShowDialog()
                    choose.Dispose()
                    If IsNumeric(Session("PokeTM")) = True Then
                        _tmMoves.Add(_moves(i), Session("PokeTM"))
                    End If
                End If
            Next
            Me.txtResults.SelectionStart = 0
            Me.txtResults.SelectionLength = 0
            ' GetPoke, GetPokeNum and the breeding-group lookups all read from this table.
            _pokedata = SelectData("Select * From Pokemon Order By Number").Tables(0)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each level follows the same pattern: count the node in runCount, strip from a fresh copy of
    ''' _moves the moves the links so far learn, find starters for the rest, record those chains,
    ''' then descend.
    ''' </summary>
    Private Sub BeginSearch()
        Dim post, post4, post5, post6, post7 As SortedList
        Dim pre, runCount As SortedList
        Dim n, p As Integer
        Try
            'Create the string which selects from our versions and generations.  At the end of the function, must be a " Order By Number".
            Dim oldChange, newChange, selChange As String
            ' oldChange becomes an OR of EXISTS tests, one per move, so an entry is kept if it has
            ' any requested move; with cbMT unchecked the test also requires both tutor flags to
            ' be 'N'. newChange becomes an IN list, e.g. Surf and Fly give Move in ('Surf','Fly').
            ' An empty move list leaves both without items.
            oldChange = "" : newChange = "Move in ("
            For i = 0 To _moves.Count - 1
                Dim safeMove As String = CStr(_moves(i)).Replace("'", "''")
                If i = _moves.Count - 1 Then
                    If cbMT.Checked = True Then
                        oldChange &= "exists (Select B.[Number] From PokeMoves B Where B.[Number] = A.[Number] and Move = '" & safeMove & "')"
                    Else
                        oldChange &= "exists (Select B.[Number] From PokeMoves B Where B.[Number] = A.[Number] and Move = '" & safeMove & "' and (RG_MoveTutor = 'N' and Em_MoveTutor = 'N'))"
                    End If
                Else
                    If cbMT.Checked = True Then
                        oldChange &= "exists (Select B.[Number] From PokeMoves B Where B.[Number] = A.[Number] and Move = '" & safeMove & "') or "
                    Else
                        oldChange &= "exists (Select B.[Number] From PokeMoves B Where B.[Number] = A.[Number] and Move = '" & safeMove & "' and (RG_MoveTutor = 'N' and Em_MoveTutor = 'N')) or "
                    End If
                End If
                newChange &= "'" & safeMove & "',"
            Next
            ' Trim removes the trailing comma left by the loop before the list is closed.
            newChange = newChange.Trim(",") & ")"
            _alldata = SelectData("Select B.*, A.Pokemon, A.Evolution, A.BreedingA, A.BreedingB, A.Egg From PokeMoves B Inner Join Pokemon A On B.[Number] = A.[Number] Where " & newChange & " and (" & oldChange & ") Order By B.[Number], B.Move").Tables(0)
            _dv = New DataView(_alldata)
            ' The target must have at least one row in _alldata; otherwise _dv(0) throws and the
            ' search ends in the Catch.
            _dv.RowFilter = "Number = " & _num
            selChange = _dv(0)("Pokemon")

            If cbSmeargle.Checked = False Then
                _dontInclude.Add(370) 'Disabling smeargle from certain chains.  Figured if one won't have him, you can remove his additional results.
            End If
            _dontInclude.Add(196)
            _dontInclude.Add(376)
            _dontInclude.Add(228)
            _dontInclude.Add(373)
            _dontInclude.Add(279)
            _dontInclude.Add(229)
            _dontInclude.Add(282)
            _dontInclude.Add(87)
            _dontInclude.Add(377)
            _dontInclude.Add(277)
            _dontInclude.Add(227)
            ' Produces text such as Number not in (196,376,...,227), passed as the first filter
            ' term to every GetChainStart and GetChainNext call.
            Dim finChange As String = "Number not in ("
            For i = 0 To _dontInclude.Count - 1
                finChange &= _dontInclude(i) & ","
            Next
            finChange = finChange.Trim(",")
            finChange &= ")"

            ' runCount maps a number to how many times it sits on the current path: each level
            ' adds one on entry and subtracts one after its subtree, and GetChainNext stops
            ' expanding a number once its count reaches _moves.Count + 1.
            runCount = New SortedList
            ' One-link chains: starters that already learn every move. pre is keyed by name, so
            ' GetPokeNum turns the key back into a number for DisplayMove.
            pre = GetChainStart(finChange, _num, _moves) 'Grab the initial start of the chains for 1 link.
            For p = 0 To pre.Count - 1
                theChains.Add(String.Format("{0} {1}", pre.GetKey(p), DisplayMove(GetPokeNum(pre.GetKey(p)), pre.GetByIndex(p))))
            Next
            ' CheckMaxChain(n) gates the level whose chains hold n entries counting starter and
            ' target; level 3 gives starter > intermediate > target.
            If CheckMaxChain(3) = True Then
                ' Empty lists for last and currentRun mean only the starters and the target are
                ' excluded at this first level, and the repeat guard cannot trigger.
                post = GetChainNext(finChange, _num, _moves, pre, New SortedList, New SortedList)    'Grab a listing of possible parents for the following Pokemon.
                For i = 0 To post.Count - 1
                    If runCount.ContainsKey(post.GetKey(i)) = False Then
                        runCount.Add(post.GetKey(i), 1)
                    Else
                        runCount(post.GetKey(i)) += 1
                    End If
                    UpdateStatus(post, post4, post5, post6, post7)
                    ' The items GetSplitData returns for this intermediate's move string are
                    ' removed from a fresh clone of _moves, so the starter only needs the rest;
                    ' e.g. Surf,Fly with an intermediate listing Fly leaves Surf.
                    Dim movesClone As ArrayList = CType(_moves.Clone, ArrayList) : Dim theSplit As ArrayList = GetSplitData(post.GetByIndex(i), False)
                    For n = 0 To theSplit.Count - 1
                        movesClone.Remove(theSplit(n))
                    Next
                    pre = GetChainStart(finChange, CInt(post.GetKey(i)), movesClone)
                    For p = 0 To pre.Count - 1
                        ' Chain text runs from the starter to the link nearest the target; the
                        ' target's name is appended only when results are printed.
                        theChains.Add(String.Format("{0} {1} > {2} {3}", pre.GetKey(p), DisplayMove(GetPokeNum(pre.GetKey(p)), pre.GetByIndex(p)), GetPoke(CType(post.GetKey(i), Integer)), DisplayMove(post.GetKey(i), post.GetByIndex(i))))
                    Next

                    If CheckMaxChain(4) = True Then
                        ' This level's siblings (post) and starters (pre) are passed so their
                        ' names are excluded from the next level's candidates.
                        post4 = GetChainNext(finChange, CInt(post.GetKey(i)), movesClone, pre, post, runCount)
                        For j = 0 To post4.Count - 1
                            If runCount.ContainsKey(post4.GetKey(j)) = False Then
                                runCount.Add(post4.GetKey(j), 1)
                            Else
                                runCount(post4.GetKey(j)) += 1
                            End If
                            UpdateStatus(post, post4, post5, post6, post7)
                            ' The clone is rebuilt from _moves and stripped of the moves of every
                            ' link on the path, joined with commas, not just the newest link.
                            movesClone = CType(_moves.Clone, ArrayList) : theSplit = GetSplitData(post4.GetByIndex(j) & "," & post.GetByIndex(i), False)
                            For n = 0 To theSplit.Count - 1
                                movesClone.Remove(theSplit(n))
                            Next
                            pre = GetChainStart(finChange, CInt(post4.GetKey(j)), movesClone)

                            For p = 0 To pre.Count - 1
                                ' Placeholders run deepest link first: {4}{5} is the post4 link
                                ' next to the starter, then {2}{3} the post link next to the
                                ' target.
                                theChains.Add(String.Format("{0} {1} > {4} {5}> {2} {3}", pre.GetKey(p), DisplayMove(GetPokeNum(pre.GetKey(p)), pre.GetByIndex(p)), GetPoke(CType(post.GetKey(i), Integer)), DisplayMove(post.GetKey(i), post.GetByIndex(i)), GetPoke(CType(post4.GetKey(j), Integer)), DisplayMove(post4.GetKey(j), post4.GetByIndex(j))))
                            Next

                            If CheckMaxChain(5) = True Then
                                post5 = GetChainNext(finChange, CInt(post4.GetKey(j)), movesClone, pre, post4, runCount)
                                For k = 0 To post5.Count - 1
                                    If runCount.ContainsKey(post5.GetKey(k)) = False Then
                                        runCount.Add(post5.GetKey(k), 1)
                                    Else
                                        runCount(post5.GetKey(k)) += 1
                                    End If
                                    UpdateStatus(post, post4, post5, post6, post7)
                                    movesClone = CType(_moves.Clone, ArrayList) : theSplit = GetSplitData(post5.GetByIndex(k) & "," & post4.GetByIndex(j) & "," & post.GetByIndex(i), False)
                                    For n = 0 To theSplit.Count - 1
                                        movesClone.Remove(theSplit(n))
                                    Next
                                    pre = GetChainStart(finChange, CInt(post5.GetKey(k)), movesClone)
                                    For p = 0 To pre.Count - 1
                                        theChains.Add(String.Format("{0} {1} > {6} {7}> {4} {5}> {2} {3}", pre.GetKey(p), DisplayMove(GetPokeNum(pre.GetKey(p)), pre.GetByIndex(p)), GetPoke(CType(post.GetKey(i), Integer)), DisplayMove(post.GetKey(i), post.GetByIndex(i)), GetPoke(CType(post4.GetKey(j), Integer)), DisplayMove(post4.GetKey(j), post4.GetByIndex(j)), GetPoke(CType(post5.GetKey(k), Integer)), DisplayMove(post5.GetKey(k), post5.GetByIndex(k))))
                                    Next

                                    If CheckMaxChain(6) = True Then
                                        post6 = GetChainNext(finChange, CInt(post5.GetKey(k)), movesClone, pre, post5, runCount)
                                        For l = 0 To post6.Count - 1
                                            If runCount.ContainsKey(post6.GetKey(l)) = False Then
                                                runCount.Add(post6.GetKey(l), 1)
                                            Else
                                                runCount(post6.GetKey(l)) += 1
                                            End If
                                            UpdateStatus(post, post4, post5, post6, post7)
                                            movesClone = CType(_moves.Clone, ArrayList) : theSplit = GetSplitData(post6.GetByIndex(l) & "," & post5.GetByIndex(k) & "," & post4.GetByIndex(j) & "," & post.GetByIndex(i), False)
                                            For n = 0 To theSplit.Count - 1
                                                movesClone.Remove(theSplit(n))
                                            Next
                                            pre = GetChainStart(finChange, CInt(post6.GetKey(l)), movesClone)
                                            For p = 0 To pre.Count - 1
                                                theChains.Add(String.Format("{0} {1} > {8} {9}> {6} {7}> {4} {5}> {2} {3}", pre.GetKey(p), DisplayMove(GetPokeNum(pre.GetKey(p)), pre.GetByIndex(p)), GetPoke(CType(post.GetKey(i), Integer)), DisplayMove(post.GetKey(i), post.GetByIndex(i)), GetPoke(CType(post4.GetKey(j), Integer)), DisplayMove(post4.GetKey(j), post4.GetByIndex(j)), GetPoke(CType(post5.GetKey(k), Integer)), DisplayMove(post5.GetKey(k), post5.GetByIndex(k)), GetPoke(CType(post6.GetKey(l), Integer)), DisplayMove(post6.GetKey(l), post6.GetByIndex(l))))
                                            Next

                                            If CheckMaxChain(7) = True Then
                                                post7 = GetChainNext(finChange, CInt(post6.GetKey(l)), movesClone, pre, post6, runCount)
                                                For m = 0 To post7.Count - 1
                                                    If runCount.ContainsKey(post7.GetKey(m)) = False Then
                                                        runCount.Add(post7.GetKey(m), 1)
                                                    Else
                                                        runCount(post7.GetKey(m)) += 1
                                                    End If
                                                    UpdateStatus(post, post4, post5, post6, post7)
                                                    movesClone = CType(_moves.Clone, ArrayList) : theSplit = GetSplitData(post7.GetByIndex(m) & "," & post6.GetByIndex(l) & "," & post5.GetByIndex(k) & "," & post4.GetByIndex(j) & "," & post.GetByIndex(i), False)
                                                    For n = 0 To theSplit.Count - 1
                                                        movesClone.Remove(theSplit(n))
                                                    Next
                                                    pre = GetChainStart(finChange, CInt(post7.GetKey(m)), movesClone)
                                                    For p = 0 To pre.Count - 1
                                                        theChains.Add(String.Format("{0} {1} > {10} {11}> {8} {9}> {6} {7}> {4} {5}> {2} {3}", pre.GetKey(p), DisplayMove(GetPokeNum(pre.GetKey(p)), pre.GetByIndex(p)), GetPoke(CType(post.GetKey(i), Integer)), DisplayMove(post.GetKey(i), post.GetByIndex(i)), GetPoke(CType(post4.GetKey(j), Integer)), DisplayMove(post4.GetKey(j), post4.GetByIndex(j)), GetPoke(CType(post5.GetKey(k), Integer)), DisplayMove(post5.GetKey(k), post5.GetByIndex(k)), GetPoke(CType(post6.GetKey(l), Integer)), DisplayMove(post6.GetKey(l), post6.GetByIndex(l)), GetPoke(CType(post7.GetKey(m), Integer)), DisplayMove(post7.GetKey(m), post7.GetByIndex(m))))
                                                    Next
                                                    runCount(post7.GetKey(m)) -= 1
                                                Next
                                            End If

                                            runCount(post6.GetKey(l)) -= 1
                                        Next
                                    End If

                                    runCount(post5.GetKey(k)) -= 1
                                Next
                            End If

                            runCount(post4.GetKey(j)) -= 1
                        Next
                    End If

                    ' Undoes this node's count once every deeper chain through it is done, so
                    ' runCount reflects only the current path.
                    runCount(post.GetKey(i)) -= 1
                Next
            End If
            ' Final refresh so the status bar shows the completed count.
            UpdateStatus(post, post4, post5, post6, post7)

            ' Sorted alphabetically first; the grouping below takes each length class from the
            ' end, so order within a length is reversed.
            theChains.Sort()
            ' Splitter starts above any part count made here (a five-link chain has six parts) and
            ' drops to the shortest chain's count; with no chains it stays at 20 and the loop
            ' below exits at once.
            Dim Splitter As Integer = 20
            For i = 0 To theChains.Count - 1
                Dim Move As Integer = theChains(i).ToString.Split(">").Length
                If Move < Splitter Then
                    Splitter = Move
                End If
            Next
            Dim FinalChains As New ArrayList
            ' Moves chains into FinalChains by part count, shortest first; each pass takes one
            ' length, and the loop ends once every length up to the longest has been taken.
            Do Until theChains.Count = 0
                For i = theChains.Count - 1 To 0 Step -1
                    If theChains(i).ToString.Split(">").Length = Splitter Then
                        FinalChains.Add(theChains(i))
                        theChains.RemoveAt(i)
                    End If
                Next
                Splitter += 1
            Loop

            ' Removes any later, same-length or longer chain whose names include every name in
            ' chain i, e.g. A (Surf) makes A (Surf) > B (Fly) redundant. Names are the text before
            ' the first parenthesis of each link; j only advances when nothing was removed, since
            ' RemoveAt shifts the next chain into position j.
            i = 0
            Do While i < FinalChains.Count
                j = i + 1
                Do While j < FinalChains.Count
                    Dim chainLinks As Array = FinalChains(i).split(">")
                    Dim laterLinks As Array = FinalChains(j).Split(">")
                    Dim chainNames As New ArrayList
                    Dim laterNames As New ArrayList
                    For n = 0 To chainLinks.Length - 1
                        chainNames.Add(chainLinks(n).Split("(")(0).Trim)
                    Next
                    For n = 0 To laterLinks.Length - 1
                        laterNames.Add(laterLinks(n).Split("(")(0).Trim)
                    Next

                    Dim IsGood As Boolean = True
                    For n = 0 To chainNames.Count - 1
                        If laterNames.Contains(chainNames(n)) = False Then
                            IsGood = False : Exit For
                        End If
                    Next
                    If IsGood = True Then
                        FinalChains.RemoveAt(j)
                    Else
                        j += 1
                    End If
                Loop
                i += 1
            Loop

            Dim counted As New Text.StringBuilder
            For i = 0 To FinalChains.Count - 1
                ' Each chain is completed with the target's name read earlier into selChange.
                counted.Append(FinalChains(i) & String.Format("> {0}{1}", selChange, Environment.NewLine))
            Next
            Dim newselChange As String = ""
            ' Joins the requested moves with commas for the header line.
            For i = 0 To _moves.Count - 1
                If i = _moves.Count - 1 Then
                    newselChange &= _moves(i)
                Else
                    newselChange &= _moves(i) & ", "
                End If
            Next
            Me.txtResults.Text = "The following chains are for " & selChange & " with move(s): " & newselChange & Environment.NewLine & Environment.NewLine & counted.ToString
            Me.txtResults.SelectionStart = 0
            Me.txtResults.SelectionLength = 0
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number for an exact name; quotes are doubled for the filter, and a name with no
    ''' row makes getNum(0) throw to the caller.
    ''' </summary>
    Private Function GetPokeNum(ByVal poke As String) As Integer
        Dim getNum As New DataView(_pokedata)
        getNum.RowFilter = "Pokemon = '" & poke.Replace("'", "''") & "'"

        Return getNum(0)("Number")
    End Function
    ''' <summary>
    ''' Builds the bracketed text for each comma-separated move of one entry, e.g. (Surf - Lv.05)
    ''' followed by a space the chain formats rely on; an empty move string yields an empty string,
    ''' so that link shows only its name.
    ''' </summary>
    Private Function DisplayMove(ByVal num As Integer, ByVal move As String) As String
        'This function was made to easily show moves and their start levels.
        If move = "" Then Return ""
        Dim n As Integer
        Dim makeMove As String = "("
        Dim group As Array
        Dim chainCheck As DataView
        group = move.Split(",")
        chainCheck = New DataView(_alldata)
        For n = 0 To group.Length - 1
            ' Only rows with nonzero RS_Level qualify; if none matches, or a level value cannot
            ' convert, the Catch adds the move with a trailing asterisk instead.
            chainCheck.RowFilter = "Number = " & num & " AND Move = '" & CStr(group(n)).Replace("'", "''") & "' AND RS_Level <> 0"
            Try
                If (chainCheck(0)("RS_Level") = -1) And (chainCheck(0)("R_Level") = -1) And (chainCheck(0)("G_Level") = -1) And (chainCheck(0)("Em_Level") = -1) Then 'Evolution put move here
                    makeMove &= chainCheck(0)("Move") & " - Evolve,"
                Else
                    Dim newVal As String = ""
                    Dim L1, L2, L3, L4 As Integer
                    L1 = chainCheck(0)("RS_Level")
                    L2 = chainCheck(0)("R_Level")
                    L3 = chainCheck(0)("G_Level")
                    L4 = chainCheck(0)("Em_Level")
                    ' Levels below 10 get a leading zero. When the four columns differ, differing
                    ' sources are listed separately, e.g. RS=5, R=7, G=7, Em=5 gives Lv.05
                    ' (R/S/E), Lv.07 (F/L), with no Em part since L1 equals L4.
                    If (L1 = L2) And (L1 = L3) And (L1 = L4) Then
                        If L1 < 10 Then newVal &= "0"
                        newVal = String.Format("{1} - Lv.{0}", newVal & L1, chainCheck(0)("Move"))
                    Else
                        If (L1 <> L3) And (L1 >= 1) And (L1 = L4) Then
                            If L1 < 10 Then newVal &= "0"
                            newVal = String.Format("{1} - Lv.{0} (R/S/E)", newVal & L1, chainCheck(0)("Move"))
                        ElseIf (L1 <> L3) And (L1 >= 1) Then
                            If L1 < 10 Then newVal &= "0"
                            newVal = String.Format("{1} - Lv.{0} (R/S)", newVal & L1, chainCheck(0)("Move"))
                        End If
                        If (L1 <> L3) And (L2 >= 1) Then
                            If newVal <> "" Then newVal &= ", "
                            newVal &= String.Format("{1} - Lv.{0} (F/L)", IIf(L2 < 10, "0", "") & L2, chainCheck(0)("Move"))
                        End If
                        If (L1 <> L4) And (L4 >= 1) Then
                            If newVal <> "" Then newVal &= ", "
                            newVal &= String.Format("{1} - Lv.{0} (Em)", IIf(L4 < 10, "0", "") & L4, chainCheck(0)("Move"))
                        End If
                    End If
                    makeMove &= newVal & ","
                End If
            Catch
                makeMove &= group(n) & "*,"
            End Try
        Next
        ' Drops the comma after the last move before the bracket is closed.
        makeMove = makeMove.Trim(",")
        Return makeMove & ")" & " "
    End Function
    ''' <summary>
    ''' Returns True for level val only when no radio button for a shorter limit is checked; with
    ''' rbFour checked, levels 3 and 4 pass and 5 to 7 fail. Any other val falls through to the
    ''' default False.
    ''' </summary>
    Private Function CheckMaxChain(ByVal val As Integer) As Boolean
        Select Case val
            Case 3
                If rbTwo.Checked = False Then
                    Return True
                Else
                    Return False
                End If
            Case 4
                If (rbTwo.Checked = False) And (rbThree.Checked = False) Then
                    Return True
                Else
                    Return False
                End If
            Case 5
                If (rbTwo.Checked = False) And (rbThree.Checked = False) And (rbFour.Checked = False) Then
                    Return True
                Else
                    Return False
                End If
            Case 6
                If (rbTwo.Checked = False) And (rbThree.Checked = False) And (rbFour.Checked = False) And (rbFive.Checked = False) Then
                    Return True
                Else
                    Return False
                End If
            Case 7
                If (rbTwo.Checked = False) And (rbThree.Checked = False) And (rbFour.Checked = False) And (rbFive.Checked = False) And (rbSix.Checked = False) Then
                    Return True
                Else
                    Return False
                End If
        End Select
    End Function
    ''' <summary>
    ''' Shows the chain count and each level's counter as a percentage of that level's list, e.g. i
    ''' = 2 of 8 gives 25. A list that is still Nothing throws inside the inner Try, ending the text
    ''' there; the Finally repaints the status bar at once while the search keeps the UI thread
    ''' busy.
    ''' </summary>
    Private Sub UpdateStatus(ByRef ii As SortedList, ByRef jj As SortedList, ByRef kk As SortedList, ByRef ll As SortedList, ByRef mm As SortedList)
        Try
            Try
                Me.sbUpdate.Text = "Found so far: " & theChains.Count & "  /" & Format((i / ii.Count * 100), "#0.##") & "%"
                Me.sbUpdate.Text &= "/" & Format((j / jj.Count * 100), "#0.##") & "%"
                Me.sbUpdate.Text &= "/" & Format((k / kk.Count * 100), "#0.##") & "%"
                Me.sbUpdate.Text &= "/" & Format((l / ll.Count * 100), "#0.##") & "%"
                Me.sbUpdate.Text &= "/" & Format((m / mm.Count * 100), "#0.##") & "%"
            Catch

            End Try
        Finally
            Me.sbUpdate.Invalidate()
            Me.sbUpdate.Update()
        End Try
    End Sub
    ''' <summary>
    ''' Index num - 1 relies on _pokedata being ordered by Number from 1 with no gaps.
    ''' </summary>
    Private Function GetPoke(ByVal num As Integer) As String
        Return _pokedata.Rows(num - 1)("Pokemon")
    End Function

    ''' <summary>
    ''' Finds intermediates for num: entries sharing either of its breeding groups, passing remove,
    ''' other than num, and not named in prev or last. Each needs Egg = 1 and a non-tutor row for
    ''' every move in _moves; the result maps number to the moves from moves it learns by level or
    ''' evolution, possibly an empty string.
    ''' </summary>
    Private Function GetChainNext(ByVal remove As String, ByVal num As Integer, ByVal moves As ArrayList, ByVal prev As SortedList, ByVal last As SortedList, ByVal currentRun As SortedList) As SortedList
        ' Stops this branch when num already sits on the current path _moves.Count + 1 times, e.g.
        ' three times for two moves.
        If currentRun.ContainsKey(num) AndAlso _
            currentRun(num) = _moves.Count + 1 Then Return New SortedList
        'Get parent(s) of Pokemon #.
        Dim parentNumer As String = "" : Dim parentNumer2 As String = ""
        Dim i As Integer
        Dim k As Integer
        Dim n As Integer
        ' BreedingB is read inside a Try, so a value that cannot convert to String leaves
        ' parentNumer2 empty and only one group is matched.
        parentNumer = _pokedata.Rows(num - 1)("BreedingA")
        Try
            parentNumer2 = _pokedata.Rows(num - 1)("BreedingB")
        Catch
        End Try
        Dim newChange As String
        ' Matches rows whose BreedingA or BreedingB equals either group of num; two groups give
        ' four equality tests.
        newChange = "(BreedingA = '" & parentNumer & "' OR BreedingB = '" & parentNumer & "'"
        If parentNumer2 = "" Then
            newChange &= ")"
        Else
            newChange &= " OR BreedingA = '" & parentNumer2 & "' OR BreedingB = '" & parentNumer2 & "')"
        End If

        Dim finChange As String
        finChange = " AND Pokemon not in ("
        For i = 0 To prev.Count - 1
            finChange &= "'" & CStr(prev.GetKey(i)).Replace("'", "''") & "',"
        Next
        For i = 0 To last.Count - 1
            finChange &= "'" & GetPoke(CInt(last.GetKey(i))).Replace("'", "''") & "',"
        Next
        ' With no names to exclude the whole clause is dropped.
        If finChange.EndsWith("(") Then
            finChange = ""
        Else
            finChange = finChange.Trim(",") & ")"
        End If
        Dim newChDv As New DataView(_alldata)
        newChDv.RowFilter = [remove] & " AND " & newChange & " AND Number not in (" & num & ")" & finChange
        newChDv.Sort = "Number, Move"
        Dim list1 As New SortedList
        ' First pass collects candidate numbers from non-tutor rows of the wanted moves with Egg =
        ' 1; the move text gathered here is replaced in the second pass.
        For i = 0 To newChDv.Count - 1
            If moves.Contains(newChDv(i)("Move")) AndAlso _
            newChDv(i)("RG_MoveTutor") = "N" AndAlso newChDv(i)("Em_MoveTutor") = "N" AndAlso newChDv(i)("Egg") = 1 Then
                If list1(newChDv(i)("Number")) Is Nothing Then
                    list1.Add(newChDv(i)("Number"), newChDv(i)("Move") & ",")
                Else
                    list1(newChDv(i)("Number")) &= newChDv(i)("Move") & ","
                End If
            End If
        Next

        Dim list2 As New SortedList
        Dim pokeList2 As New DataView(_alldata)
        ' Second pass records, per candidate, which moves from moves it learns at a positive level
        ' or by evolution (-1).
        For i = 0 To list1.Count - 1
            Dim tempString As String = ""
            For k = 0 To moves.Count - 1
                pokeList2.RowFilter = "Number = " & list1.GetKey(i) & " AND Move = '" & CStr(moves(k)).Replace("'", "''") & "' AND (RS_Level > 0 or RS_Level = -1)"
                If pokeList2.Count > 0 Then
                    tempString &= moves(k) & ","
                End If
            Next
            list2.Add(list1.GetKey(i), tempString.Trim(","))
        Next

        Dim selChange1 As String = ""
        For i = 0 To _moves.Count - 1
            If i = _moves.Count - 1 Then
                selChange1 &= "(Move = '" & CStr(_moves(i)).Replace("'", "''") & "' and RG_MoveTutor = 'N' and Em_MoveTutor = 'N')"
            Else
                selChange1 &= "(Move = '" & CStr(_moves(i)).Replace("'", "''") & "' and RG_MoveTutor = 'N' and Em_MoveTutor = 'N') OR "
            End If
        Next
        ' Walks backwards so RemoveAt skips nothing; a candidate stays only if its non-tutor rows
        ' cover every move in _moves, the full request rather than the reduced list.
        For i = list2.Count - 1 To 0 Step -1
            pokeList2.RowFilter = "Number = " & list2.GetKey(i) & " AND (" & selChange1 & ")"
            Dim distinctMoves As New ArrayList
            For n = 0 To pokeList2.Count - 1
                If distinctMoves.Contains(pokeList2(n)("Move")) = False Then
                    distinctMoves.Add(pokeList2(n)("Move"))
                End If
            Next
            If distinctMoves.Count <> _moves.Count Then
                list2.RemoveAt(i)
            End If
        Next

        Return list2
    End Function
    ''' <summary>
    ''' Finds starters for num: entries sharing either breeding group and passing remove that can
    ''' get the moves by level, evolution, the TM number chosen for that move, or a tutor when cbMT
    ''' is checked. Keys are names, not numbers. An empty moves list matches no row, so the result
    ''' is empty.
    ''' </summary>
    Private Function GetChainStart(ByVal remove As String, ByVal num As Integer, ByVal moves As ArrayList) As SortedList
        Dim i As Integer
        Dim pre1 As String = "" : Dim pre2 As String = ""
        pre1 = _pokedata.Rows(num - 1)("BreedingA")
        Try
            pre2 = _pokedata.Rows(num - 1)("BreedingB")
        Catch

        End Try
        Dim newChange As String
        newChange = "(BreedingA = '" & pre1 & "' OR BreedingB = '" & pre1 & "'"
        If pre2 = "" Then
            newChange &= ")"
        Else
            newChange &= " OR BreedingA = '" & pre2 & "' OR BreedingB = '" & pre2 & "')"
        End If
        Dim newChDv As New DataView(_alldata)
        newChDv.RowFilter = [remove] & " AND " & newChange
        newChDv.Sort = "Pokemon, Move"

        Dim list3 As New SortedList
        For i = 0 To newChDv.Count - 1
            If moves.Contains(newChDv(i)("Move")) Then
                If newChDv(i)("RS_Level") > 0 OrElse newChDv(i)("RS_Level") = -1 OrElse _
                (_tmMoves.ContainsKey(newChDv(i)("Move")) AndAlso _tmMoves(newChDv(i)("Move")) = newChDv(i)("Number")) OrElse _
                (cbMT.Checked = True AndAlso (newChDv(i)("RG_MoveTutor") = "Y" OrElse newChDv(i)("Em_MoveTutor") = "Y")) Then
                    If list3(newChDv(i)("Pokemon")) Is Nothing Then
                        list3.Add(newChDv(i)("Pokemon"), newChDv(i)("Move") & ",")
                    Else
                        list3(newChDv(i)("Pokemon")) &= newChDv(i)("Move") & ","
                    End If
                End If
            End If
        Next

        Dim list4 As New SortedList 'Used to test for if the total moves are all learned.
        For i = 0 To list3.Count - 1
            ' Keeps only entries whose move string, split by GetSplitData, has as many items as
            ' moves.
            Dim list4a As ArrayList = GetSplitData(list3.GetByIndex(i).Trim(","), True)
            If list4a.Count = moves.Count Then
                list4.Add(list3.GetKey(i), list3.GetByIndex(i).Trim(","))
            End If
        Next
        Return list4
    End Function
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the results and the two lists BeginSearch appends to, so each search starts from
    ''' scratch.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Me.txtResults.Text = ""
        _dontInclude.Clear()
        theChains.Clear()
        BeginSearch()
    End Sub
End Class
