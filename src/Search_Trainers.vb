''' <summary>
''' Lets the user browse trainer records from a Trainers table, filtered by game ("R/S" or "FR/LG")
''' and either grouped by location or listed by name, then shows the picked trainer's type, name,
''' location and Pokemon in txtPoke. dsTrainers is filled on load and again in MakeSelection
''' whenever CheckLoad returns true. Each radio button and the checkbox call MakeSelection, which
''' rebuilds the lists from scratch. Picking a location fills lstName, and picking a name fills the
''' detail text.
''' </summary>
Public Class Search_Trainers
    Inherits BaseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' SetupForm runs before the data is read, and MakeSelection then fills the lists to match
    ''' whichever radio buttons start checked.
    ''' </summary>
    Private Sub Search_Trainers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()
        If CheckLoad(dsTrainers) Then dsTrainers = SelectData("Select * From Trainers")
        MakeSelection()
    End Sub

#Region " Selection "

    ''' <summary>
    ''' CheckedChanged fires for both the button being cleared and the one being set, so a switch
    ''' runs MakeSelection twice, which is harmless because it clears both lists first.
    ''' </summary>
    Private Sub rbRS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRS.CheckedChanged
        MakeSelection()
    End Sub

    Private Sub rbFRLG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFRLG.CheckedChanged
        MakeSelection()
    End Sub

    Private Sub rbLoc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLoc.CheckedChanged
        MakeSelection()
    End Sub

    Private Sub rbName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbName.CheckedChanged
        MakeSelection()
    End Sub

    ''' <summary>
    ''' Uses the same R/S name rule as MakeSelection, so names look the same in both views.
    ''' </summary>
    Private Sub lstLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLoc.SelectedIndexChanged
        lstName.Items.Clear()
        Dim Game As String
        If rbRS.Checked Then Game = "R/S" Else Game = "FR/LG"
        For i As Integer = 0 To dsTrainers.Tables(0).Rows.Count - 1
            If dsTrainers.Tables(0).Rows(i).Item("Game") = Game AndAlso dsTrainers.Tables(0).Rows(i).Item("Location") = lstLoc.SelectedItem Then
                If Game = "R/S" Then
                    If cbInclude.Checked = True Then
                        lstName.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Name"))
                    Else
                        lstName.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Name").Substring(7))
                    End If
                Else
                    lstName.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Name"))
                End If
            End If
        Next
    End Sub

    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged
        If lstName.SelectedItem Is Nothing Then Exit Sub
        Dim Game As String
        If rbRS.Checked Then Game = "R/S" Else Game = "FR/LG"
        For i As Integer = 0 To dsTrainers.Tables(0).Rows.Count - 1
            ' EndsWith lets a name shown with its first seven characters cut still match its full
            ' stored name. Each match overwrites txtPoke, so if several rows match, the last one
            ' is shown.
            If dsTrainers.Tables(0).Rows(i).Item("Name").EndsWith(lstName.SelectedItem) And dsTrainers.Tables(0).Rows(i).Item("Game") = Game Then
                txtPoke.Text = "Trainer: " & dsTrainers.Tables(0).Rows(i).Item("Type")
                If Not txtPoke.Text = "" Then txtPoke.Text += " "
                txtPoke.Text &= dsTrainers.Tables(0).Rows(i).Item("Name") & vbCrLf & "Location: " & dsTrainers.Tables(0).Rows(i).Item("Location") & vbCrLf & "Pokemon: " & dsTrainers.Tables(0).Rows(i).Item("Pokemon")
            End If
        Next
    End Sub

    Private Sub cbInclude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInclude.CheckedChanged
        MakeSelection()
    End Sub

    Private Sub MakeSelection()
        If CheckLoad(dsTrainers) Then dsTrainers = SelectData("Select * From Trainers")
        lstLoc.Items.Clear()
        lstName.Items.Clear()
        Dim Game As String
        ' The colon-joined statements belong to their branch, so cbInclude is visible only for
        ' R/S.
        If rbRS.Checked Then Game = "R/S" : cbInclude.Visible = True Else Game = "FR/LG" : cbInclude.Visible = False
        If rbLoc.Checked Then
            lstLoc.Enabled = True
            For i As Integer = 0 To dsTrainers.Tables(0).Rows.Count - 1
                ' Contains keeps each location once, in the order its first row appears.
                If dsTrainers.Tables(0).Rows(i).Item("Game") = Game AndAlso Not lstLoc.Items.Contains(dsTrainers.Tables(0).Rows(i).Item("Location")) Then
                    lstLoc.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Location"))
                End If
            Next
        Else
            ' In name mode the location list is disabled and lstName gets every trainer of the
            ' game directly.
            lstLoc.Enabled = False
            For i As Integer = 0 To dsTrainers.Tables(0).Rows.Count - 1
                If dsTrainers.Tables(0).Rows(i).Item("Game") = Game Then
                    If Game = "R/S" Then
                        If cbInclude.Checked = True Then
                            lstName.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Name"))
                        Else
                            lstName.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Name").Substring(7))
                        End If
                    Else
                        lstName.Items.Add(dsTrainers.Tables(0).Rows(i).Item("Name"))
                    End If
                End If
            Next
        End If
    End Sub

#End Region

End Class
