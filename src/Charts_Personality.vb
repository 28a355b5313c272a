''' <summary>
''' Shows each personality's stat modifiers and likes and dislikes in a list view that sorts by
''' clicked column. On load it makes sure the shared Personalities data is filled, builds a display
''' copy in which numeric multipliers become symbols, and wraps that copy in a DataView. Column
''' clicks change the view's Sort and refill the list from it, so LoadData must run before any
''' click.
''' </summary>
Public Class Charts_Personality
    Inherits Pokemon3._0.BaseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private data As DataTable
    Private sortdata As DataView

    Private Sub Charts_Personality_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Modify Form
            Me.SetupForm()

            ' Make sure Personalities DataSet is loaded
            If CheckLoad(dsPersonalities) Then
                dsPersonalities = SelectData("Select * From Personalities")
            End If

            Dim i As Integer

            ' Header names and widths are comma-separated lists matched by position.
            SetupListView(Me.lvData, "Personality,Att,Def,Sp Att,Sp Def,Speed,Likes,Dislikes", "90,52,52,52,52,52,60,60")
            For i = 0 To Me.lvData.Columns.Count - 1
                Me.lvData.Columns(i).TextAlign = HorizontalAlignment.Center
            Next
            LoadData()

        Catch ex As Exception
            LogError(ex)

        End Try

    End Sub

    Private Sub lvData_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvData.ColumnClick

        Try
            ' Four headers differ from the data column names, so they are mapped before use as a
            ' sort key; Personality, Att, Def and Speed already match.
            Dim str As String = Me.lvData.Columns(e.Column).Text
            If str = "Sp Att" Then
                str = "SpA"
            ElseIf str = "Sp Def" Then
                str = "SpD"
            ElseIf str = "Likes" Then
                str = "Like"
            ElseIf str = "Dislikes" Then
                str = "Dislike"
            End If
            ' A second click on the same column sorts descending, e.g. "Att" becomes "Att DESC"; a
            ' third click sees "Att DESC", which is not "Att", and goes back to ascending.
            If Me.sortdata.Sort = str Then
                Me.sortdata.Sort = str & " DESC"
            Else
                Me.sortdata.Sort = str
            End If
            ' The list is emptied so that the reload shows only the rows in the new view order.
            Me.lvData.Items.Clear()
            LoadListViewData(Me.lvData, Me.sortdata, "Personality,Att,Def,SpA,SpD,Speed,Like,Dislike", 0, Me.sortdata.Count - 1, New ArrayList, GetControlBackColor("ListViewAlt"), GetControlForeColor("ListViewAlt"), "")

        Catch ex As Exception
            LogError(ex)

        End Try

    End Sub

    Private Sub cbGrid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGrid.CheckedChanged
        If Me.cbGrid.Checked = True Then
            Me.lvData.GridLines = True
        Else
            Me.lvData.GridLines = False
        End If
    End Sub
    Private Sub LoadData()
        ' Columns are added by name only, so every column is a string column and sorting compares
        ' text, not numbers.
        Me.data = New DataTable
        Dim i As Integer
        For i = 0 To dsPersonalities.Tables(0).Columns.Count - 1
            Me.data.Columns.Add(dsPersonalities.Tables(0).Columns(i).ColumnName)
        Next i
        Dim row As DataRow
        Dim c As Integer
        For i = 0 To dsPersonalities.Tables(0).Rows.Count - 1
            row = data.NewRow
            For c = 0 To dsPersonalities.Tables(0).Columns.Count - 1
                row(c) = dsPersonalities.Tables(0).Rows(i)(c)
                ' Only Double cells equal to 1.1, 1 or 0.9 are replaced, giving "+", a blank or
                ' "-"; any other value keeps its own text.
                If TypeOf dsPersonalities.Tables(0).Rows(i)(c) Is Double Then
                    If dsPersonalities.Tables(0).Rows(i)(c) = 1.1 Then
                        row(c) = "+"
                    ElseIf dsPersonalities.Tables(0).Rows(i)(c) = 1 Then
                        row(c) = " "
                    ElseIf dsPersonalities.Tables(0).Rows(i)(c) = 0.9 Then
                        row(c) = "-"
                    End If
                End If
            Next c
            data.Rows.Add(row)
        Next
        Me.sortdata = New DataView(Me.data)
        LoadListViewData(Me.lvData, Me.sortdata, "Personality,Att,Def,SpA,SpD,Speed,Like,Dislike", 0, Me.sortdata.Count - 1, New ArrayList, GetControlBackColor("ListViewAlt"), GetControlForeColor("ListViewAlt"), "")
    End Sub

End Class
