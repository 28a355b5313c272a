Imports System.Data.OleDb
Partial Public Class Quiz_TakeIt

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private currentQuestion As Question
    Private currentImage As Image
    Private qnum As Integer = 1
    Private time As Integer
    Private score As Integer = 0
    Private answer1 As New ArrayList
    Private answer2 As New ArrayList
    Private answer3 As New ArrayList
    Private answer4 As New ArrayList
    Private answer5 As New ArrayList
    Private Sub TakeIt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            If CheckLoad(dsPokemon) Then
                Call LoadPokemonNames()
            End If
            If CheckLoad(dsMoves) Then
                dsMoves = SelectData("Select * From Moves")
            End If
            If CheckLoad(dsQuiz) Then
                dsQuiz = SelectData("Select * From Quizzes")
            End If
            Try
                ' Reads the name saved by cmdBegin_Click. This assumes the fifth Settings row is
                ' the one with Index 4. If that row is missing, the inner Catch leaves the name
                ' blank.
                txtName.Text = dsSettings.Tables(0).Rows(4).Item("Value")
            Catch
            End Try
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Try
            ' Stop the timer before any message box. Ticks keep arriving while a box is open, so
            ' the countdown could reach 0 and TimeUp would advance qnum a second time.
            If currentQuestion.CheckCheck Then
                theTimer.Stop()
                If currentQuestion.CheckAnswer Then
                    MsgBox(currentQuestion.GetAnswer & " is the correct answer!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Correct!")
                    ' 10 points per question, so 10 questions give at most 100.
                    score += 10
                Else
                    MsgBox("Sorry, the correct answer is " & currentQuestion.GetAnswer & ".", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Wrong!")
                End If
                qnum += 1
                theTimer.Stop()
                Call DisplayQuestion()
            Else
                MsgBox("Please select an answer!", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Choose an answer!")
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cmdBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBegin.Click
        Try
            ' The name is the key for the Quizzes row, so an empty name is refused before anything
            ' is saved.
            If txtName.Text = "" Then
                MsgBox("Please enter a name!", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
            Else
                Dim comm As New OleDbCommand
                ' OleDb matches parameters by position, not by name. The Add calls must stay in
                ' the same order as the placeholders in the SQL.
                comm.CommandText = "Update Settings Set [Value] = @Value Where [Index] = 4"
                comm.Parameters.Add("@Value", OleDbType.VarChar).Value = txtName.Text
                UpdateData(comm)
                cmdSubmit.Visible = True
                lblTime.Visible = True
                Label1.Visible = False 'disable the begin button and the long label
                cmdBegin.Visible = False
                Label2.Visible = False
                txtName.Visible = False
                mainForm.miSearch.Enabled = False 'disable the main menu buttons
                mainForm.miMyPokemon.Enabled = False
                mainForm.miCalculate.Enabled = False
                mainForm.miOther.Enabled = False
                mainForm.CloseAllButMe(Me)
                Call DisplayQuestion() 'display the first question
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Seeded from the clock's millisecond (0-999), so two calls in the same millisecond would
    ''' return the same number. The sleeps make each call take at least 5 ms, which pushes the next
    ''' call onto a new seed.
    ''' </summary>
    Private Function GetRandom(ByVal min As Integer, ByVal max As Integer) As Integer
        Dim rand As New Random(Now.Millisecond)
        Dim num As Integer = rand.Next(1, 386)
        System.Threading.Thread.Sleep(2)
        Dim mult As Integer = rand.Next(69, 777)
        Dim subtr As Integer = rand.Next(23, 57)
        System.Threading.Thread.Sleep(3)
        Dim add As Integer = rand.Next(11, 85)
        ' Every operand is positive and the largest product is 385 * 776 = 298760, so this never
        ' overflows or goes negative, and the result is always 0..max. For example, 100 * 100 - 30
        ' + 40 = 10010, and 10010 Mod 386 = 360.
        num = (num * mult - subtr + add) Mod (max + 1)
        ' Values below min are raised to min, so min comes up more often than the other values
        ' when min > 0.
        If num < min Then
            num = min
        End If
        Return num
    End Function

    Private Sub DisplayQuestion()
        'within this procedure, the type of question depends on the question number. instead of random, as i tried to make the question numbers
        'not follow a pattern (like stop at five then go to six). also call the question methods, not interchangeable.
        Try
            Controls.Remove(currentQuestion)
            If currentQuestion IsNot Nothing Then currentQuestion.Dispose()
            If currentImage IsNot Nothing Then currentImage.Dispose()
            ' Questions 1-10 cycle through the five question types twice. Question 11 ends the
            ' quiz instead of showing a question.
            Select Case qnum
                Case 1
                    Call Display1()
                Case 2
                    Call Display2()
                Case 3
                    Call Display3()
                Case 4
                    Call Display4()
                Case 5
                    Call Display5()
                Case 6
                    Call Display1()
                Case 7
                    Call Display2()
                Case 8
                    Call Display3()
                Case 9
                    Call Display4()
                Case 10
                    Call Display5()
                Case 11
                    Call DisplayEnd()
            End Select
            If qnum <> 11 Then 'if the final score hasn't been reached yet, add a new question
                ' The position is reset before Display and Controls.Add, then moved to Left = 20.
                ' Submit is placed 5 px below the question's final height.
                currentQuestion.Top = 0
                currentQuestion.Left = 0
                currentQuestion.Display()
                Controls.Add(currentQuestion)
                currentQuestion.Left = 20
                cmdSubmit.Left = 40
                cmdSubmit.Top = currentQuestion.Height + 5
                lblTime.Text = "10" 'reset and start the time limit
                ' This must match the "10" shown on the label. At the 1000 ms interval, 10 ticks
                ' give about ten seconds.
                time = 10
                theTimer.Start()
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#Region " Question Types - There are only four together...can you tell which one is missing?"
    Private Sub Display5()
        'This is the total stat of a pokemon
        Dim answers As New ArrayList
        Dim ranNum As Integer
        ranNum = GetRandom(0, 385)
        ' answer5 holds the rows already asked with this type, so its second use (question 10)
        ' gets a different creature from question 5.
        While answer5.Contains(ranNum)
            ranNum = GetRandom(0, 385)
        End While
        answer5.Add(ranNum)
        currentQuestion = New Question(qnum & ". What are the total base stats for " & dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon") & "?") 'create a new question object with the question name
        Dim aPic As PictureBox 'this section makes a picture box object, set it's height, width and image, then add it to the question!
        Dim imagpath As String
        imagpath = dsPokemon.Tables(0).Rows(ranNum).Item("Number")
        Dim picc As Image = New Bitmap("Pics/RS/" & imagpath & ".gif")
        currentImage = picc
        aPic = New PictureBox
        aPic.Image = picc
        aPic.Height = 75
        aPic.Width = 75
        aPic.SizeMode = PictureBoxSizeMode.CenterImage
        currentQuestion.AddPicture(aPic)
        answers.Add(dsPokemon.Tables(0).Rows(ranNum).Item("Total")) 'add the answer to the answer array list
        currentQuestion.SetAnswer(dsPokemon.Tables(0).Rows(ranNum).Item("Total")) 'set the answer in the Question object, then create an array list that will contain a list of the possible answers
        Dim possibilities As New ArrayList
        possibilities.Add(ranNum) 'add the current one to the list
        ' One correct total plus four different wrong totals. The table must hold at least five
        ' distinct totals in rows 0-385, or this loop never ends.
        While possibilities.Count <> 5 'loop while there are not 5 possibilities in the list
            Dim ran As Integer
            ran = GetRandom(0, 385)
            While possibilities.Contains(ran) 'get a random number until one is generated that is not in the list
                ran = GetRandom(0, 385)
            End While
            If Not answers.Contains(dsPokemon.Tables(0).Rows(ran).Item("Total")) Then 'if the random passes these requirements, add it to the possibilities list.
                answers.Add(dsPokemon.Tables(0).Rows(ran).Item("Total"))
                possibilities.Add(ran)
            End If
        End While
        ' Choices are pulled out in random order, so the correct answer is not always first.
        While answers.Count <> 0
            Dim answernum As Integer 'this section adds the answers to the Choices object in the Question object, until the array list is empty
            answernum = GetRandom(0, answers.Count - 1)
            currentQuestion.AddChoice(answers(answernum))
            answers.RemoveAt(answernum)
        End While
    End Sub

    Private Sub Display4()
        'This is the type of the pokemon
        Dim answers As New ArrayList
        Dim ranNum As Integer
        ranNum = GetRandom(0, 385)
        While answer4.Contains(ranNum)
            ranNum = GetRandom(0, 385)
        End While
        answer4.Add(ranNum)
        currentQuestion = New Question(qnum & ". What is/are the type(s) of  " & dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon") & "?") 'create a new question object with the question name
        Dim aPic As PictureBox 'this section makes a picture box object, set it's height, width and image, then add it to the question!
        Dim imagpath As String
        imagpath = dsPokemon.Tables(0).Rows(ranNum).Item("Number")
        Dim picc As Image = New Bitmap("Pics/RS/" & imagpath & ".gif")
        currentImage = picc
        aPic = New PictureBox
        aPic.Image = picc
        aPic.Height = 75
        aPic.Width = 75
        aPic.SizeMode = PictureBoxSizeMode.CenterImage
        currentQuestion.AddPicture(aPic)
        Dim answer As String
        answer = dsPokemon.Tables(0).Rows(ranNum).Item("Type1")
        ' IsNot DBNull is tested first, and AndAlso skips the comparison with "" when Type2 is
        ' null. A single type shows as "Type1"; a dual type shows as "Type1/Type2".
        If dsPokemon.Tables(0).Rows(ranNum).Item("Type2") IsNot DBNull.Value AndAlso Not dsPokemon.Tables(0).Rows(ranNum).Item("Type2") = "" Then
            answer &= "/" & dsPokemon.Tables(0).Rows(ranNum).Item("Type2")
        End If
        answers.Add(answer)
        currentQuestion.SetAnswer(answer) 'set the answer in the Question object, then create an array list that will contain a list of the possible answers
        Dim possibilities As New ArrayList
        possibilities.Add(ranNum) 'add the current one to the list
        While possibilities.Count <> 5 'loop while there are not 5 possibilities in the list
            Dim ran As Integer
            ran = GetRandom(0, 385)
            While possibilities.Contains(ran) 'get a random number until one is generated that is not in the list
                ran = GetRandom(0, 385)
            End While
            answer = dsPokemon.Tables(0).Rows(ran).Item("Type1")
            If dsPokemon.Tables(0).Rows(ran).Item("Type2") IsNot DBNull.Value AndAlso Not dsPokemon.Tables(0).Rows(ran).Item("Type2") = "" Then
                answer &= "/" & dsPokemon.Tables(0).Rows(ran).Item("Type2")
            End If
            ' Distractors are compared by their type text, not by row, so two creatures with the
            ' same types never both appear.
            If Not answers.Contains(answer) Then 'if the random passes these requirements, add it to the possibilities list.
                answers.Add(answer)
                possibilities.Add(ran)
            End If
        End While
        While answers.Count <> 0
            Dim answernum As Integer 'this section adds the answers to the Choices object in the Question object, until the array list is empty
            answernum = GetRandom(0, answers.Count - 1)
            currentQuestion.AddChoice(answers(answernum))
            answers.RemoveAt(answernum)
        End While
    End Sub

    Private Sub Display3()
        'This is the next evolution of a pokemon
        Dim answers As New ArrayList
        Dim ranNum As Integer
        Dim evos As Array
        ranNum = GetRandom(0, 385)
        Dim tmp As String = dsPokemon.Tables(0).Rows(ranNum).Item("Evolution")
        evos = tmp.Split(">")
        ' Retry until the creature has an evolution chain and is not the last stage. Only then
        ' does evos(i + 1) exist below.
        While answer3.Contains(ranNum) OrElse tmp = "None" OrElse StringContains(evos(evos.Length - 1), dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon"), 0)
            ranNum = GetRandom(0, 385)
            tmp = dsPokemon.Tables(0).Rows(ranNum).Item("Evolution")
            evos = tmp.Split(">")
        End While 'this section finds the first pokemon that has an evolution next, and doesn't cause a key error.
        answer3.Add(ranNum)
        currentQuestion = New Question(qnum & ". What is the immediate evolution of " & dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon") & "?") 'create a new question object with the question name
        Dim aPic As PictureBox 'this section makes a picture box object, set it's height, width and image, then add it to the question!
        Dim imagpath As String
        imagpath = dsPokemon.Tables(0).Rows(ranNum).Item("Number")
        Dim picc As Image = New Bitmap("Pics/RS/" & imagpath & ".gif")
        currentImage = picc
        aPic = New PictureBox
        aPic.Image = picc
        aPic.Height = 75
        aPic.Width = 75
        aPic.SizeMode = PictureBoxSizeMode.CenterImage
        currentQuestion.AddPicture(aPic)
        Dim i As Integer
        For i = 0 To evos.Length - 1
            If StringContains(evos(i), dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon"), 0) Then
                ' A chain split on ">" gives the next stage, and only the text before the first
                ' comma is kept. For example, "X>Y,Z>W" gives Y for X.
                tmp = evos(i + 1).Split(",")(0).Trim
            End If
        Next
        answers.Add(tmp) 'add the answer to the array, set the answerin the object, and begin loading possible answers
        currentQuestion.SetAnswer(tmp)
        Dim objview As DataView
        objview = New DataView(dsPokemon.Tables(0))
        ' Apostrophes are doubled so names that contain them still make a valid filter. The answer
        ' name must exist as a row, or Item(0) throws and the question is not shown.
        objview.RowFilter = ("Pokemon = '" & tmp.Replace("'", "''") & "'")
        Dim possibilities As New ArrayList
        possibilities.Add(dsPokemon.Tables(0).Rows.IndexOf(objview.Item(0).Row)) 'begin to load possible answers. the first will be the answer
        'now we need 4 more possibilities that CANNOT evolve at that level into anything.
        For i = 1 To 4
            Dim ran As Integer
            ran = GetRandom(0, 385)
            While possibilities.Contains(ran) OrElse ran = ranNum
                ran = GetRandom(0, 385)
            End While
            answers.Add(dsPokemon.Tables(0).Rows(ran).Item("Pokemon"))
            possibilities.Add(ran)
        Next
        While answers.Count <> 0
            Dim answernum As Integer 'this section adds the answers to the Choices object in the Question object, until the array list is empty
            answernum = GetRandom(0, answers.Count - 1)
            currentQuestion.AddChoice(answers(answernum))
            answers.RemoveAt(answernum)
        End While
    End Sub

    Private Sub Display2()
        'This is how much damage a move does
        Dim answers As New ArrayList
        Dim ranNum As Integer
        ranNum = GetRandom(0, 353)
        ' Rows 0-353 of Moves are used. Moves with an AP of -1 or 0 are never asked.
        While answer2.Contains(ranNum) OrElse dsMoves.Tables(0).Rows(ranNum).Item("AP") = -1 OrElse dsMoves.Tables(0).Rows(ranNum).Item("AP") = 0
            ranNum = GetRandom(0, 353)
        End While
        answer2.Add(ranNum)
        currentQuestion = New Question(qnum & ". What is the Attack Power of " & dsMoves.Tables(0).Rows(ranNum).Item("Move") & "?") 'create a new question object with the question name
        answers.Add(dsMoves.Tables(0).Rows(ranNum).Item("AP")) 'add the answer to the answer array list
        currentQuestion.SetAnswer(dsMoves.Tables(0).Rows(ranNum).Item("AP")) 'set the answer in the Question object, then create an array list that will contain a list of the possible answers
        Dim possibilities As New ArrayList
        possibilities.Add(ranNum) 'add the current one to the list
        While possibilities.Count <> 5 'loop while there are not 5 possibilities in the list
            Dim ran, tmp As Integer
            ran = GetRandom(0, 353)
            While possibilities.Contains(ran) 'get a random number until one is generated that is not in the list
                ran = GetRandom(0, 353)
            End While
            tmp = dsMoves.Tables(0).Rows(ran).Item("AP")
            ' AP is checked as a number and also as text, because answers holds the raw cell
            ' values. A value that was stored in either form counts as a duplicate.
            If Not answers.Contains(tmp) AndAlso Not answers.Contains(tmp & "") AndAlso tmp <> -1 AndAlso tmp <> 0 Then 'if the random passes these requirements, add it to the possibilities list.
                answers.Add(dsMoves.Tables(0).Rows(ran).Item("AP"))
                possibilities.Add(ran)
            End If
        End While
        While answers.Count <> 0
            Dim answernum As Integer 'this section adds the answers to the Choices object in the Question object, until the array list is empty
            answernum = GetRandom(0, answers.Count - 1)
            currentQuestion.AddChoice(answers(answernum))
            answers.RemoveAt(answernum)
        End While
    End Sub

    Private Sub Display1()
        'This is who's that pokemon
        currentQuestion = New Question(qnum & ". Who is that Pokemon?") 'create the question in the object
        Dim answers As New ArrayList 'create a list of answers and the number of choices possible, and get a random number to display a Pokemon
        Dim ranNum As Integer
        ranNum = GetRandom(0, 385)
        While answer1.Contains(ranNum) 'find a random number while the answer array doesn't contain the same number
            ranNum = GetRandom(0, 385)
        End While
        answer1.Add(ranNum) 'add the commanded answer to the master answer list
        Dim i As Integer
        Dim aPic As PictureBox 'this section makes a picture box object, set it's height, width and image, then add it to the question!
        Dim imagpath As String
        imagpath = dsPokemon.Tables(0).Rows(ranNum).Item("Number")
        ' This uses the Shadow image set instead of the RS set used by the other question types,
        ' so the picture does not give away the name.
        Dim picc As Image = New Bitmap("Pics/Shadow/" & imagpath & ".gif")
        currentImage = picc
        aPic = New PictureBox
        aPic.Image = picc
        aPic.Height = 75
        aPic.Width = 75
        aPic.SizeMode = PictureBoxSizeMode.CenterImage
        currentQuestion.AddPicture(aPic)
        answers.Add(dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon")) 'add the answer to the answer array list
        currentQuestion.SetAnswer(dsPokemon.Tables(0).Rows(ranNum).Item("Pokemon")) 'set the answer in the Question object, then create an array list that will contain a list of the possible answers
        Dim possibilities As New ArrayList
        possibilities.Add(ranNum) 'add the current one to the list
        For i = 1 To 4
            Dim ran As Integer
            ran = GetRandom(0, 385)
            While possibilities.Contains(ran) 'get a random number until one is generated that is not in the list
                ran = GetRandom(0, 385)
            End While
            answers.Add(dsPokemon.Tables(0).Rows(ran).Item("Pokemon"))
            possibilities.Add(ran)
        Next
        While answers.Count <> 0
            Dim answernum As Integer 'this section adds the answers to the Choices object in the Question object, until the array list is empty
            answernum = GetRandom(0, answers.Count - 1)
            currentQuestion.AddChoice(answers(answernum))
            answers.RemoveAt(answernum)
        End While
    End Sub

    Private Sub DisplayEnd()
        'Final Score
        Dim i As Integer
        Dim alreadyExists As Boolean = False
        ' After Exit For, i is the index of the matching row, and it is only read in the
        ' alreadyExists branch. With no match, i ends at Rows.Count.
        For i = 0 To dsQuiz.Tables(0).Rows.Count - 1
            If dsQuiz.Tables(0).Rows(i).Item("Name") = txtName.Text Then
                alreadyExists = True
                Exit For
            End If
        Next
        If alreadyExists Then
            Dim comm As New OleDbCommand
            comm.CommandText = "Update Quizzes Set Score = @Score, QuizCount = @Quiz Where [Name] = @Name"
            ' Score and QuizCount are running totals. This quiz's score is added to the stored
            ' score, and the count goes up by 1.
            comm.Parameters.Add("@Score", OleDbType.Numeric).Value = dsQuiz.Tables(0).Rows(i).Item("Score") + score
            comm.Parameters.Add("@Quiz", OleDbType.Numeric).Value = dsQuiz.Tables(0).Rows(i).Item("QuizCount") + 1
            comm.Parameters.Add("@Name", OleDbType.VarChar).Value = txtName.Text
            UpdateData(comm)
        Else
            Dim comm As New OleDbCommand
            ' No column list is given, so the table's columns must be in the order Name, Score,
            ' QuizCount.
            comm.CommandText = "Insert Into Quizzes Values(@Name,@Score,@Quiz)"
            comm.Parameters.Add("@Name", OleDbType.VarChar).Value = txtName.Text
            comm.Parameters.Add("@Score", OleDbType.Numeric).Value = score
            comm.Parameters.Add("@Quiz", OleDbType.Numeric).Value = 1
            Database.InsertData(comm)
        End If
        ' Reload so the next quiz finds this player's updated row instead of inserting a
        ' duplicate.
        dsQuiz = SelectData("Select * From Quizzes")
        mainForm.miSearch.Enabled = True
        mainForm.miMyPokemon.Enabled = True 'reload the main menu
        mainForm.miCalculate.Enabled = True
        mainForm.miOther.Enabled = True
        ' For example, a score of 70 shows as 7/10.
        MsgBox("Your final score is " & score & ".  You got " & score / 10 & "/10 correct.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        lblTime.Text = ""
        ' No question follows the last one, so Submit is disabled. Otherwise it would act on a
        ' question that is no longer shown.
        cmdSubmit.Enabled = False
    End Sub
#End Region

    Private Sub theTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles theTimer.Tick
        time -= 1
        lblTime.Text = time 'every time the timer is ticked, reduce the time by 1. if time reaches 0, stop and go to the next question
        If time = 0 Then
            ' Stop first so that no further tick arrives while TimeUp's message box is open.
            theTimer.Stop()
            TimeUp()
        End If
    End Sub

    Private Sub TimeUp()
        ' An expired question scores nothing and counts as asked. After question 10 this leads to
        ' the final score.
        qnum += 1 'stop the timer, increase question by 1, display new question or ending
        MsgBox("Sorry, you ran out of time!", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Sorry!")
        Call DisplayQuestion()
    End Sub

    Private Sub TakeIt_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Restores the menu items disabled in cmdBegin_Click. Without this they would stay
        ' disabled if the form is closed mid-quiz.
        mainForm.miSearch.Enabled = True
        mainForm.miMyPokemon.Enabled = True
        mainForm.miCalculate.Enabled = True
        mainForm.miOther.Enabled = True
    End Sub
End Class
