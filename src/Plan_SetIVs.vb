''' <summary>
''' Edits the level and six stat values of the Pokemon held in Session("EditMyPokemon"), which Load
''' must find, since every later handler uses _poke. Keystrokes in all seven boxes go through
''' CheckNumeric, each stat box is capped at 31 and the level at 100. Save writes the values back,
''' calls Update, reloads dsMyPokemon, clears the session entry and refreshes the view forms before
''' closing.
''' </summary>
Public Class Plan_SetIVs
    Inherits Pokemon3._0.BaseForm

    ''' <summary>
    ''' Set once in Load from the session; Save writes into this same object.
    ''' </summary>
    Private _poke As PokemonContainer

    Private Sub SetIVs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()

        _poke = CType(Session("EditMyPokemon"), PokemonContainer)

        txtLevel.Text = _poke.Level
        txtHP.Text = _poke.HP
        txtAttack.Text = _poke.Att
        txtDefense.Text = _poke.Def
        txtSpeed.Text = _poke.Speed
        txtSpecialA.Text = _poke.SpA
        txtSpecialD.Text = _poke.SpD
    End Sub

    Private Sub txtHP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHP.TextChanged, txtAttack.TextChanged, txtDefense.TextChanged, txtSpecialA.TextChanged, txtSpecialD.TextChanged, txtSpeed.TextChanged
        ' Shared by all six stat boxes through sender; assigning 31 raises TextChanged again,
        ' which then finds 31 and stops, so typing 45 leaves 31.
        Dim intHP As Integer = GetIntDefault(sender.Text)

        If (intHP > 31) Then
            sender.Text = 31
        End If
    End Sub
    Private Sub txtAttack_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHP.KeyPress, txtAttack.KeyPress, txtDefense.KeyPress, txtSpecialA.KeyPress, txtSpecialD.KeyPress, txtSpeed.KeyPress, txtLevel.KeyPress
        CheckNumeric(e)
    End Sub
    
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intLevel As Integer = GetIntDefault(txtLevel.Text)

        ' A level of 0 is stored as 1, so the saved level is never 0.
        If intLevel = 0 Then
            intLevel = 1
        End If

        _poke.Level = intLevel
        _poke.HP = GetIntDefault(txtHP.Text)
        _poke.Att = GetIntDefault(txtAttack.Text)
        _poke.Def = GetIntDefault(txtDefense.Text)
        _poke.SpA = GetIntDefault(txtSpecialA.Text)
        _poke.SpD = GetIntDefault(txtSpecialD.Text)
        _poke.Speed = GetIntDefault(txtSpeed.Text)
        _poke.Update()

        MsgBox("Update successful!", MsgBoxStyle.Information)

        dsMyPokemon = SelectData("Select * From MyPokemon")
        ' Cleared only on save; Cancel closes without touching the session entry.
        Session("EditMyPokemon") = Nothing

        UpdateViewMyPokemonForms()
        Me.Close()
    End Sub

    Private Sub txtLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLevel.TextChanged
        ' The empty check keeps an empty box from reaching CDbl; 150 becomes 100.
        If txtLevel.Text <> "" AndAlso CDbl(txtLevel.Text) > 100 Then
            txtLevel.Text = 100
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
