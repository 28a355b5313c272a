''' <summary>
''' A user control that shows one multiple-choice question: a text label, an optional picture, and
''' one radio button per choice, stacked from top to bottom. Callers set the text in the
''' constructor, add the picture, choices and answer, and then call Display, which places the
''' controls and records the total height that GetHeight returns. The check functions scan the child
''' controls, so they see the choices only after Display.
''' </summary>
Public Class Question

    Private questionText As String
    Private answer As String
    Private pic As PictureBox
    Private choices As New ArrayList
    Private myHeight As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property GetHeight()
        Get
            Return myHeight
        End Get
    End Property

    Public Sub New(ByVal q As String)
        MyBase.New()
        Me.questionText = q

    End Sub

    Public Sub Display()
        Dim q As Label = New Label
        ' Width is estimated at 7 pixels per character; a 20-character question gives 140, which
        ' also becomes the control's width.
        q.Width = Me.questionText.Length * 7
        q.Text = Me.questionText

        Me.Width = q.Width

        Me.Controls.Add(q)

        Dim top As Integer = q.Height + q.Top + 10

        If Not Me.pic Is Nothing Then
            Me.pic.Top = q.Top + q.Height + 10
            Me.Controls.Add(Me.pic)
            ' With a picture, the first choice starts directly below it with no extra gap; without
            ' one, it starts 10 pixels below the label.
            top = Me.pic.Top + Me.pic.Height
        End If

        Dim i As Integer
        For i = 0 To Me.choices.Count - 1
            Me.choices(i).Top = top
            top += Me.choices(i).Height
            Me.Controls.Add(Me.choices(i))
        Next

        Me.Height = top
        Me.myHeight = top
    End Sub

    Public Sub AddPicture(ByVal p As PictureBox)
        Me.pic = p
    End Sub

    Public Sub AddChoice(ByVal choice As String)
        Dim c As RadioButton = New RadioButton

        c.Width = 120
        c.Text = choice

        Me.choices.Add(c)
    End Sub

    Public Sub SetAnswer(ByVal a As String)
        Me.answer = a
    End Sub

    Public Function CheckCheck() As Boolean
        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is RadioButton Then
                If CType(Me.Controls(i), RadioButton).Checked Then Return True
            End If
        Next
        Return False
    End Function

    Public Function CheckAnswer() As Boolean
        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1
            If TypeOf Me.Controls(i) Is RadioButton Then
                If CType(Me.Controls(i), RadioButton).Checked Then
                    ' Returns True only when a checked radio button's text equals the stored
                    ' answer exactly; no selection, or a different one, gives False.
                    If CType(Me.Controls(i), RadioButton).Text = Me.answer Then
                        Return True
                    End If
                End If
            End If
        Next

        Return False
    End Function

    Public Function GetAnswer() As String
        Return Me.answer
    End Function

    Private Sub Question_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
