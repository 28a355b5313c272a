' Shows how much experience a chosen Pokémon needs to go from one level to another, and estimates
' how long that takes at the rates in txtElite4, txtVR and txtCust, read as experience per second.
' On load, the form fills its combos from the shared datasets. Selecting a Pokémon puts its
' ExperienceTo100 value in txtLvl100, and ReEvaluate uses that value as the column name in
' ExperienceChart. Every change to a level, egg, trade or custom rate reruns ReEvaluate. A timer
' cycles the picture mode every 2.5 seconds and is stopped when the form closes or when loading an
' image fails.
Partial Public Class Other_ExpChart

    Private WithEvents _timer As System.Windows.Forms.Timer

    Private _PicMode As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ExpChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            ' Each shared dataset is loaded only when CheckLoad says so, and dsExpChart must be
            ' filled before the level combos are loaded from it below.
            If CheckLoad(dsPokemon) Then Call LoadPokemonNames()
            If CheckLoad(dsExpChart) Then dsExpChart = SelectData("Select * From ExperienceChart")

            _timer = New System.Windows.Forms.Timer
            _timer.Interval = 2500
            _timer.Start()
            ' Starting picture mode for GetPokemonImage; GetPicMode moves _PicMode on to the next
            ' mode.
            _PicMode = "RS"

            LoadPokemonComboData(cboPokemon)
            LoadComboData(cboLevel1, dsExpChart.Tables(0), "Lvl")
            LoadComboData(cboLevel2, dsExpChart.Tables(0), "Lvl")

            ' The Pokémon combo is set last, so that its handler runs ReEvaluate with both levels
            ' already chosen.
            cboLevel1.SelectedIndex = 0
            cboLevel2.SelectedIndex = 0
            cboPokemon.SelectedIndex = 0

        Catch ex As Exception
            Call LogError(ex)
        End Try
    End Sub

    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged
        Try
            If cboPokemon.SelectedIndex >= 0 Then
                ' The combo index doubles as the row index into dsPokemon, so the combo must list
                ' the rows in table order.
                txtLvl100.Text = dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("ExperienceTo100")
                ReEvaluate()
                LoadPictures()
            End If
        Catch ex As Exception
            Call LogError(ex)
        End Try
    End Sub

    Private Sub LoadPictures()
        Try
            ' Tries one mode after another until GetPokemonImage reports that it filled
            ' pbPokemon.Image.
            Do While GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbPokemon.Image, _PicMode) = False
                Call GetPicMode(_PicMode)
            Loop
        Catch ex As Exception
            Call LogError(ex)
            ' Stopping the timer keeps each tick from raising the same error every 2.5 seconds.
            _timer.Stop()
        End Try
    End Sub

    Private Sub PicChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timer.Tick
        Try
            ' The mode is moved on first so that each tick shows a different picture, and modes
            ' without an image are skipped.
            Call GetPicMode(_PicMode)
            Do While GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbPokemon.Image, _PicMode) = False
                Call GetPicMode(_PicMode)
            Loop
        Catch ex As Exception
            Call LogError(ex)
            _timer.Stop()
        End Try
    End Sub

    Private Sub ReEvaluate()
        Try
            ' Level combo indices are used as row indices, and the column is picked by the growth
            ' value in txtLvl100.
            txtLevel1.Text = dsExpChart.Tables(0).Rows(cboLevel1.SelectedIndex).Item(txtLvl100.Text)
            txtLevel2.Text = dsExpChart.Tables(0).Rows(cboLevel2.SelectedIndex).Item(txtLvl100.Text)

            Dim int1 As Integer = CInt(txtLevel1.Text)
            Dim int2 As Integer = CInt(txtLevel2.Text)
            ' Taking the absolute value means the order of the two levels does not matter; 1000
            ' and 4000 give 3000.
            txtDifference.Text = CStr(Math.Abs(int1 - int2))

            If txtDifference.Text <> "0" Then
                Dim secondselite4, secondsvr, secondscust As Integer

                ' The quotient is rounded into an Integer, so 3000 experience at a rate of 2.5
                ' gives 1200 seconds.
                secondselite4 = CDbl(txtDifference.Text) / CDbl(txtElite4.Text)
                secondsvr = CDbl(txtDifference.Text) / CDbl(txtVR.Text)
                ' The value -1 marks that no custom rate was given, and in that case txtcustr
                ' keeps its old text.
                secondscust = -1
                If txtCust.Text <> "" Then
                    secondscust = CDbl(txtDifference.Text) / CDbl(txtCust.Text)
                End If

                ' Splits the seconds into whole hours and leftover minutes and drops the remaining
                ' seconds; 5000 seconds gives 1 Hr(s) 23 Min(s).
                txtelite4R.Text = Math.Floor(secondselite4 / 3600) & " Hr(s) " & Math.Floor((secondselite4 - (Math.Floor(secondselite4 / 3600) * 3600)) / 60) & " Min(s)"
                txtvrr.Text = Math.Floor(secondsvr / 3600) & " Hr(s) " & Math.Floor((secondsvr - (Math.Floor(secondsvr / 3600) * 3600)) / 60) & " Min(s)"
                If secondscust <> -1 Then
                    txtcustr.Text = Math.Floor(secondscust / 3600) & " Hr(s) " & Math.Floor((secondscust - (Math.Floor(secondscust / 3600) * 3600)) / 60) & " Min(s)"
                End If
            Else
                txtelite4R.Text = "N/A"
                txtvrr.Text = "N/A"
                txtcustr.Text = "N/A"
            End If
        Catch ex As Exception
            Call LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the pieces split at commas, so "1,250,000" becomes "1250000".
    ''' </summary>
    Private Function StripComma(ByVal text As String) As String
        Dim stArray As Array = text.Split(","c)
        StripComma = ""
        For i As Integer = 0 To stArray.Length - 1
            StripComma = StripComma & stArray(i)
        Next
    End Function

    Private Sub cboLevel1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLevel1.SelectedIndexChanged
        ' A Pokémon must be selected, because ReEvaluate reads its column name from txtLvl100.
        If cboLevel1.SelectedIndex >= 0 And cboPokemon.SelectedIndex >= 0 Then
            Call ReEvaluate()
        End If
    End Sub

    Private Sub cboLevel2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLevel2.SelectedIndexChanged
        If cboLevel2.SelectedIndex >= 0 And cboPokemon.SelectedIndex >= 0 Then
            Call ReEvaluate()
        End If
    End Sub

    Private Sub cbExpEgg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbExpEgg.CheckedChanged
        ' Divides both rates by 1.5, and unchecking multiplies them back; the Lucky Egg box is
        ' disabled meanwhile so the two eggs never combine.
        If cbExpEgg.Checked = True Then
            cbLuckyEgg.Enabled = False
            txtElite4.Text = CStr(CDbl(txtElite4.Text) / 1.5)
            txtVR.Text = CStr(CDbl(txtVR.Text) / 1.5)
        Else
            txtElite4.Text = CStr(CDbl(txtElite4.Text) * 1.5)
            txtVR.Text = CStr(CDbl(txtVR.Text) * 1.5)
            cbLuckyEgg.Enabled = True
        End If

        If cboPokemon.SelectedIndex >= 0 Then Call ReEvaluate()
    End Sub

    Private Sub cbLuckyEgg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLuckyEgg.CheckedChanged
        ' Multiplies both rates by 1.5, which turns 2 into 3, and disables the Exp Egg box while
        ' checked.
        If cbLuckyEgg.Checked = True Then
            txtElite4.Text = CStr(CDbl(txtElite4.Text) * 1.5)
            txtVR.Text = CStr(CDbl(txtVR.Text) * 1.5)
            cbExpEgg.Enabled = False
        Else
            txtElite4.Text = CStr(CDbl(txtElite4.Text) / 1.5)
            txtVR.Text = CStr(CDbl(txtVR.Text) / 1.5)
            cbExpEgg.Enabled = True
        End If

        If cboPokemon.SelectedIndex >= 0 Then Call ReEvaluate()
    End Sub

    Private Sub cbTrade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTrade.CheckedChanged
        ' The trade factor is applied only while a Pokémon is selected, and it can stack with
        ' either egg: 2 becomes 3, then 4.5 with the Lucky Egg.
        If cboPokemon.SelectedIndex >= 0 Then
            If cbTrade.Checked = True Then
                txtElite4.Text = CStr(CDbl(txtElite4.Text) * 1.5)
                txtVR.Text = CStr(CDbl(txtVR.Text) * 1.5)
            Else
                txtElite4.Text = CStr(CDbl(txtElite4.Text) / 1.5)
                txtVR.Text = CStr(CDbl(txtVR.Text) / 1.5)
            End If
            Call ReEvaluate()
        End If
    End Sub

    Private Sub txtCust_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCust.TextChanged
        If cboPokemon.SelectedIndex >= 0 Then Call ReEvaluate()
    End Sub

    Private Sub txtCust_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCust.KeyPress
        ' Keystrokes are filtered by CheckNumeric before they reach txtCust.
        Call CheckNumeric(e)
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        Call TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        ' Clamps the entered number to the range 1 to 389; an empty box is left empty, so it can
        ' be cleared while typing.
        If (GetIntDefault(numPokemon.Text) > 389) Then
            numPokemon.Text = "389"
        ElseIf (GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "") Then
            numPokemon.Text = "1"
        End If
        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub Other_ExpChart_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' _timer is Nothing if Load failed before creating it, and stopping it keeps ticks from
        ' firing after the form closes.
        If _timer IsNot Nothing Then _timer.Stop()
    End Sub
End Class
