''' <summary>
''' Shows a grid of how strongly each attacking type does against each of 17 types, drawn from the
''' StrengthWeaknessChart table. On load the form sets up the list view's headers and alignment,
''' then LoadData copies the shared dsStrWeak data into a local table. It turns the numeric codes
''' into symbols, fills the list view, and shades the rows whose type isPhysical reports. The grid
''' checkbox only toggles gridlines on the already-filled view.
''' </summary>
Public Class Charts_GraphStrWeakChart
    Inherits BaseForm

#Region "Event Procedures"
    Private Sub GraphStrWeakChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()

            ' The query runs only when CheckLoad returns True for the shared dsStrWeak; otherwise
            ' the data set already held in that field is reused.
            If CheckLoad(dsStrWeak) = True Then dsStrWeak = SelectData("Select * From StrengthWeaknessChart")
            ' The "|" header sits over the attacking-type column. The 18 widths cover that
            ' column plus the 17 types, in the same order as the list passed to LoadListViewData.
            SetupListView(lstGraph, "|,Bug,Dark,Dragon,Electric,Fighting,Fire,Flying,Ghost,Grass,Ground,Ice,Normal,Poison,Psychic,Rock,Steel,Water", "50,50,50,50,50,50,50,50,50,50,50,50,50,50,50,50,50,50")
            ' This must follow SetupListView, because it loops over the columns that call creates.
            SetupColumnAlign()
            lstGraph.MultiSelect = True

            ' LoadData reads dsStrWeak and fills the columns built above, so it has to come last.
            LoadData()

        Catch ex As Exception
            ' Any failure above skips the remaining setup steps; the error is logged and the form
            ' still opens.
            LogError(ex)
        End Try
    End Sub

    Private Sub cbGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGrid.CheckedChanged
        If cbGrid.Checked = True Then
            lstGraph.GridLines = True
        Else
            lstGraph.GridLines = False
        End If
    End Sub
#End Region


    Private Sub LoadData()
        Dim arColumns As ArrayList
        Dim row As DataRow
        Dim dt As DataTable = New DataTable

        Dim i As Integer
        Dim j As Integer

        ' These names must match the source table's column names, because each row below is copied
        ' cell by cell by name.
        arColumns = GetSplitData("Type,Bug,Dark,Dragon,Electric,Fighting,Fire,Flying,Ghost,Grass,Ground,Ice,Normal,Poison,Psychic,Rock,Steel,Water", False)
        For i = 0 To arColumns.Count - 1
            dt.Columns.Add(arColumns(i))
        Next i

        ' Columns added by name alone are String-typed, so each copied value is held as text in
        ' dt.
        For i = 0 To dsStrWeak.Tables(0).Rows.Count - 1
            row = dt.NewRow
            row("Type") = dsStrWeak.Tables(0).Rows(i).Item("Type")
            row("Bug") = dsStrWeak.Tables(0).Rows(i).Item("Bug")
            row("Dark") = dsStrWeak.Tables(0).Rows(i).Item("Dark")
            row("Dragon") = dsStrWeak.Tables(0).Rows(i).Item("Dragon")
            row("Electric") = dsStrWeak.Tables(0).Rows(i).Item("Electric")
            row("Fighting") = dsStrWeak.Tables(0).Rows(i).Item("Fighting")
            row("Fire") = dsStrWeak.Tables(0).Rows(i).Item("Fire")
            row("Flying") = dsStrWeak.Tables(0).Rows(i).Item("Flying")
            row("Ghost") = dsStrWeak.Tables(0).Rows(i).Item("Ghost")
            row("Grass") = dsStrWeak.Tables(0).Rows(i).Item("Grass")
            row("Ground") = dsStrWeak.Tables(0).Rows(i).Item("Ground")
            row("Ice") = dsStrWeak.Tables(0).Rows(i).Item("Ice")
            row("Normal") = dsStrWeak.Tables(0).Rows(i).Item("Normal")
            row("Poison") = dsStrWeak.Tables(0).Rows(i).Item("Poison")
            row("Psychic") = dsStrWeak.Tables(0).Rows(i).Item("Psychic")
            row("Rock") = dsStrWeak.Tables(0).Rows(i).Item("Rock")
            row("Steel") = dsStrWeak.Tables(0).Rows(i).Item("Steel")
            row("Water") = dsStrWeak.Tables(0).Rows(i).Item("Water")
            dt.Rows.Add(row)
        Next i

        ' Change 1/0/-1/-9 to O | (blank) | X | #
        For i = 0 To dt.Rows.Count - 1
            ' Column 0 holds the type name, so only the 17 result cells are converted. For
            ' example, a cell holding 1 becomes "O" and -1 becomes "X". A value other than the
            ' four codes is left as it is.
            For j = 1 To dt.Columns.Count - 1
                If dt.Rows(i).Item(j) = 1 Then
                    dt.Rows(i).Item(j) = "O"
                ElseIf dt.Rows(i).Item(j) = 0 Then
                    dt.Rows(i).Item(j) = ""
                ElseIf dt.Rows(i).Item(j) = -1 Then
                    dt.Rows(i).Item(j) = "X"
                ElseIf dt.Rows(i).Item(j) = -9 Then
                    dt.Rows(i).Item(j) = "#"
                End If
            Next j
        Next i

        ' The range 0 to Count - 1 loads every row, with the fields in the same order as the
        ' headers.
        LoadListViewData(lstGraph, dt, "Type,Bug,Dark,Dragon,Electric,Fighting,Fire,Flying,Ghost,Grass,Ground,Ice,Normal,Poison,Psychic,Rock,Steel,Water", 0, dt.Rows.Count - 1)

        ' Highlight Physical vs Special Types
        For i = 0 To lstGraph.Items.Count - 1
            ' SubItems(0) is the row's first column, the attacking type's name.
            If isPhysical(lstGraph.Items(i).SubItems(0).Text) Then
                lstGraph.Items(i).BackColor = GetControlBackColor("ListViewAlt")
                lstGraph.Items(i).ForeColor = GetControlForeColor("ListViewAlt")
            End If
        Next i

        ' The legend labels use the same colour keys as the rows: ListViewAlt marks physical types
        ' and the plain ListView colours mark special ones.
        lblPhysical.BackColor = GetControlBackColor("ListViewAlt")
        lblPhysical.ForeColor = GetControlForeColor("ListViewAlt")

        lblSpecial.BackColor = GetControlBackColor("ListView")
        lblSpecial.ForeColor = GetControlForeColor("ListView")
    End Sub

    Private Sub SetupColumnAlign()
        Dim i As Integer
        ' Not First Column
        For i = 1 To lstGraph.Columns.Count - 1
            lstGraph.Columns(i).TextAlign = HorizontalAlignment.Center
        Next
    End Sub

End Class
