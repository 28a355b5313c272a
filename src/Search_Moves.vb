' Form for searching moves: the user can filter the moves table by minimum AP, Jam and Appeal, by
' move type and by contest type, and the matching rows are listed in lvBasicData. Load reads the
' shared datasets when CheckLoad asks for it, wraps the moves table in the DataView `result`,
' fills the combo boxes and then clicks Search. Search writes a RowFilter on `result` and
' snapshots lstMovesSelected into `movedata`. Column clicks re-sort that same view and reload with
' that snapshot. Selecting a single row shows that move's descriptions, looked up by its name.
Partial Public Class Search_Moves

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' One view shared by search and sort, so a RowFilter set by Search survives a column sort and
    ''' a Sort set by a column click survives the next search.
    ''' </summary>
    Private result As DataView
    ''' <summary>
    ''' Filled only in cmdSearch_Click; column sorts reuse it, so moves picked after the last search
    ''' are passed only once Search is clicked again.
    ''' </summary>
    Private movedata As ArrayList
    Private Sub Search_Moves_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            SetupForm()
            If CheckLoad(dsMoves) Then
                dsMoves = SelectData("Select * from Moves")
            End If
            If CheckLoad(dsStrWeak) Then
                dsStrWeak = SelectData("Select * From StrengthWeaknessChart")
            End If

            result = New DataView(dsMoves.Tables(0))

            LoadListData(lstMoves, dsMoves.Tables(0), "Move")

            ' "Any" sits at index 0, and cmdSearch_Click adds no condition when either combo's
            ' SelectedIndex is 0.
            cboType.Items.Add("Any")
            For i As Integer = 0 To dsStrWeak.Tables(0).Rows.Count - 1
                cboType.Items.Add(dsStrWeak.Tables(0).Rows(i)("Type"))
            Next
            ' Contest types are the distinct values stored in Moves itself, while move types come
            ' from the rows of StrengthWeaknessChart.
            Dim dttype As DataTable = SelectData("Select Distinct ContestType From Moves").Tables(0)
            cboContest.Items.Add("Any")
            For i As Integer = 0 To dttype.Rows.Count - 1
                cboContest.Items.Add(dttype.Rows(i)(0))
            Next
            cboType.SelectedIndex = 0
            cboContest.SelectedIndex = 0

            ' Header names and widths are matched by position. The header "Contest Type" differs
            ' from the column name ContestType, which lvBasicData_ColumnClick translates back.
            SetupListView(lvBasicData, "Move,Type,AP,Acc,PP,Contest Type,Jam,Appeal", "100,90,47,52,47,100,47,57")
            SetupColumnAlign()
            ' A move name left in the session is moved into the selected list before the search
            ' runs. cmdSearch_Click then selects the first row and clears the key, so the preset
            ' applies only once.
            If Session("MoveSearch") IsNot Nothing Then
                lstMoves.SelectedItem = Session("MoveSearch")
                cmdSelect2.PerformClick()
            End If

            ' On first load every filter is empty or "Any", so the filter string stays empty and
            ' all moves are listed.
            cmdSearch.PerformClick()
        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub SetupColumnAlign()
        ' Indices follow the SetupListView column order: AP, Acc and PP are right-aligned, and Jam
        ' and Appeal are centred.
        lvBasicData.Columns(2).TextAlign = HorizontalAlignment.Right
        lvBasicData.Columns(3).TextAlign = HorizontalAlignment.Right
        lvBasicData.Columns(4).TextAlign = HorizontalAlignment.Right
        lvBasicData.Columns(6).TextAlign = HorizontalAlignment.Center
        lvBasicData.Columns(7).TextAlign = HorizontalAlignment.Center
    End Sub

    Private Sub txtMove_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        TypeFind(lstMoves, txtMove.Text)
    End Sub

    Private Sub lstMoves_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If lstMoves.SelectedIndex >= 0 Then
                lvBasicData.Items.Clear()
                ' The list position is used as the table row index and passed as both the start
                ' and the end, so exactly one row is loaded.
                LoadListViewData(lvBasicData, dsMoves.Tables(0), "Move,Type,AP,Acc,PP,ContestType,Jam,Appeal", lstMoves.SelectedIndex, lstMoves.SelectedIndex)
                txtDesc.Text = dsMoves.Tables(0).Rows(lstMoves.SelectedIndex)("Info")
                txtContestDesc.Text = dsMoves.Tables(0).Rows(lstMoves.SelectedIndex)("ContestInfo")
            End If
        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub txtAP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAP.KeyPress, txtJam.KeyPress, txtAppeal.KeyPress
        CheckNumeric(e)
    End Sub

    Private Sub cmdSelect2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelect2.Click
        ' An index of -1 means nothing is chosen, and then nothing is moved.
        If lstMoves.SelectedIndex <> -1 Then
            lstMovesSelected.Items.Add(lstMoves.SelectedItem)
            lstMoves.Items.RemoveAt(lstMoves.SelectedIndex)
        End If
    End Sub

    Private Sub cmdDeselect2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeselect2.Click
        If lstMovesSelected.SelectedIndex <> -1 Then
            lstMoves.Items.Add(lstMovesSelected.SelectedItem)
            lstMovesSelected.Items.RemoveAt(lstMovesSelected.SelectedIndex)
        End If
    End Sub

    Private Sub cmdDeselectAll2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeselectAll2.Click
        ' All items are copied first and the list is cleared once afterwards, so removing items
        ' cannot shift the indices during the loop.
        For i As Integer = 0 To lstMovesSelected.Items.Count - 1
            lstMoves.Items.Add(lstMovesSelected.Items(i))
        Next
        lstMovesSelected.Items.Clear()
    End Sub


    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Try
            lvBasicData.Items.Clear()
            Dim strFilter As String = ""
            ' A value of 0 adds no condition, so a minimum of 0 behaves the same as no minimum.
            If GetIntDefault(txtAP.Text) <> 0 Then
                strFilter += "AP >= " & GetIntDefault(txtAP.Text) & " AND "
            End If
            If GetIntDefault(txtJam.Text) <> 0 Then
                strFilter += "Jam >= " & GetIntDefault(txtJam.Text) & " AND "
            End If
            If GetIntDefault(txtAppeal.Text) <> 0 Then
                strFilter += "Appeal >= " & GetIntDefault(txtAppeal.Text) & " AND "
            End If

            If cboType.SelectedIndex <> 0 Then
                ' Single quotes are doubled so the DataView filter literal stays intact, e.g. a '
                ' inside the type name becomes ''.
                strFilter += "Type = '" & cboType.Text.Replace("'", "''") & "' AND "
            End If
            If cboContest.SelectedIndex <> 0 Then
                strFilter += "ContestType = '" & cboContest.Text.Replace("'", "''") & "' AND "
            End If

            If strFilter <> "" Then
                ' Every clause ends with " AND ", and only the last one is trimmed. For example,
                ' AP 50 with Jam 2 gives "AP >= 50 AND Jam >= 2". An empty string clears the
                ' filter.
                strFilter = strFilter.Substring(0, strFilter.Length - " AND ".Length)
            End If
            result.RowFilter = strFilter
            movedata = New ArrayList
            For i As Integer = 0 To lstMovesSelected.Items.Count - 1
                movedata.Add(lstMovesSelected.Items(i))
            Next
            ' The range 0 to result.Count - 1 covers every filtered row. With no matches the end
            ' is -1.
            LoadListViewData(lvBasicData, result, "Move,Type,AP,Acc,PP,ContestType,Jam,Appeal", 0, result.Count - 1, movedata, GetControlBackColor("ListViewAlt"), GetControlForeColor("ListViewAlt"), "Move")
            lblCount.Text = lvBasicData.Items.Count & " Rows Selected"
            If Session("MoveSearch") IsNot Nothing Then
                lvBasicData.Items(0).Selected = True
                Session("MoveSearch") = Nothing
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub lvBasicData_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvBasicData.ColumnClick
        Try
            ' The header text doubles as the DataView column name. "Contest Type" is the only
            ' header that differs from its column.
            Dim strSort As String = lvBasicData.Columns(e.Column).Text
            If strSort = "Contest Type" Then
                strSort = "ContestType"
            End If
            ' A second click on the same column switches to DESC. A third click sees "X DESC" ≠
            ' "X" and goes back to ascending.
            If result.Sort = strSort Then
                result.Sort = strSort & " DESC"
            Else
                result.Sort = strSort
            End If
            lvBasicData.Items.Clear()
            LoadListViewData(lvBasicData, result, "Move,Type,AP,Acc,PP,ContestType,Jam,Appeal", 0, result.Count - 1, movedata, GetControlBackColor("ListViewAlt"), GetControlForeColor("ListViewAlt"), "Move")
            lblCount.Text = lvBasicData.Items.Count & " Rows Selected"
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub lstMoves_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMoves.DoubleClick
        cmdSelect2.PerformClick()
    End Sub

    Private Sub lstMovesSelected_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMovesSelected.DoubleClick
        cmdDeselect2.PerformClick()
    End Sub

    Private Sub lvBasicData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvBasicData.SelectedIndexChanged
        Try
            Dim selected As New ListView.SelectedListViewItemCollection(lvBasicData)
            If selected.Count = 1 Then
                Dim movename As String = selected(0).SubItems(0).Text
                Dim basicview As New DataView(dsMoves.Tables(0))
                ' The lookup is by move name rather than by position, because filtering and
                ' sorting change the row order. Quotes are doubled as in the search filter.
                basicview.RowFilter = "Move = '" & movename.Replace("'", "''") & "'"
                txtDesc.Text = basicview.Item(0)("Description")
                txtContestDesc.Text = basicview.Item(0)("ContestDescription")
            Else
                ' With zero or several rows selected, both description boxes are emptied.
                txtDesc.Text = ""
                txtContestDesc.Text = ""
            End If

        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Handles txtMove.TextChanged, so TypeFind runs on lstMoves with every edit to the text box.
    ''' </summary>
    Private Sub txtMove_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMove.TextChanged
        TypeFind(lstMoves, txtMove.Text)

    End Sub
End Class
