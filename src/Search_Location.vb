Public Class Search_Location
    Inherits Pokemon3._0.BaseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub Search_Location_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetupForm()

        If CheckLoad(dsPokemon) Then LoadPokemonNames()
        LoadPokemonComboData(cboPokemon)
        ' Setting index 0 raises SelectedIndexChanged, so the first row's location and pictures
        ' are shown before any saved choice is applied.
        cboPokemon.SelectedIndex = 0

        ' A Pokémon index stored under this session key overrides the default selection, and
        ' clearing it makes it apply only to this one load.
        If Session("SelectedPokemon") IsNot Nothing Then
            cboPokemon.SelectedIndex = CInt(Session("SelectedPokemon"))
            Session("SelectedPokemon") = Nothing
        End If
    End Sub

    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged
        ' The combo index is used directly as a row index into the first table, so the combo items
        ' must stay in the same order as the table rows; -1 means no selection and is skipped.
        If cboPokemon.SelectedIndex >= 0 Then txtLocation.Text = dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Location")

        If cboPokemon.SelectedIndex >= 0 Then Call LoadPictures()
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        ' Writing a clamped value back raises TextChanged again, and that second pass is in range,
        ' so it stops there; for example, typing 400 becomes 389.
        If GetIntDefault(numPokemon.Text) > 389 Then
            numPokemon.Text = 389
        ElseIf GetIntDefault(numPokemon.Text) < 1 Then
            If Not numPokemon.Text = String.Empty Then numPokemon.Text = 1 'allow blanks, but no negatives
        End If

        TypeFind(Me.cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub cmdRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRS.Click
        StartNewForm(New RSMap)
    End Sub

    Private Sub cmdFRLG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFRLG.Click
        StartNewForm(New FRLGMap)
    End Sub

    Private Sub LoadPictures()
        GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbRS.Image, "RS")
        GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbRSS.Image, "RSShiny")
        ' If no FRLG image is loaded for this number, the RS image fills the FRLG box instead.
        If Not GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbFRLG.Image, "FRLG") Then
            GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbFRLG.Image, "RS")
        End If
        If Not GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbFRLGS.Image, "FRLGShiny") Then
            GetPokemonImage(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex).Item("Number"), pbFRLGS.Image, "RSShiny")
        End If

        ' Only the two RS boxes are mirrored, so an RS image used as an FRLG fallback is not
        ' flipped.
        pbRS.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        pbRSS.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
    End Sub

End Class
