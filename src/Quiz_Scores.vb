' On load, fills dsQuiz from the Quizzes table when CheckLoad allows, copies each row into a table
' with a computed percentage, and shows it in lvScores.
Partial Public Class Quiz_Scores

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Scores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()
        If CheckLoad(dsQuiz) = True Then
            dsQuiz = SelectData("Select * From Quizzes")
        End If
        SetupListView(lvScores, "Name,Score,Quizzes Taken,% Correct", "100,70,100,100")
        SetupColumnAlign()
        Dim dt As New DataTable
        Dim r As DataRow
        Dim i As Integer
        dt.Columns.Add("Name")
        dt.Columns.Add("Score")
        dt.Columns.Add("Quizzes")
        dt.Columns.Add("%")
        For i = 0 To dsQuiz.Tables(0).Rows.Count - 1
            r = dt.NewRow
            ' Columns are taken by position, so the Quizzes table must list name, score and quiz
            ' count first.
            r(0) = dsQuiz.Tables(0).Rows(i).Item(0)
            r(1) = dsQuiz.Tables(0).Rows(i).Item(1)
            r(2) = dsQuiz.Tables(0).Rows(i).Item(2)
            ' Each quiz counts as 100 points: a score of 150 over 2 quizzes gives 150/200 = 0.750,
            ' shown as 75.0%.
            r(3) = Format(CDbl(Format(r(1) / (r(2) * 100), "0.000")) * 100, "0.0") & "%"
            dt.Rows.Add(r)
        Next
        LoadListViewData(lvScores, dt, "Name,Score,Quizzes,%", 0, dt.Rows.Count - 1)
    End Sub

    Private Sub SetupColumnAlign()
        Dim i As Integer
        ' Starts at 1 so the Name column keeps its default left alignment.
        For i = 1 To lvScores.Columns.Count - 1
            lvScores.Columns(i).TextAlign = HorizontalAlignment.Right
        Next
    End Sub
End Class
