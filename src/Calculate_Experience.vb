''' <summary>
''' A form that works out the experience a chosen Pokemon yields at a given level, using its BaseXP
''' from the database. The Pokemon is picked in cboPokemon, either directly or by typing a name or
''' number that TypeFind matches. The level comes from numLevel or the tbLevel slider. The three
''' check boxes each multiply the result by 1.5.
''' </summary>
Public Class Calculate_Experience

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Calculate_Experience_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()

            ' Names are loaded only when CheckLoad passes. Selecting index 0 needs at least one
            ' item in the combo; otherwise the error is caught and logged.
            If CheckLoad(dsPokemon) Then LoadPokemonNames()
            LoadPokemonComboData(cboPokemon)
            cboPokemon.SelectedIndex = 0
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub


    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        If IsNumeric(numPokemon.Text) Then
            ' The IsNumeric guard keeps CInt from throwing while the box holds partial or empty
            ' text.
            TypeFind(cboPokemon, CInt(numPokemon.Text))
        End If
    End Sub

    Private Sub tbLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLevel.Scroll
        ' Setting the text raises numLevel_TextChanged, so slider values also go through the 100
        ' cap.
        numLevel.Text = tbLevel.Value
    End Sub

    Private Sub numPokemon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numPokemon.KeyPress, numLevel.KeyPress
        CheckNumeric(e)
    End Sub

    Private Sub numLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLevel.TextChanged
        ' Only the upper bound is enforced here; no minimum is applied.
        If GetIntDefault(numLevel.Text) > 100 Then
            numLevel.Text = 100
        End If
    End Sub

    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Try
            Dim poketimes As Double
            Dim traintimes As Double

            If cbpoke.Checked = True Then
                poketimes = 1.5
            Else
                poketimes = 1
            End If
            If cbtrain.Checked = True Then
                traintimes = 1.5
            Else
                traintimes = 1
            End If
            Dim Experience As Integer
            Dim cmdExp As New OleDb.OleDbCommand
            cmdExp.CommandText = "Select BaseXP From Pokemon Where Pokemon = @Poke"
            ' Only the combo text before its first space is matched against the Pokemon column, so
            ' "Pikachu x" looks up "Pikachu".
            cmdExp.Parameters.Add("@Poke", OleDb.OleDbType.VarChar).Value = cboPokemon.Text.Split(" "c)(0)

            ' Empty level text or an unknown name (no row 0) is reported in the label before
            ' calculating. Example: BaseXP 64, level 10, trainer and traded
            ' gives 64*10*1.5*1.5/7 = 205.7, which CInt rounds to 206.
            If Not IsNumeric(numLevel.Text) Then
                lblCalc.Text = "Please enter a level."
                Exit Sub
            End If
            Dim dtExp As System.Data.DataTable = SelectData(cmdExp).Tables(0)
            If dtExp.Rows.Count = 0 Then
                lblCalc.Text = "No Pokemon found with that name."
                Exit Sub
            End If
            ' The division by 7 happens before CInt rounds. CInt rounds halves to even.
            Experience = CInt(dtExp.Rows(0).Item("BaseXP") * numLevel.Text * traintimes * poketimes / 7)
            If cbegg.Checked = True Then
                ' The product is converted back to Integer, so it rounds again: 205 becomes 307.5,
                ' which is stored as 308.
                Experience *= 1.5
            End If


            lblCalc.Text = "You will get " & Experience & " XP!"
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub
End Class
