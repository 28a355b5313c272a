' Shows which attack types affect the chosen Pokemon at each damage level, given its types and
' ability, along with its sprites. Load fills the shared data sets and the Pokemon list, and may
' preselect a Pokemon saved in the session. Picking a Pokemon reloads its abilities and selects
' the first one, which raises the ability change and so runs CalculateStrWeak. That zeroes the
' shared result list, lets SetStrWeak and SetSpecificAbility adjust each type's score, then sorts
' the types into list boxes and loads pictures.
Partial Public Class Charts_StrWeak
    Inherits Pokemon3._0.BaseForm

    ''' <summary>
    ''' Type name to integer score, kept in key order, and shared by ResetValues, SetStrWeak,
    ''' SetSpecificAbility and ShowResults.
    ''' </summary>
    Dim result As New SortedList

#Region " Load Charts "

    Private Sub Charts_StrWeak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            If CheckLoad(dsPokemon) Then LoadPokemonNames()
            If CheckLoad(dsStrWeak) Then dsStrWeak = SelectData("Select * From StrengthWeaknessChart")

            LoadPokemonComboData(cboPokemon)
            ' A default selection is set first, so a missing session value still leaves a Pokemon
            ' chosen.
            Me.cboPokemon.SelectedIndex = 0

            If Session.Item("SelectedPokemon") IsNot Nothing Then
                Me.cboPokemon.SelectedIndex = CType(Session.Item("SelectedPokemon"), Integer)
                ' Cleared so that later loads of this form do not select the same Pokemon again.
                Session.Item("SelectedPokemon") = Nothing
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged

        Try
            cboAbility.Items.Clear()
            LoadAbilities(cboAbility, cboPokemon.SelectedIndex)
            cboAbility.SelectedIndex = 0
        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

#End Region

#Region " Layout "


#End Region

#Region " Properties "

#End Region

#Region " Methods "

    Private Sub CalculateStrWeak()
        Try
            Dim Type1 As String, Type2 As String
            If cboPokemon.SelectedIndex >= 0 Then
                ResetValues()
                Type1 = CType(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Type1"), String)
                ' Stays empty when the Type2 read throws, for example when a database null cannot
                ' be cast to String.
                Type2 = ""
                Try
                    Type2 = CType(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Type2"), String)
                Catch
                    'do nothing
                End Try

                SetStrWeak(Type1, result)
                SetStrWeak(Type2, result)

                ' Runs after both types so that the ability changes scores the types have already
                ' set.
                SetSpecificAbility(cboAbility.Text, result, False)

                ShowResults()
                LoadPictures()
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        TypeFind(Me.cboPokemon, Me.txtPokemon.Text)
    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        ' Clamps the number to the range 1 to 389, so "400" becomes 389 and "0" becomes 1. An
        ' empty box is left as it is, so the user can clear it.
        If GetIntDefault(numPokemon.Text) > 389 Then
            numPokemon.Text = 389
        ElseIf GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then
            numPokemon.Text = 1
        End If
        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub LoadPictures()
        Try
            Dim Number As Integer

            Number = CInt(dsPokemon.Tables(0).Rows(Me.cboPokemon.SelectedIndex)("Number"))
            GetPokemonImage(Number, pbRS.Image, "RS")

            Number = CInt(dsPokemon.Tables(0).Rows(Me.cboPokemon.SelectedIndex)("Number"))
            GetPokemonImage(Number, pbRSS.Image, "RSShiny")

            Number = CInt(dsPokemon.Tables(0).Rows(Me.cboPokemon.SelectedIndex)("Number"))
            ' When no FRLG image is found, the RS image is shown instead. The shiny box below
            ' falls back the same way.
            If Not GetPokemonImage(Number, pbFRLG.Image, "FRLG") Then
                Number = CInt(dsPokemon.Tables(0).Rows(Me.cboPokemon.SelectedIndex)("Number"))
                GetPokemonImage(Number, pbFRLG.Image, "RS")
            End If

            Number = CInt(dsPokemon.Tables(0).Rows(Me.cboPokemon.SelectedIndex)("Number"))
            If Not GetPokemonImage(Number, pbFRLGS.Image, "FRLGShiny") Then
                Number = CInt(dsPokemon.Tables(0).Rows(Me.cboPokemon.SelectedIndex)("Number"))
                GetPokemonImage(Number, pbFRLGS.Image, "RSShiny")
            End If

            ' Only the two RS boxes are flipped.
            pbRS.Image.RotateFlip(RotateFlipType.RotateNoneFlipX) 'because the pokemon are facing front
            pbRSS.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub ShowResults()

        Dim i As Integer
        Dim SValue As String
        Dim iValue As Integer

        For i = 0 To result.Count - 1
            SValue = CType(result.GetKey(i), String)
            iValue = CInt(result.Item(SValue))
            ' Negative scores fill the S lists, from -1 (2x) to -3 (8x), and positive scores fill
            ' the W lists. For example, two types that each give -1 sum to -2 and land in lst4xS.
            ' Any score outside -3 to 2 goes to Immune.
            Select Case iValue
                Case -3
                    Me.lst8xS.Items.Add(SValue)
                Case -2
                    Me.lst4xS.Items.Add(SValue)
                Case -1
                    Me.lst2xS.Items.Add(SValue)
                Case 0
                    Me.lstNormal.Items.Add(SValue)
                Case 1
                    Me.lst2xW.Items.Add(SValue)
                Case 2
                    Me.lst4xW.Items.Add(SValue)
                Case Else
                    Me.lstImmune.Items.Add(SValue)
            End Select
        Next i

    End Sub

    Private Sub ResetValues()
        'reset temp value for each pokemon
        For i As Integer = 0 To result.Count - 1
            ' Keys are taken from table columns from index 1 onward, so they must match the result
            ' keys. On an empty list nothing is reset.
            result(dsStrWeak.Tables(0).Columns(i + 1).ToString) = 0
        Next

        Me.lst4xW.Items.Clear()
        lst2xW.Items.Clear()
        lstNormal.Items.Clear()
        lst2xS.Items.Clear()
        lst4xS.Items.Clear()
        lst8xS.Items.Clear()
        lstImmune.Items.Clear()
    End Sub

#End Region

#Region " Menu Events "

#End Region

    Private Sub cboAbility_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAbility.SelectedIndexChanged
        ' Each ability change recalculates everything, including the one caused by a Pokemon
        ' change.
        CalculateStrWeak()
    End Sub
End Class
