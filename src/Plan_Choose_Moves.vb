''' <summary>
''' Lets the user pick up to four moves for the species named in Session("ChooseMoves"), and on OK
''' writes the sorted, comma-joined choice to Session("Moves"). On load, RefreshData queries the
''' species' learned, egg, TM/HM and two tutor move sets into five listboxes, plus class-wide lists
''' kept for restoring later. Any moves already in Session("Moves") are then put into the four slots
''' and taken out of the lists. Selecting an entry runs SetupListIndexes, which clears the other
''' lists and shows that move's levels, stats and descriptions. An add button parses the entry to a
''' bare name, AddMove puts it in the first empty slot and RemoveFromLists takes its copies out of
''' the lists; a remove button shifts later slots up, and RefreshData hands the bare name to
''' AddToLists so it reappears. Slots stay filled from txtMove1 downward, which AddMove and cmdOK
''' both rely on, and egg and TM/HM picks carry a trailing "*".
''' </summary>
Public Class Plan_Choose_Moves

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region " Declarations "

    ''' <summary>
    ''' Species number, looked up on the first RefreshData call. SetupListIndexes writes it straight
    ''' into its query text, and the listboxes only get entries after it is set.
    ''' </summary>
    Dim num As Integer
    ''' <summary>
    ''' Species name from Session("ChooseMoves"). AddMove compares it against fixed names to decide
    ''' which extra note to show.
    ''' </summary>
    Dim _poke As String

    'Class-Wide
    Private _learned As System.Collections.ArrayList
    Private _other As System.Collections.ArrayList
    ''' <summary>
    ''' _egg, _tmhm, _frlg and _em keep the bare names loaded for their lists, and _learned keeps
    ''' the formatted learned entries, so AddToLists returns a move only to lists it came from.
    ''' _learned being Nothing tells RefreshData that nothing has been loaded yet.
    ''' </summary>
    Private _egg As System.Collections.ArrayList
    Private _tmhm As System.Collections.ArrayList
    Private _frlg As System.Collections.ArrayList
    Private _em As System.Collections.ArrayList

#End Region

#Region " Form Load "

    ''' <summary>
    ''' The list view columns are set up before RefreshData fills the listboxes, and the lists are
    ''' filled before saved moves are removed from them. Any failure goes to LogError, so the form
    ''' still opens.
    ''' </summary>
    Private Sub Plan_Choose_Moves_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Do all of the Standard Stuff
            SetupForm()

            'Load the TM and HM data if needed
            If (CheckLoad(dsTM)) Then dsTM = SelectData("Select * From TMs")
            ' dsTM and dsHM are filled only when CheckLoad says they need it. SetupListIndexes
            ' reads them to label TM and HM picks with their numbers.
            If (CheckLoad(dsHM)) Then dsHM = SelectData("Select * From HMs")

            'Set up the listview for the pokemon moves
            SetupListView(lvPokeMoves, "Move,R/S Level,FR Level,LG Level,Em Level", "124,150,150,150,150")
            ' Column 0, the move name, keeps its default alignment, and the four level columns are
            ' centered.
            For i As Integer = 1 To lvPokeMoves.Columns.Count - 1
                lvPokeMoves.Columns(i).TextAlign = HorizontalAlignment.Center
            Next i

            'Set up the listview for the move info
            SetupListView(lvMoves, "Type,AP,Acc,PP,Contest Type,Jam,Appeal", "146,80,80,80,158,90,90")
            For i As Integer = 1 To lvMoves.Columns.Count - 1
                ' Index 4 is Contest Type, a text column, so it is the one stat column left at the
                ' default alignment.
                If (i <> 4) Then lvMoves.Columns(i).TextAlign = HorizontalAlignment.Center
            Next i

            'Setup the data all nice and pretty like
            Call RefreshData("")

            'Grab any data we already have for the moves
            If (Session("Moves") IsNot Nothing) Then
                ' Session("Moves") holds the comma-joined text cmdOK writes, such as
                ' "Growl*,Tackle". Each entry goes into the slot matching its position, so saved
                ' moves come back in sorted order, not in the order they were picked.
                Dim moves As ArrayList = GetSplitData(CType(Session("Moves"), String), False)
                For i As Integer = 0 To moves.Count - 1
                    ' Only the first four entries get a slot, but every entry is still removed
                    ' from the lists below.
                    If (i = 0) Then txtMove1.Text = CType(moves(i), String)
                    If (i = 1) Then txtMove2.Text = CType(moves(i), String)
                    If (i = 2) Then txtMove3.Text = CType(moves(i), String)
                    If (i = 3) Then txtMove4.Text = CType(moves(i), String)

                    ' The "*" marking an egg or TM/HM pick is stripped first, because
                    ' RemoveFromLists keeps the "*" on a name that has no hyphen and would then
                    ' find no match.
                    RemoveFromLists(CType(moves(i), String).Trim("*"c))
                Next i
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " Selected Index Changed Code for the various listboxes "

    ''' <summary>
    ''' Every list's selection change goes through SetupListIndexes with the list as sender. That
    ''' one routine keeps a single list selected and fills the detail views.
    ''' </summary>
    Private Sub lstLearned_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLearned.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstOther_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetupListIndexes(sender)
    End Sub

    Private Sub lstEgg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEgg.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstTMHM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTMHM.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstFRLGMT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFRLGMT.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

    Private Sub lstEmMT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEmMT.SelectedIndexChanged
        SetupListIndexes(sender)
    End Sub

#End Region

#Region " Double Click Code for the various listboxes "

    ''' <summary>
    ''' Double-clicking an entry runs the matching add button's handler through PerformClick, so
    ''' each list's parsing and slot rules stay in one place.
    ''' </summary>
    Private Sub lstLearned_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLearned.DoubleClick
        cmdLearned.PerformClick()
    End Sub

    Private Sub lstTMHM_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTMHM.DoubleClick
        cmdTMHM.PerformClick()
    End Sub

    Private Sub lstEgg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEgg.DoubleClick
        cmdEgg.PerformClick()
    End Sub

    Private Sub lstFRLGMT_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFRLGMT.DoubleClick
        cmdFRLGMT.PerformClick()
    End Sub

    Private Sub lstEmMT_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEmMT.DoubleClick
        cmdEmMT.PerformClick()
    End Sub

#End Region

#Region " Click Code for the ""add"" buttons "

    ''' <summary>
    ''' Adds the selected learned entry. Learned entries look like "12 - Tackle (R/S)", so the name
    ''' is cut out before calling AddMove. Unlike egg and TM/HM picks, no "*" is appended.
    ''' </summary>
    Private Sub cmdLearned_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLearned.Click
        Dim i As Integer
        Dim s As String
        Dim tmp As Integer

        Try
            If (lstLearned.SelectedIndex >= 0) Then
                s = CType(lstLearned.SelectedItem, String)
                ' Example: "12 - Tackle (R/S)" splits on "-" into "12 " and " Tackle (R/S)". The
                ' second part starts with a space, which marks the level-prefixed form, so the
                ' text before "(" is kept, giving "Tackle". A bare "Double-Edge" splits into parts
                ' without that space and is left as it is.
                If (s.Split("-"c).Length > 1) Then
                    If (s.Split("-"c)(1).StartsWith(" ")) Then
                        ' These hyphenated names are matched whole because the split below would
                        ' cut them. "Will-O-Wisp" yields four parts and would come out as
                        ' "Will-O".
                        If (s.EndsWith("Will-O-Wisp")) Then
                            s = "Will-O-Wisp"
                        ElseIf (s.EndsWith("Double-Edge")) Then
                            s = "Double-Edge"
                        ElseIf (s.EndsWith("Hi-Jump Kick")) Then
                            s = "Hi-Jump Kick"
                        ElseIf (s.EndsWith("Lock-On")) Then
                            s = "Lock-On"
                        ElseIf (s.EndsWith("Sand-Attack")) Then
                            s = "Sand-Attack"
                        Else
                            If (s.Split("-"c).Length > 2) Then
                                ' Rejoins a name with one hyphen: "05 - X-Y (Em)" splits into "05
                                ' ", " X" and "Y (Em)", and becomes "X-Y".
                                s = s.Split("-"c)(1).Split("("c)(0).Trim & "-" & s.Split("-"c)(2).Split("("c)(0).Trim
                            Else
                                s = s.Split("-"c)(1).Split("("c)(0).Trim
                            End If
                        End If
                    End If
                End If
                ' The entry is removed only when a slot was free. False means all four slots are
                ' full, and the list is left unchanged.
                If (AddMove(s)) Then
                    'Remember the current index
                    i = 0
                    ' i is the position just above the picked entry, or 0 when the first entry was
                    ' picked.
                    If (lstLearned.SelectedIndex > 0) Then i = lstLearned.SelectedIndex - 1

                    'Remove the item 
                    RemoveFromLists(CType(lstLearned.SelectedItem, String))

                    'Reset the listbox's selected index
                    If (lstLearned.Items.Count > 11) Then
                        ' With more than 11 entries left, the entry ten rows below i, clamped to
                        ' the last one, is selected so the listbox scrolls back near the removed
                        ' entry, then the selection is cleared. Example: picking index 20 from 31
                        ' leaves 30, so i = 19 and tmp = 29, the last index. With 26 left, tmp
                        ' drops from 29 to 25.
                        tmp = i + 10
                        While (tmp > lstLearned.Items.Count - 1)
                            tmp -= 1
                        End While
                        ' Each assignment raises SelectedIndexChanged. The first runs
                        ' SetupListIndexes and leaves that entry's details showing; the second,
                        ' with -1, returns there at once.
                        lstLearned.SelectedIndex = tmp
                        lstLearned.SelectedIndex = -1
                    End If
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Egg entries are bare names, checked against the five hyphenated names. The appended "*"
    ''' marks the slot as an egg pick. RemoveFromLists gets the unmarked list text, so the move also
    ''' leaves the learned and other lists.
    ''' </summary>
    Private Sub cmdEgg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEgg.Click
        Dim s As String

        Try
            If (lstEgg.SelectedIndex >= 0) Then
                s = CType(lstEgg.SelectedItem, String)
                If (s.EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (s.EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (s.EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (s.EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (s.EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If
                If (AddMove(s & "*")) Then
                    RemoveFromLists(CType(lstEgg.SelectedItem, String))
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the egg button: TM/HM picks also carry "*", which is stripped before any list
    ''' matching.
    ''' </summary>
    Private Sub cmdTMHM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTMHM.Click
        Dim s As String

        Try
            If (lstTMHM.SelectedIndex >= 0) Then
                s = CType(lstTMHM.SelectedItem, String)
                If (s.EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (s.EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (s.EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (s.EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (s.EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If
                If (AddMove(s & "*")) Then
                    RemoveFromLists(CType(lstTMHM.SelectedItem, String))
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tutor picks from this list go into a slot unmarked, as learned moves do.
    ''' </summary>
    Private Sub cmdFRLGMT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFRLGMT.Click
        Dim s As String

        Try
            If (lstFRLGMT.SelectedIndex >= 0) Then
                s = CType(lstFRLGMT.SelectedItem, String)
                If (s.EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (s.EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (s.EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (s.EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (s.EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If
                If (AddMove(s)) Then
                    RemoveFromLists(CType(lstFRLGMT.SelectedItem, String))
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as cmdFRLGMT_Click, for the Em tutor list.
    ''' </summary>
    Private Sub cmdEmMT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmMT.Click
        Dim s As String

        Try
            If (lstEmMT.SelectedIndex >= 0) Then
                s = CType(lstEmMT.SelectedItem, String)
                If (s.EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (s.EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (s.EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (s.EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (s.EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If
                If (AddMove(s)) Then
                    RemoveFromLists(CType(lstEmMT.SelectedItem, String))
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " Code for the various remove buttons "

    ''' <summary>
    ''' Empties slot 1. The bare name is the text before the first hyphen with "*" trimmed, so
    ''' "Tackle*" gives "Tackle" and "Hidden Power - Fire" gives "Hidden Power". The five names
    ''' below contain hyphens and would otherwise be cut, for example "Double-Edge*" to "Double".
    ''' </summary>
    Private Sub cmdmove1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdmove1.Click
        Dim s As String

        Try
            If (txtMove1.Text <> "") Then
                s = txtMove1.Text.Trim("*"c).Split("-"c)(0).Trim
                If (txtMove1.Text.Trim("*"c).EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (txtMove1.Text.Trim("*"c).EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (txtMove1.Text.Trim("*"c).EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (txtMove1.Text.Trim("*"c).EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (txtMove1.Text.Trim("*"c).EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If

                ' Later slots move up one so the filled slots stay contiguous from slot 1. AddMove
                ' fills the first empty slot, and cmdOK treats an empty slot 1 as no moves at all.
                txtMove1.Text = txtMove2.Text
                txtMove2.Text = txtMove3.Text
                txtMove3.Text = txtMove4.Text
                txtMove4.Text = ""

                ' With the lists already loaded, RefreshData only passes s to AddToLists, which
                ' puts the move back in each list it was loaded into.
                Call RefreshData(s)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as cmdmove1_Click for slot 2; only slots 3 and 4 shift up.
    ''' </summary>
    Private Sub cmdmove2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdmove2.Click
        Dim s As String

        Try
            If (txtMove2.Text <> "") Then
                s = txtMove2.Text.Trim("*"c).Split("-"c)(0).Trim
                If (txtMove2.Text.Trim("*"c).EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (txtMove2.Text.Trim("*"c).EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (txtMove2.Text.Trim("*"c).EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (txtMove2.Text.Trim("*"c).EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (txtMove2.Text.Trim("*"c).EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If

                txtMove2.Text = txtMove3.Text
                txtMove3.Text = txtMove4.Text
                txtMove4.Text = ""

                Call RefreshData(s)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as cmdmove1_Click for slot 3; only slot 4 shifts up.
    ''' </summary>
    Private Sub cmdmove3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdmove3.Click
        Dim s As String

        Try
            If (txtMove3.Text <> "") Then
                s = txtMove3.Text.Trim("*"c).Split("-"c)(0).Trim
                If (txtMove3.Text.Trim("*"c).EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (txtMove3.Text.Trim("*"c).EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (txtMove3.Text.Trim("*"c).EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (txtMove3.Text.Trim("*"c).EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (txtMove3.Text.Trim("*"c).EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If

                txtMove3.Text = txtMove4.Text
                txtMove4.Text = ""

                Call RefreshData(s)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Slot 4 is the last one, so it is only cleared.
    ''' </summary>
    Private Sub cmdmove4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdmove4.Click
        Dim s As String

        Try
            If (txtMove4.Text <> "") Then
                s = txtMove4.Text.Trim("*"c).Split("-"c)(0).Trim
                If (txtMove4.Text.Trim("*"c).EndsWith("Will-O-Wisp")) Then
                    s = "Will-O-Wisp"
                ElseIf (txtMove4.Text.Trim("*"c).EndsWith("Double-Edge")) Then
                    s = "Double-Edge"
                ElseIf (txtMove4.Text.Trim("*"c).EndsWith("Hi-Jump Kick")) Then
                    s = "Hi-Jump Kick"
                ElseIf (txtMove4.Text.Trim("*"c).EndsWith("Lock-On")) Then
                    s = "Lock-On"
                ElseIf (txtMove4.Text.Trim("*"c).EndsWith("Sand-Attack")) Then
                    s = "Sand-Attack"
                End If

                txtMove4.Text = ""

                Call RefreshData(s)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " Code to Cancel the Selection "

    ''' <summary>
    ''' Closes without writing Session("Moves"), so the value the form loaded with stays as it was.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#End Region

#Region " Code to Complete the Selection "

    ''' <summary>
    ''' Builds the Session("Moves") value from the four slots, sorted so the same set of moves
    ''' always gives the same text.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim moves() As String
        Dim lst As ArrayList
        Dim i As Integer
        Dim moveList As String
        Dim s As String

        Try
            If (txtMove1.Text <> "") Then
                'Sort the Move Names for Consistent Crap
                s = txtMove1.Text & "," & txtMove2.Text & "," & txtMove3.Text & "," & txtMove4.Text
                ' Empty slots are kept as empty strings here. Example: slots "Tackle", "Growl*",
                ' "", "" sort to "", "", "Growl*", "Tackle", join to ",,Growl*,Tackle," and trim
                ' to "Growl*,Tackle".
                moves = s.Split(","c)
                lst = New ArrayList
                For i = 0 To moves.Length - 1
                    lst.Add(moves(i))
                Next i
                lst.Sort()
                moveList = ""
                For i = 0 To lst.Count - 1
                    moveList = moveList & (lst(i) & ",")
                Next i
                ' Trimming commas drops the separators left by empty slots. Because empty strings
                ' sort first, they never end up between two moves.
                moveList = moveList.Trim(","c)

                'Set the Session Variable
                Session("Moves") = moveList
            Else
                ' With no moves chosen, the key is cleared rather than set to an empty string.
                Session("Moves") = Nothing
            End If

            'Close it Up
            Me.Close()
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " Code to setup ListIndexes "

    '***************************************************************************
    'Procedure:   SetupListIndexes
    'Descrption:  Clears the other lists and shows the details of the move
    '             selected in the list that sent the event
    '***************************************************************************
    Private Sub SetupListIndexes(ByVal sender As Object)
        Dim i As Integer
        Dim mdb As OleDb.OleDbCommand
        Dim dt As DataTable
        Dim move As String
        Dim tm As Integer
        Dim hm As Integer
        Dim dr As DataRow
        Dim dv1 As DataView
        Dim j As Integer
        Dim dv2 As DataView

        Try
            ' Setting the other lists to -1 below re-enters this routine through their handlers,
            ' and this check makes those nested calls return at once.
            If (CType(sender, ListBox).SelectedIndex >= 0) Then
                ' Only direct children in Me.Controls are visited, so a listbox is cleared or
                ' matched here only if it sits on the form itself.
                For i = 0 To Me.Controls.Count - 1
                    If (TypeOf Me.Controls(i) Is ListBox) Then
                        If (Me.Controls(i) IsNot sender) Then DirectCast(Me.Controls(i), ListBox).SelectedIndex = -1
                    End If

                    If (TypeOf Me.Controls(i) Is ListBox) Then
                        If (Me.Controls(i) Is sender) Then
                            'Setup the current listbox
                            Dim lst As ListBox
                            lst = CType(Me.Controls(i), ListBox)

                            'Clear Pokemon & Move Listviews
                            lvPokeMoves.Items.Clear()
                            lvMoves.Items.Clear()

                            'Parse Out the Move Name
                            move = CType(lst.SelectedItem, String)
                            ' Same name parsing as cmdLearned_Click. Bare names from the other
                            ' lists pass through unchanged because their second part does not
                            ' start with a space.
                            If (move.Split("-"c).Length > 1) Then
                                If (move.Split("-"c)(1).StartsWith(" ")) Then
                                    If (move.Trim("*"c).EndsWith("Will-O-Wisp")) Then
                                        move = "Will-O-Wisp"
                                    ElseIf (move.Trim("*"c).EndsWith("Double-Edge")) Then
                                        move = "Double-Edge"
                                    ElseIf (move.Trim("*"c).EndsWith("Hi-Jump Kick")) Then
                                        move = "Hi-Jump Kick"
                                    ElseIf (move.Trim("*"c).EndsWith("Lock-On")) Then
                                        move = "Lock-On"
                                    ElseIf (move.Trim("*"c).EndsWith("Sand-Attack")) Then
                                        move = "Sand-Attack"
                                    ElseIf (move.Split("-"c).Length > 2) Then
                                        move = move.Split("-"c)(1).Split("("c)(0).Trim & "-" & move.Split("-"c)(2).Split("("c)(0).Trim
                                    Else
                                        move = move.Split("-"c)(1).Split("("c)(0).Trim
                                    End If
                                End If
                            End If

                            'Setup the Command Object
                            mdb = New OleDb.OleDbCommand
                            ' Joins this species' PokeMoves rows for the move to the move's stats
                            ' in Moves. The text ends with a space so the list filter can be
                            ' appended.
                            mdb.CommandText = "Select B.*, A.Type, A.AP, A.Acc, A.PP, A.ContestType, A.Jam, A.Appeal, A.Description, A.ContestDescription " & _
                                              "From PokeMoves B Left Outer Join Moves A On A.Move = B.Move " & _
                                              "Where B.[Number] = " & CType(num, String) & " and A.Move = @Move "
                            mdb.Parameters.Add("@Move", OleDb.OleDbType.VarChar).Value = move

                            'Setup the Query based on the List
                            Select Case CType(lst, Control).Name
                                ' Each filter matches how RefreshData loaded that list, so the row
                                ' found describes the selected entry. Learned moves have a
                                ' positive RS_Level or -1; the others have RS_Level 0 plus their
                                ' list's flag.
                                Case "lstLearned"
                                    mdb.CommandText &= "And (B.RS_Level > 0 or B.RS_Level = -1)"
                                Case "lstEgg"
                                    mdb.CommandText &= "And B.RS_Level = 0 and B.Egg_Move = 'Y'"
                                Case "lstTMHM"
                                    mdb.CommandText &= "And B.RS_Level = 0 and B.TM_HM = 'Y'"
                                Case "lstFRLGMT"
                                    mdb.CommandText &= "And B.RS_Level = 0 and B.RG_MoveTutor = 'Y'"
                                Case "lstEmMT"
                                    mdb.CommandText &= "And B.RS_Level = 0 and B.Em_MoveTutor = 'Y'"
                            End Select

                            'Pull the Move Information
                            dt = SelectData(mdb).Tables(0)

                            'Setup a Datatable for the Appropriate Info
                            Dim dt2 As New DataTable
                            ' dt2 copies only the column names. Columns added by name hold
                            ' strings, so every value put in dr below is stored as text, and the
                            ' checks that follow match "-1" and "0".
                            For j = 0 To dt.Columns.Count - 1
                                dt2.Columns.Add(dt.Columns(j).ColumnName)
                            Next j

                            'Add the Info to Our Table for Output Purposes
                            dr = dt2.NewRow
                            ' Only the first row is read. If the query returns none, dt.Rows(0)
                            ' throws, LogError gets the error and both list views stay cleared.
                            For j = 0 To dt.Columns.Count - 1
                                'Populate Our Data Row
                                If (TypeOf dt.Rows(0)(j) Is Integer) OrElse (TypeOf dt.Rows(0)(j) Is Short) Then
                                    dr(j) = CType(dt.Rows(0)(j), Integer)
                                Else
                                    dr(j) = dt.Rows(0)(j)
                                End If

                                'Clean Up the Row a Bit
                                If (TypeOf dr(j) Is Integer) AndAlso (dr(j) = -1) OrElse (dr(j) = "-1") Then
                                    ' A level of -1 is shown as "- -".
                                    dr(j) = "- -"
                                ElseIf (TypeOf dr(j) Is Integer) AndAlso (dr(j) = 0) OrElse (dr(j) = "0") Then
                                    ' A 0 in any column except Jam, Appeal and AP is replaced by a
                                    ' label for the list the move came from. The learned list has
                                    ' no case, so its zeros stay. Example: an egg move's RS_Level
                                    ' of 0 shows as "Egg Move" under R/S Level.
                                    If (dt.Columns(j).ColumnName <> "Jam") AndAlso (dt.Columns(j).ColumnName <> "Appeal") AndAlso (dt.Columns(j).ColumnName <> "AP") Then
                                        'Assign Some Move Info to the Row
                                        Select Case lst.Name
                                            Case "lstEgg"
                                                dr(j) = "Egg Move"
                                            Case "lstTMHM"
                                                'TM/HM's
                                                dv1 = New DataView(dsTM.Tables(0))
                                                ' Single quotes in the move name are doubled so it
                                                ' stays a valid RowFilter string literal.
                                                dv1.RowFilter = "Move = '" & move.Replace("'", "''") & "'"
                                                ' Numbers are padded to two digits: TM 6 shows as
                                                ' "TM 06" and 24 as "TM 24". A move not found
                                                ' exactly once among TMs is looked up among HMs, and
                                                ' the first HM match is used.
                                                If (dv1.Count = 1) Then
                                                    tm = CType(dv1.Item(0)("Number"), Integer)
                                                    If (tm < 10) Then
                                                        dr(j) = "TM 0" & tm
                                                    Else
                                                        dr(j) = "TM " & tm
                                                    End If
                                                Else
                                                    dv2 = New DataView(dsHM.Tables(0))
                                                    dv2.RowFilter = "Move = '" & move.Replace("'", "''") & "'"
                                                    ' If the HM table has no match either, Item(0)
                                                    ' throws and the error goes to LogError.
                                                    hm = CType(dv2.Item(0)("Number"), Integer)
                                                    If (hm < 10) Then
                                                        dr(j) = "HM 0" & hm
                                                    Else
                                                        dr(j) = "HM " & hm
                                                    End If
                                                End If
                                            Case "lstFRLGMT"
                                                dr(j) = "FR/LG MT"
                                            Case "lstEmMT"
                                                dr(j) = "Emerald MT"
                                        End Select
                                    End If
                                End If
                            Next j

                            'Fix the Description
                            If (Not dr("Description").EndsWith(".")) Then dr("Description") &= "."
                            If (Not dr("ContestDescription").EndsWith(".")) Then dr("ContestDescription") &= "."
                            ' An AP of 0 is left as "0" by the loop above and is shown as
                            ' "Varies".
                            If (dr("AP") = "0") Then dr("AP") = "Varies"

                            'Add It to the Datatable, Load the Listviews
                            dt2.Rows.Add(dr)
                            ' The field lists map to the headers set on load by position, so
                            ' R_Level fills the FR Level column and G_Level fills the LG Level
                            ' column.
                            LoadListViewData(lvPokeMoves, dt2, "Move,RS_Level,R_Level,G_Level,EM_Level", 0, 0)
                            LoadListViewData(lvMoves, dt2, "Type,AP,ACC,PP,ContestType,Jam,Appeal", 0, 0)

                            'Load up the Description and ContestDescription
                            txtDesc.Text = CType(dt2.Rows(0)("Description"), String)
                            txtContest.Text = CType(dt2.Rows(0)("ContestDescription"), String)

                            'Don't need it anymore
                            lst = Nothing
                        End If
                    End If
                Next i
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region " Code to Add/Remove/Refresh Moves "

    '***************************************************************************
    'Function:    AddMove
    'Description: Takes a move and adds it to the moves textboxes.
    '***************************************************************************
    Private Function AddMove(ByVal move As String) As Boolean
        Dim phf As Plan_Choose_HiddenPower

        Try
            ' Hidden Power takes its type from a second dialog through Session("HiddenPower") and
            ' is stored as "Hidden Power - Type", without the "*" of a TM pick. The key is cleared
            ' so a later pick cannot reuse it. If the dialog leaves it unset, the suffix is empty
            ' and the text ends in " - ".
            If (move.StartsWith("Hidden Power")) Then
                phf = New Plan_Choose_HiddenPower
                phf.ShowDialog()
                move = move.Trim("*"c) & " - " & CType(Session("HiddenPower"), String)
                Session("HiddenPower") = Nothing
            End If

            ' Fills the first empty slot. The remove buttons keep the slots contiguous, so this
            ' adds after the last chosen move.
            If (txtMove1.Text = "") Then
                txtMove1.Text = move
            ElseIf (txtMove2.Text = "") Then
                txtMove2.Text = move
            ElseIf (txtMove3.Text = "") Then
                txtMove3.Text = move
            ElseIf (txtMove4.Text = "") Then
                txtMove4.Text = move
            Else
                ' With four moves already chosen nothing changes, and False tells the add button
                ' to keep the entry in its list.
                MsgBox("You have already chosen the max of 4 moves!", MsgBoxStyle.Critical)
                Return False
            End If

            ' The notes below are only informational: the move stays in its slot and True is still
            ' returned. The "*" is trimmed so egg and TM/HM picks match as well.
            If (_poke = "Pichu" OrElse _poke = "Pikachu" OrElse _poke = "Raichu") Then
                'Special Case
                Select Case (move.Trim("*"c))
                    Case "Volt Tackle"
                        MsgBox("You must breed two Pickahu or two Raichu together in Emerald ONLY and have one of them " & Environment.NewLine & _
                                "hold a light ball in order for the baby Pichu to have Volt Tackle.", MsgBoxStyle.Information, "Exception")
                    Case "Surf"
                        MsgBox("Surf can ONLY be obtained via Pokemon Box.  If you try to breed another Pichu or Pikachu, it won't keep Surf.", MsgBoxStyle.Information, "Exception")
                End Select
            ElseIf (_poke = "Zigzagoon" OrElse _poke = "Linoone") Then
                'Special Case
                Select Case (move.Trim("*"c))
                    Case "Extreme Speed"
                        MsgBox("Extreme Speed can ONLY be obtained via Pokemon Box.  If you try to breed another Zigzagoon, it won't keep Extreme Speed.", MsgBoxStyle.Information, "Exception")
                End Select
            ElseIf (_poke = "Swablu" OrElse _poke = "Altaria") Then
                'Special Case
                Select Case (move.Trim("*"c))
                    Case "False Swipe"
                        MsgBox("False Swipe can ONLY be obtained via Pokemon Box.  If you try to breed another Swablu, it won't keep False Swipe.", MsgBoxStyle.Information, "Exception")
                End Select
            ElseIf (_poke = "Skitty" OrElse _poke = "Delcatty") Then
                'Special Case
                Select Case (move.Trim("*"c))
                    Case "Pay Day"
                        MsgBox("Pay Day can ONLY be obtained via Pokemon Box.  If you try to breed another Skitty, it won't keep Pay Day", MsgBoxStyle.Information, "Exception")
                End Select
            End If

            'Everything Worked
            Return True
        Catch ex As Exception
            ' Any error counts as not added, so the caller leaves the lists as they are, even if a
            ' slot was already filled before the error.
            LogError(ex)
            Return False
        End Try
    End Function

    '***************************************************************************
    'Procedure:   AddToLists
    'Descrption:  Handles Adding a move to the lists that contain the move
    '***************************************************************************
    Private Sub AddToLists(ByVal move As String)
        Dim i As Integer

        Try
            'First the Learned Moves
            For i = 0 To _learned.Count - 1
                ' Every formatted learned entry whose name is the move is re-added, so all
                ' version entries of the move come back. The other lists get the bare name
                ' only if it was loaded for them, and the sorted listboxes place it back in order.
                If (Common.StringContains(_learned(i) & " (", " - " & move & " (", 0)) Then
                    lstLearned.Items.Add(_learned(i))
                End If
            Next i

            'Next the Egg Moves and TM/HM Moves, etc.
            If (_egg.Contains(move)) Then lstEgg.Items.Add(move)
            If (_tmhm.Contains(move)) Then lstTMHM.Items.Add(move)
            If (_frlg.Contains(move)) Then lstFRLGMT.Items.Add(move)
            If (_em.Contains(move)) Then lstEmMT.Items.Add(move)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    '***************************************************************************
    'Procedure:   RemoveFromLists
    'Descrption:  Handles Removing a move from the lists that contain the move
    '***************************************************************************
    Private Sub RemoveFromLists(ByVal move As String)
        Dim i As Integer

        Try
            ' This accepts either a bare name, a formatted learned entry or a Hidden Power slot
            ' text and reduces it to the bare name, so "12 - Tackle (R/S)" becomes "Tackle" and
            ' "Hidden Power - Fire" becomes "Hidden Power".
            If (move.Trim("*"c).EndsWith("Will-O-Wisp")) Then
                move = "Will-O-Wisp"
            ElseIf (move.Trim("*"c).EndsWith("Double-Edge")) Then
                move = "Double-Edge"
            ElseIf (move.Trim("*"c).EndsWith("Hi-Jump Kick")) Then
                move = "Hi-Jump Kick"
            ElseIf (move.Trim("*"c).EndsWith("Lock-On")) Then
                move = "Lock-On"
            ElseIf (move.Trim("*"c).EndsWith("Sand-Attack")) Then
                move = "Sand-Attack"
            ElseIf (move.StartsWith("Hidden Power")) Then
                move = "Hidden Power"
            ElseIf (move.Split("-"c).Length > 1) Then
                ' Example: "12 - Tackle (R/S)" gives "Tackle". A name with no hyphen, such as
                ' "Tackle*", skips every branch and keeps its "*", so callers strip it first, as
                ' the load code does.
                move = move.Split("-"c)(1).Split("("c)(0).Trim.Trim("*"c)
            End If

            'Remove All the Instances of the Learned Move
            ' The name is matched whole, between " - " and " (". Each entry gets a " (" at its
            ' end, so one with no version suffix matches too, and taking Thunder leaves Thunder
            ' Wave and Thunderbolt listed.
            For i = lstLearned.Items.Count - 1 To 0 Step -1
                If (Common.StringContains(lstLearned.Items(i) & " (", " - " & move & " (", 0)) Then
                    lstLearned.Items.RemoveAt(i)
                End If
            Next i

            'Remove One Instance of the rest of the moves from the lists
            lstLearned.Items.Remove(move)
            ' Remove drops only the first matching item. These lists are loaded with Select
            ' Distinct, so each name appears there once.
            lstEgg.Items.Remove(move)
            lstTMHM.Items.Remove(move)
            lstFRLGMT.Items.Remove(move)
            lstEmMT.Items.Remove(move)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' While the class lists are still Nothing, this loads every list for the species. After that,
    ''' a call only restores the given move through AddToLists. A load that fails before the lists
    ''' are created leaves _learned Nothing, so the next call loads again.
    ''' </summary>
    Private Sub RefreshData(ByVal move As String)
        Dim i As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim dtLearned As DataTable
        Dim dt As DataTable
        Dim RS As Integer
        Dim R As Integer
        Dim G As Integer
        Dim E As Integer
        Dim dr As DataRow

        Try
            If (_learned Is Nothing) Then
                'Have to setup the lists
                Dim mon As String = CType(Session("ChooseMoves"), String)
                _poke = CType(Session("ChooseMoves"), String)

                'Get the Pokemon Move Information
                cmd = New OleDb.OleDbCommand
                cmd.CommandText = "Select [Number] From Pokemon Where Pokemon = @Poke"
                cmd.Parameters.Add("@Poke", OleDb.OleDbType.VarChar).Value = mon
                ' The first matching row gives num. If the species is not found, Rows(0) throws,
                ' LogError records it and nothing is loaded.
                num = CType(SelectData(cmd).Tables(0).Rows(0)(0), Integer)
                cmd = New OleDb.OleDbCommand
                ' Learned moves are the rows with a positive RS_Level or -1, which
                ' SetupListIndexes shows as "- -". Each row yields zero to three formatted entries
                ' below.
                cmd.CommandText = "Select Distinct * From PokeMoves Where [Number] = @Num and (RS_Level > 0 or RS_Level = -1)"
                cmd.Parameters.Add("@Num", OleDb.OleDbType.Integer).Value = num
                dtLearned = SelectData(cmd).Tables(0)
                dt = New DataTable
                dt.Columns.Add("Move")

                For i = 0 To dtLearned.Rows.Count - 1
                    'Get a Specific Version of the Move
                    RS = CType(dtLearned.Rows(i)("RS_Level"), Integer)
                    R = CType(dtLearned.Rows(i)("R_Level"), Integer)
                    G = CType(dtLearned.Rows(i)("G_Level"), Integer)
                    E = CType(dtLearned.Rows(i)("Em_Level"), Integer)

                    ' When all four levels agree and are not -1, one entry without a version tag
                    ' is made, for example 5, 5, 5, 5 gives "05 - Tackle". Levels under 10 get a
                    ' leading zero so the text sorts by level.
                    If (RS = R And RS = G And RS = E And Not (RS = -1)) Then
                        'All are the same
                        If (RS < 10) Then
                            dr = dt.NewRow
                            dr(0) = "0" & CType(RS, String) & " - " & dtLearned.Rows(i)("Move")
                            dt.Rows.Add(dr)
                        Else
                            dr = dt.NewRow
                            dr(0) = CType(RS, String) & " - " & dtLearned.Rows(i)("Move")
                            dt.Rows.Add(dr)
                        End If
                    Else
                        ' Otherwise tagged entries are made. Example: RS 10, R 10, G 10, E 12
                        ' gives "10 - Tackle (R/S)", "10 - Tackle (F/L)" and, by the rule below,
                        ' "12 - Tackle (Em)". With RS 10, R 12, G 12, E 10 the R/S entry is tagged
                        ' (R/S/E), and no Em entry is made.
                        If (Not RS = G Or RS = R) And RS > 0 Then
                            If (RS = E) Then
                                If (RS < 10) Then
                                    dr = dt.NewRow
                                    dr(0) = "0" & CType(RS, String) & " - " & dtLearned.Rows(i)("Move") & " (R/S/E)"
                                    dt.Rows.Add(dr)
                                Else
                                    dr = dt.NewRow
                                    dr(0) = CType(RS, String) & " - " & dtLearned.Rows(i)("Move") & " (R/S/E)"
                                    dt.Rows.Add(dr)
                                End If
                            Else
                                If (RS < 10) Then
                                    dr = dt.NewRow
                                    dr(0) = "0" & CType(RS, String) & " - " & dtLearned.Rows(i)("Move") & " (R/S)"
                                    dt.Rows.Add(dr)
                                Else
                                    dr = dt.NewRow
                                    dr(0) = CType(RS, String) & " - " & dtLearned.Rows(i)("Move") & " (R/S)"
                                    dt.Rows.Add(dr)
                                End If
                            End If
                        End If
                        ' The F/L entry uses the same test as the R/S entry but needs a positive
                        ' R, and its text shows R's level only.
                        If (Not RS = G Or RS = R) And R > 0 Then
                            If (R < 10) Then
                                dr = dt.NewRow
                                dr(0) = "0" & R & " - " & dtLearned.Rows(i)("Move") & " (F/L)"
                                dt.Rows.Add(dr)
                            Else
                                dr = dt.NewRow
                                dr(0) = CType(R, String) & " - " & dtLearned.Rows(i)("Move") & " (F/L)"
                                dt.Rows.Add(dr)
                            End If
                        End If

                        ' An Emerald entry is made when the Emerald level is positive and the R/S
                        ' level is -1, or the R/S and both FR/LG levels agree.
                        If (Not RS = E) And (E > 0 And (RS = -1 Or RS = G And RS = R)) Then
                            ' Example: RS, R and G all -1 with E 20 skip the branches above and
                            ' give only "20 - Tackle (Em)".
                            If (E < 10) Then
                                dr = dt.NewRow
                                dr(0) = "0" & E & " - " & dtLearned.Rows(i)("Move") & " (Em)"
                                dt.Rows.Add(dr)
                            Else
                                dr = dt.NewRow
                                dr(0) = CType(E, String) & " - " & dtLearned.Rows(i)("Move") & " (Em)"
                                dt.Rows.Add(dr)
                            End If
                        End If
                    End If
                Next i

                'Load in all the current move info
                dtLearned = dt
                ' dtLearned now refers to the formatted entries, which fill _learned below. dt is
                ' then reused for the egg rows, which fill _egg.
                LoadListData(lstLearned, dt, "Move")

                'Get the Pokemon Move Information
                cmd = New OleDb.OleDbCommand
                ' Each of the other four lists takes only rows with RS_Level 0 and its own flag,
                ' the same filters SetupListIndexes applies.
                cmd.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and Egg_Move = 'Y'"
                cmd.Parameters.Add("@Num", OleDb.OleDbType.Integer).Value = num
                dt = SelectData(cmd).Tables(0)
                LoadListData(lstEgg, dt, "Move")

                'Get the Pokemon Move Information
                cmd = New OleDb.OleDbCommand
                cmd.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and TM_HM = 'Y'"
                cmd.Parameters.Add("@Num", OleDb.OleDbType.Integer).Value = num
                Dim dt2 As DataTable = SelectData(cmd).Tables(0)
                LoadListData(lstTMHM, dt2, "Move")

                'Get the Pokemon Move Information
                cmd = New OleDb.OleDbCommand
                cmd.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and RG_MoveTutor = 'Y'"
                cmd.Parameters.Add("@Num", OleDb.OleDbType.Integer).Value = num
                Dim dt3 As DataTable = SelectData(cmd).Tables(0)
                LoadListData(lstFRLGMT, dt3, "Move")

                'Get the Pokemon Move Information
                cmd = New OleDb.OleDbCommand
                cmd.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Num and RS_Level = 0 and EM_MoveTutor = 'Y'"
                cmd.Parameters.Add("@Num", OleDb.OleDbType.Integer).Value = num
                Dim dt4 As DataTable = SelectData(cmd).Tables(0)
                LoadListData(lstEmMT, dt4, "Move")

                'Fill Up the Appropriate Boxes
                _learned = New ArrayList
                _other = New ArrayList
                _egg = New ArrayList
                _tmhm = New ArrayList
                _frlg = New ArrayList
                _em = New ArrayList

                'Add Items to the appropriate lists
                For i = 0 To dtLearned.Rows.Count - 1
                    ' _learned gets the formatted texts, not bare names, so AddToLists can bring
                    ' back every version entry of a move.
                    _learned.Add(dtLearned.Rows(i)("Move"))
                Next i
                For i = 0 To dt.Rows.Count - 1
                    _egg.Add(dt.Rows(i)("Move"))
                Next i
                For i = 0 To dt2.Rows.Count - 1
                    _tmhm.Add(dt2.Rows(i)("Move"))
                Next i
                For i = 0 To dt3.Rows.Count - 1
                    _frlg.Add(dt3.Rows(i)("Move"))
                Next i
                For i = 0 To dt4.Rows.Count - 1
                    _em.Add(dt4.Rows(i)("Move"))
                Next i
            Else
                'We have all the Move data already, this is just for refresh purposes
                Call AddToLists(move)
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

End Class
