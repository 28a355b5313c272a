' Gives each window colors and an optional background image from a Colors table, keyed by the
' form's caption, a control category and a Back or Fore ground. SetupForm first runs CheckColor,
' which records the caption and inserts rows when none exist. It then runs SetColor, which loads
' and indexes those rows and paints the form and its direct child controls, and finally SetID.
' SetNewColor and SetBackGroundLocation change only the in-memory table and the live controls,
' while SaveColor writes one category back to the database. Closing and activation report the form
' to the shared helpers mainForm.CloseForm and SetCurrentForm.
Imports System.Data.OleDb
Public Class BaseForm
    Public Event IChooseME(ByVal theForm As System.Windows.Forms.Form)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Caption captured in CheckColor before GetTitle appends the ID, so every Colors query and
    ''' update keeps matching the stored Form value.
    ''' </summary>
    Private _Title As String
    ''' <summary>
    ''' Rows for this form ordered by Control then Ground, so each category occupies a Back row
    ''' followed directly by its Fore row.
    ''' </summary>
    Private _tblColors As DataTable
    ''' <summary>
    ''' Maps each category name to the index of its Back row in _tblColors; the code reads the
    ''' matching Fore row at that index plus one.
    ''' </summary>
    Private _slColors As New SortedList
    ''' <summary>
    ''' Number taken from the shared uniqueID counter in SetID; it stays 0 until SetID runs.
    ''' </summary>
    Protected ID As Integer

    Private Sub BaseForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        mainForm.CloseForm(Me)
    End Sub
    Friend ReadOnly Property GetID()
        Get
            Return ID
        End Get
    End Property
    ''' <summary>
    ''' Appends to Text rather than rebuilding from _Title, so each call adds another suffix; for
    ''' caption Main and ID 3 the first call returns "Main (3)".
    ''' </summary>
    Public Function GetTitle() As String
        Me.Text &= " (" & GetID & ")"
        Return Me.Text
    End Function
#Region "Individual Form Colors"
    ''' <summary>
    ''' Order matters: SetColor queries by _Title, which CheckColor sets, and reads the rows that
    ''' CheckColor inserts when none exist.
    ''' </summary>
    Protected Sub SetupForm()
        CheckColor()
        SetColor()
        SetID()
    End Sub
    Protected Sub SetID()
        ' uniqueID is shared by all forms, so each form that calls this takes the current value
        ' and advances the counter for the next one.
        ID = uniqueID
        uniqueID += 1
    End Sub

    Private Sub PokeForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        SetCurrentForm(Me)
    End Sub

    ''' <summary>
    ''' The background path is stored on the Form category's Back row; a null or empty value yields
    ''' "C:\".
    ''' </summary>
    Public Function GetBackGroundLocation() As String
        Dim I As Integer = _slColors.Item("Form")
        If _tblColors.Rows(I).Item("BackGroundLocation") Is DBNull.Value OrElse _tblColors.Rows(I).Item("BackGroundLocation") = "" Then
            Return "C:\"
        End If
        Return _tblColors.Rows(I).Item("BackGroundLocation")
    End Function
    Public Sub SetBackGroundLocation(ByVal loc As String)
        Dim i As Integer = _slColors.Item("Form")
        ' Empty input is stored as DBNull, so GetBackGroundLocation and SetColor treat it as no
        ' image; only the in-memory row changes until SaveColor runs for "Form".
        If loc = "" Then
            _tblColors.Rows(i).Item("BackGroundLocation") = DBNull.Value
        Else
            _tblColors.Rows(i).Item("BackGroundLocation") = loc
        End If
    End Sub

    Public Function GetControlBackColor(ByVal control As String) As System.Drawing.Color
        ' A name missing from _slColors gives Nothing, which converts to index 0, so the first
        ' row's colors are returned.
        Dim index As Integer = _slColors.Item(control)
        Return System.Drawing.Color.FromArgb(_tblColors.Rows(index).Item("Red"), _tblColors.Rows(index).Item("Green"), _
            _tblColors.Rows(index).Item("Blue"))
    End Function
    Public Function GetControlForeColor(ByVal control As String) As System.Drawing.Color
        ' Same lookup as GetControlBackColor, but it reads the Fore row that follows the
        ' category's Back row.
        Dim index As Integer = CInt(_slColors.Item(control)) + 1
        Return System.Drawing.Color.FromArgb(_tblColors.Rows(index).Item("Red"), _tblColors.Rows(index).Item("Green"), _
            _tblColors.Rows(index).Item("Blue"))
    End Function
    Protected Sub CheckColor()
        _Title = Me.Text
        Dim cmd As New OleDbCommand
        cmd.CommandText = "Select * From Colors Where Form = @Form"
        ' Queried with the caption as it stands now; _Title receives the same value just above.
        cmd.Parameters.Add("@Form", OleDbType.VarChar).Value = Me.Text
        Dim ds As DataSet = SelectData(cmd)
        ' With no rows for this caption, new rows are inserted so that SetColor has rows to read.
        If ds.Tables(0).Rows.Count = 0 Then InsertNewFormColor(Me.Text)

    End Sub
    Protected Sub SetColor()
        Dim cmd As New OleDbCommand
        ' Ordering by Ground puts Back before Fore within each Control, the pairing that every
        ' index-plus-one lookup depends on.
        cmd.CommandText = "Select * From Colors Where Form = @Form Order By Control, Ground"
        cmd.Parameters.Add("@Form", OleDbType.VarChar).Value = _Title
        _tblColors = SelectData(cmd).Tables(0)

        ' Step 2 visits only Back rows. Example: rows Button/Back, Button/Fore, Form/Back,
        ' Form/Fore map Button to 0 and Form to 2. SortedList.Add rejects a key already present,
        ' so calling SetColor twice on one instance throws.
        For I As Integer = 0 To _tblColors.Rows.Count - 1 Step 2
            _slColors.Add(_tblColors.Rows(I).Item("Control"), I)
        Next
        Dim index As Integer = _slColors.Item("Form")

        Me.BackColor = System.Drawing.Color.FromArgb(_tblColors.Rows(index).Item("Red"), _tblColors.Rows(index).Item("Green"), _
                                                       _tblColors.Rows(index).Item("Blue"))
        Me.ForeColor = System.Drawing.Color.FromArgb(_tblColors.Rows(index + 1).Item("Red"), _tblColors.Rows(index + 1).Item("Green"), _
                                                       _tblColors.Rows(index + 1).Item("Blue"))

        ' Both the null check and the empty check must pass before any file is opened.
        If _tblColors.Rows(index).Item("BackgroundLocation") IsNot DBNull.Value AndAlso _tblColors.Rows(index).Item("BackgroundLocation") <> "" Then
            Dim bm As Image
            ' Any failure while loading the bitmap, such as a missing file, shows the path in a
            ' message and leaves the current background image as it is.
            Try
                bm = New Bitmap(CStr(_tblColors.Rows(index).Item("BackgroundLocation")))
                Me.BackgroundImage = bm
            Catch
                MsgBox("File not found!" & System.Environment.NewLine & "(" & _tblColors.Rows(index).Item("BackgroundLocation") & ")", MsgBoxStyle.Exclamation)
            End Try
        End If

        SetControls()
    End Sub

    Private Sub SetControls()
        ' Only direct children of the form are visited; controls nested inside container controls
        ' keep their own colors.
        For I As Integer = 0 To Me.Controls.Count - 1
            ' Editable and read-only text boxes use separate categories, and controls of unlisted
            ' types are skipped.
            If TypeOf Me.Controls(I) Is TextBox AndAlso Not CType(Me.Controls(I), TextBox).ReadOnly Then
                SetControlsColors(Me.Controls(I), _slColors.Item("TextBoxE"))
            ElseIf TypeOf Me.Controls(I) Is TextBox AndAlso CType(Me.Controls(I), TextBox).ReadOnly Then
                SetControlsColors(Me.Controls(I), _slColors.Item("TextBoxD"))
            ElseIf TypeOf Me.Controls(I) Is ListBox Then
                SetControlsColors(Me.Controls(I), _slColors.Item("ListBox"))
            ElseIf TypeOf Me.Controls(I) Is ListView Then
                SetControlsColors(Me.Controls(I), _slColors.Item("ListView"))
            ElseIf TypeOf Me.Controls(I) Is Button Then
                SetControlsColors(Me.Controls(I), _slColors.Item("Button"))
            ElseIf TypeOf Me.Controls(I) Is ComboBox Then
                SetControlsColors(Me.Controls(I), _slColors.Item("ComboBox"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' j is a Back row index; the fore colors come from row j + 1.
    ''' </summary>
    Private Sub SetControlsColors(ByRef cntl As Control, ByVal j As Integer)
        cntl.BackColor = System.Drawing.Color.FromArgb(_tblColors.Rows(j).Item("Red"), _tblColors.Rows(j).Item("Green"), _
                            _tblColors.Rows(j).Item("Blue"))
        cntl.ForeColor = System.Drawing.Color.FromArgb(_tblColors.Rows(j + 1).Item("Red"), _tblColors.Rows(j + 1).Item("Green"), _
                                                      _tblColors.Rows(j + 1).Item("Blue"))
    End Sub
    ''' <summary>
    ''' The argument order is fore then back, the reverse of SaveColor. The rows are updated before
    ''' the Select, so an unlisted category still changes the table but repaints nothing.
    ''' </summary>
    Friend Sub SetNewColor(ByVal fc As System.Drawing.Color, ByVal bc As System.Drawing.Color, ByVal control As String)
        Dim j As Integer = _slColors.Item(control)
        _tblColors.Rows(j).Item("Red") = bc.R
        _tblColors.Rows(j).Item("Green") = bc.G
        _tblColors.Rows(j).Item("Blue") = bc.B
        _tblColors.Rows(j + 1).Item("Red") = fc.R
        _tblColors.Rows(j + 1).Item("Green") = fc.G
        _tblColors.Rows(j + 1).Item("Blue") = fc.B

        Select Case control
            Case "Form"
                Me.BackColor = bc
                Me.ForeColor = fc
            Case "TextBoxE"
                For I As Integer = 0 To Me.Controls.Count - 1
                    If TypeOf Me.Controls(I) Is TextBox AndAlso Not CType(Me.Controls(I), TextBox).ReadOnly Then
                        Me.Controls(I).BackColor = bc
                        Me.Controls(I).ForeColor = fc
                    End If
                Next
            Case "TextBoxD"
                For I As Integer = 0 To Me.Controls.Count - 1
                    If TypeOf Me.Controls(I) Is TextBox AndAlso CType(Me.Controls(I), TextBox).ReadOnly Then
                        Me.Controls(I).BackColor = bc
                        Me.Controls(I).ForeColor = fc
                    End If
                Next
            Case "ListView"
                For I As Integer = 0 To Me.Controls.Count - 1
                    If TypeOf Me.Controls(I) Is ListView Then
                        Me.Controls(I).BackColor = bc
                        Me.Controls(I).ForeColor = fc
                    End If
                Next
            Case "ListBox"
                For I As Integer = 0 To Me.Controls.Count - 1
                    If TypeOf Me.Controls(I) Is ListBox Then
                        Me.Controls(I).BackColor = bc
                        Me.Controls(I).ForeColor = fc
                    End If
                Next
            Case "Button"
                For I As Integer = 0 To Me.Controls.Count - 1
                    If TypeOf Me.Controls(I) Is Button Then
                        Me.Controls(I).BackColor = bc
                        Me.Controls(I).ForeColor = fc
                    End If
                Next
            Case "ComboBox"
                For I As Integer = 0 To Me.Controls.Count - 1
                    If TypeOf Me.Controls(I) Is ComboBox Then
                        Me.Controls(I).BackColor = bc
                        Me.Controls(I).ForeColor = fc
                    End If
                Next
        End Select

    End Sub
    Friend Sub SaveColor(ByVal control As String, ByVal bc As System.Drawing.Color, ByVal fc As System.Drawing.Color)
        Dim cmd As New OleDbCommand
        ' Two updates run, Fore first and then Back, each matching one row by _Title, category and
        ' ground. OleDb binds parameters by position, so each Add must follow the placeholder
        ' order in the SQL text.
        cmd.CommandText = "Update Colors Set Red = @Red, Green = @Green, Blue = @Blue Where Form = @Form and Control = @Control " & _
                    "and Ground = @Ground"
        cmd.Parameters.Add("@Red", OleDbType.Integer).Value = fc.R
        cmd.Parameters.Add("@Green", OleDbType.Integer).Value = fc.G
        cmd.Parameters.Add("@Blue", OleDbType.Integer).Value = fc.B
        cmd.Parameters.Add("@Form", OleDbType.VarChar).Value = _Title
        cmd.Parameters.Add("@Control", OleDbType.VarChar).Value = control
        cmd.Parameters.Add("@Ground", OleDbType.VarChar).Value = "Fore"
        UpdateData(cmd)

        cmd = New OleDbCommand
        ' Only the Form category's Back row carries the background path, taken from the in-memory
        ' table, so SetBackGroundLocation must run before this for a new path to be saved.
        If control = "Form" Then
            cmd.CommandText = "Update Colors Set Red = @Red, Green = @Green, Blue = @Blue, BackGroundLocation = @BCL Where Form = @Form and Control = @Control " & _
                  "and Ground = @Ground"
        Else
            cmd.CommandText = "Update Colors Set Red = @Red, Green = @Green, Blue = @Blue Where Form = @Form and Control = @Control " & _
                    "and Ground = @Ground"
        End If
        cmd.Parameters.Add("@Red", OleDbType.Integer).Value = bc.R
        cmd.Parameters.Add("@Green", OleDbType.Integer).Value = bc.G
        cmd.Parameters.Add("@Blue", OleDbType.Integer).Value = bc.B
        If control = "Form" Then
            cmd.Parameters.Add("@BCL", OleDbType.VarChar).Value = _tblColors.Rows(_slColors.Item("Form")).Item("BackGroundLocation")
        End If
        cmd.Parameters.Add("@Form", OleDbType.VarChar).Value = _Title
        cmd.Parameters.Add("@Control", OleDbType.VarChar).Value = control
        cmd.Parameters.Add("@Ground", OleDbType.VarChar).Value = "Back"
        UpdateData(cmd)
    End Sub
#End Region

    Private Sub BaseForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
