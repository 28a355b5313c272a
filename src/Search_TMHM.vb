''' <summary>
''' Lists every TM and HM and, when one is picked, shows where it is found plus the battle and
''' contest data of the move it teaches. On load, the shared TM, HM and move data sets are each
''' queried only when CheckLoad returns True, and then the list view columns and the pick list are
''' built. Picking an entry parses its number back out of the list text, finds that TM or HM row,
''' then filters the move table by that row's move name. Typing in the move box narrows the list
''' through TypeFind.
''' </summary>
Public Class Search_TMHM
    Inherits BaseForm

#Region "Form Events"

    Private Sub HMTM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()

        If CheckLoad(dsTM) Then
            dsTM = SelectData("Select * From TMs")
        End If
        If CheckLoad(dsHM) Then
            dsHM = SelectData("Select * From HMs")
        End If
        If CheckLoad(dsMoves) Then
            dsMoves = SelectData("Select * From Moves")
        End If

        ' Widths pair with the headers by position, so Move gets 83 and Appeal gets 45.
        SetupListView(lvBasicData, "Move,Type,AP,Acc,PP,Contest Type,Jam,Appeal", "83,73,35,40,35,82,35,45")
        SetupColumnAlign()
        SetupListData()
    End Sub

#End Region

#Region "Functions"

    Private Sub SetupListData()
        For intLoopIndex As Integer = 0 To dsTM.Tables(0).Rows.Count - 1
            ' Zero padding is chosen by row position rather than by the Number value, so the first
            ' nine rows get a leading zero.
            If intLoopIndex < 9 Then
                lstMoves.Items.Add("TM 0" & dsTM.Tables(0).Rows(intLoopIndex).Item("Number"))
            Else
                lstMoves.Items.Add("TM " & dsTM.Tables(0).Rows(intLoopIndex).Item("Number"))
            End If
        Next

        For intLoopIndex As Integer = 0 To dsHM.Tables(0).Rows.Count - 1
            If intLoopIndex < 9 Then
                lstMoves.Items.Add("HM 0" & dsHM.Tables(0).Rows(intLoopIndex).Item("Number"))
            Else
                lstMoves.Items.Add("HM " & dsHM.Tables(0).Rows(intLoopIndex).Item("Number"))
            End If
        Next
    End Sub

    Private Sub SetupColumnAlign()
        ' Centres AP, Acc, PP, Jam and Appeal, while Move, Type and Contest Type stay left
        ' aligned.
        lvBasicData.Columns(2).TextAlign = HorizontalAlignment.Center
        lvBasicData.Columns(3).TextAlign = HorizontalAlignment.Center
        lvBasicData.Columns(4).TextAlign = HorizontalAlignment.Center
        lvBasicData.Columns(6).TextAlign = HorizontalAlignment.Center
        lvBasicData.Columns(7).TextAlign = HorizontalAlignment.Center
    End Sub

#End Region

#Region "Control Events"

    Private Sub lstMoves_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMoves.SelectedIndexChanged
        If lstMoves.SelectedIndex > -1 Then
            Dim dvLoad As New DataView
            Dim dvData As New DataView(dsMoves.Tables(0))
            Dim intNumber As Integer

            If lstMoves.SelectedItem.StartsWith("TM") Then
                dvLoad.Table = dsTM.Tables(0)
                ' Skipping the three-character prefix turns "TM 05" into "05", which converts to
                ' 5, so the padding never reaches the filter.
                intNumber = lstMoves.SelectedItem.SubString(3)
                dvLoad.RowFilter = "Number = " & intNumber
                lvBasicData.Items.Clear()

                txtLocation.Text = dvLoad(0).Item("Location")
                ' Doubling apostrophes keeps a move name containing a quote a valid filter string
                ' literal.
                dvData.RowFilter = "Move = '" & CStr(dvLoad(0).Item("Move")).Replace("'", "''") & "'"

                LoadListViewData(lvBasicData, dvData, "Move,Type,AP,Acc,PP,ContestType,Jam,Appeal")

                ' Reads the first matching move row, so the move named by the TM must exist in the
                ' Moves table.
                txtDesc.Text = dvData(0).Item("Description")
                txtContestDesc.Text = dvData(0).Item("ContestDescription")

            Else
                ' Every entry that does not start with "TM" is an HM and goes through the same
                ' steps against the HM table.
                dvLoad.Table = dsHM.Tables(0)
                intNumber = lstMoves.SelectedItem.SubString(3)
                dvLoad.RowFilter = "Number = " & intNumber
                lvBasicData.Items.Clear()

                txtLocation.Text = dvLoad(0).Item("Location")
                dvData.RowFilter = "Move = '" & CStr(dvLoad(0).Item("Move")).Replace("'", "''") & "'"

                LoadListViewData(lvBasicData, dvData, "Move,Type,AP,Acc,PP,ContestType,Jam,Appeal")

                txtDesc.Text = dvData(0).Item("Description")
                txtContestDesc.Text = dvData(0).Item("ContestDescription")

            End If
        End If
    End Sub

    Private Sub txtMove_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMove.TextChanged
        TypeFind(lstMoves, txtMove.Text)
    End Sub

#End Region


End Class
