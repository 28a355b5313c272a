' Builds a planned Pokemon from a chosen species, personality, ability, hold item and four moves,
' and passes it to a save dialog. Load fills the combo boxes and list views. Selecting a species
' copies its dsPokemon row into a one-row table that feeds the list views, the evolution and
' BlueShirt boxes and the pictures. Selection handlers for the other combo boxes look up
' descriptions and show them as tooltips and, on click, in message boxes. Other forms exchange
' state through Session keys: EditMyPokemon switches on edit mode, Moves carries the move list to
' and from the move chooser, and SavePokemon, BreedingMoves and CurrentPokemon hand data onward.
Option Explicit On 

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Collections

Public Class MyPokemon_Plan
    Inherits BaseForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' One tooltip per description picture box; each selection handler clears its own tooltip and
    ''' sets it again, so the handlers fail if these are still Nothing.
    ''' </summary>
    Private WithEvents _HoldItemToolTip As ToolTip
    Private WithEvents _AbilityToolTip As ToolTip
    Private WithEvents _PersonalityToolTip As ToolTip
    ''' <summary>
    ''' The last description built by each handler, cached so a click on the picture box shows the
    ''' same text as its tooltip; Nothing until the matching combo box first raises
    ''' SelectedIndexChanged.
    ''' </summary>
    Private _currentHoldItemDesc As String
    Private _CurrentAbilityDesc As String
    Private _CurrentPersonalityDesc As String
    ''' <summary>
    ''' One-row working copy of the selected species; Columns.Add with only a name makes String
    ''' columns, which lets formatted text such as "1,250,000" be written back into it without
    ''' touching dsPokemon.
    ''' </summary>
    Private data As New DataTable

#End Region

    Private Sub MyPokemon_Plan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()

            If CheckLoad(dsPokemon) = True Then LoadPokemonNames()

            If CheckLoad(dsMyPokemon) = True Then
                dsMyPokemon = SelectData("Select * From MyPokemon")
            End If

            'Setup data table for data output
            For i As Integer = 0 To dsPokemon.Tables(0).Columns.Count - 1
                ' The columns must exist before cboPokemon.SelectedIndex is set below, because
                ' that handler copies the dsPokemon row into this table column by column, by
                ' index.
                data.Columns.Add(dsPokemon.Tables(0).Columns(i).ColumnName)
            Next

            'Setup Tooltips
            _HoldItemToolTip = New ToolTip
            ' The tooltips are created before any SelectedIndex assignment, since those
            ' assignments raise the handlers that call RemoveAll on them.
            _AbilityToolTip = New ToolTip
            _PersonalityToolTip = New ToolTip

            'Add Pokemon to combobox
            LoadPokemonComboData(cboPokemon)
            ' Raises cboPokemon_SelectedIndexChanged, which fills the abilities, list views, text
            ' boxes and pictures for the first species.
            cboPokemon.SelectedIndex = 0

            cboHoldItem.Items.Add("None")
            ' "None" is added before the item list so index 0 means no hold item; the hold-item
            ' handler answers that text without a query.
            LoadHoldItemsComboData(cboHoldItem)
            cboHoldItem.SelectedIndex = 0

            'Load Personalities
            FillPersonality()

            'Setup listviews
            SetupListView(lvBasicData, "|,Number,Old Number,Type 1,Type 2,Breeding A,Breeding B", "0,70,90,70,70,100,100")
            lvBasicData.Columns(1).TextAlign = HorizontalAlignment.Center
            lvBasicData.Columns(2).TextAlign = HorizontalAlignment.Center

            SetupListView(lvBasicData2, "|,Lv100 Exp,Male,Female,Height,Weight,Species", "0,100,50,60,60,75,155")
            For i As Integer = 1 To 5
                lvBasicData2.Columns(i).TextAlign = HorizontalAlignment.Center
            Next

            SetupListView(lvBasicData3, "|,May Hold,Steps,EVHP,EVAtt,EVDef,EVSpA,EVSpD,EVSpeed", "0,106,50,50,50,52,58,58,76")
            lvBasicData3.Columns(2).TextAlign = HorizontalAlignment.Right
            ' Columns 3 onward are the six EV columns; column 2 (Steps) is right-aligned instead.
            For i As Integer = 3 To lvBasicData3.Columns.Count - 1
                lvBasicData3.Columns(i).TextAlign = HorizontalAlignment.Center
            Next

            SetupListView(lvStats, "|,HP,Att,Def,Sp Att,Sp Def,Speed,Total", "0,71,71,71,71,71,71,74")
            For i As Integer = 1 To lvStats.Columns.Count - 1
                lvStats.Columns(i).TextAlign = HorizontalAlignment.Center
            Next

            ' Edit mode: a stored PokemonContainer pre-fills the form and locks the species. With
            ' the control box hidden, Cancel or Save is the way out, and both clear this Session
            ' key.
            If Session("EditMyPokemon") IsNot Nothing Then
                ControlBox = False
                cmdCancel.Visible = True
                Dim tempPoke As PokemonContainer = CType(Session("EditMyPokemon"), PokemonContainer)
                ' If this name changes the combo selection, cboPokemon_SelectedIndexChanged runs
                ' ClearData, so the move boxes are filled only after this line or they would be
                ' blanked.
                txtPokemon.Text = tempPoke.Pokemon
                txtPokemon.Enabled = False
                numPokemon.Enabled = False
                cboPokemon.Enabled = False
                txtPersonality.Text = tempPoke.Personality
                txtHoldItem.Text = tempPoke.HoldItem
                cboAbility.SelectedItem = tempPoke.Ability
                ' SetHPType appends the saved type to a Hidden Power move, e.g. "Hidden Power"
                ' with HPType "Water" gives "Hidden Power - Water", the shape CheckHPType parses
                ' on save.
                txtMove1.Text = SetHPType(tempPoke.Move1, tempPoke.HPType)
                txtMove2.Text = SetHPType(tempPoke.Move2, tempPoke.HPType)
                txtMove3.Text = SetHPType(tempPoke.Move3, tempPoke.HPType)
                txtMove4.Text = SetHPType(tempPoke.Move4, tempPoke.HPType)
                ' Only moves ending in "*" or starting with "Hidden Power" get an enabled
                ' checkbox; the checked ones are what cmdFindChain_Click collects.
                If txtMove1.Text.EndsWith("*") OrElse txtMove1.Text.StartsWith("Hidden Power") Then cbMove1.Enabled = True Else cbMove1.Enabled = False
                If txtMove2.Text.EndsWith("*") OrElse txtMove2.Text.StartsWith("Hidden Power") Then cbMove2.Enabled = True Else cbMove2.Enabled = False
                If txtMove3.Text.EndsWith("*") OrElse txtMove3.Text.StartsWith("Hidden Power") Then cbMove3.Enabled = True Else cbMove3.Enabled = False
                If txtMove4.Text.EndsWith("*") OrElse txtMove4.Text.StartsWith("Hidden Power") Then cbMove4.Enabled = True Else cbMove4.Enabled = False

                ' The moves are stored as one comma-joined string, the same shape cmdChoose_Click
                ' reads back with GetSplitData after the chooser closes.
                Session("Moves") = txtMove1.Text & "," & txtMove2.Text & "," & txtMove3.Text & "," & txtMove4.Text
            End If

            ' SearchParam is used once: it seeds the species text box and is cleared straight
            ' away.
            If Session("SearchParam") IsNot Nothing Then
                txtPokemon.Text = CStr(Session("SearchParam"))
                Session("SearchParam") = Nothing
            End If

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each entry reads "&lt;stat marks&gt;&gt;&lt;personality name&gt;". A stat multiplier above 1
    ''' adds "(+)", below 1 adds "(-)", and exactly 1 adds nothing. For example, Att 1.1 and SpA 0.9
    ''' give "Att(+) SpA(-)&gt;Name". Other code splits on "&gt;" and uses the part after it as the
    ''' name.
    ''' </summary>
    Private Sub FillPersonality()
        Try
            cboPersonality.Items.Clear()
            ' With Sorted on, the list is ordered by the stat-mark prefix, not by the personality
            ' name.
            cboPersonality.Sorted = True
            Dim data As DataTable = SelectData("Select * From Personalities").Tables(0)
            For i As Integer = 0 To data.Rows.Count - 1
                Dim temp As String = ""
                'Start building description for tool tip(s)
                If data.Rows(i)("Att") > 1 Then
                    temp &= "Att(+) "
                ElseIf data.Rows(i)("Att") < 1 Then
                    temp &= "Att(-) "
                End If
                If data.Rows(i)("Def") > 1 Then
                    temp &= "Def(+) "
                ElseIf data.Rows(i)("Def") < 1 Then
                    temp &= "Def(-) "
                End If
                If data.Rows(i)("SpA") > 1 Then
                    temp &= "SpA(+) "
                ElseIf data.Rows(i)("SpA") < 1 Then
                    temp &= "SpA(-) "
                End If
                If data.Rows(i)("SpD") > 1 Then
                    temp &= "SpD(+) "
                ElseIf data.Rows(i)("SpD") < 1 Then
                    temp &= "SpD(-) "
                End If
                If data.Rows(i)("Speed") > 1 Then
                    temp &= "Speed (+) "
                ElseIf data.Rows(i)("Speed") < 1 Then
                    temp &= "Speed(-) "
                End If

                ' A personality with every multiplier equal to 1 becomes "No Change>Name"; Trim
                ' drops the trailing space before ">" is added.
                If temp = "" Then temp += "No Change "
                temp = temp.Trim & ">" & data.Rows(i)("Personality")
                cboPersonality.Items.Add(temp)
            Next
            cboPersonality.Items.Add("Unknown")
            cboPersonality.SelectedIndex = cboPersonality.Items.Count - 1
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Zero delays make the tooltip show at once, and AutoPopDelay keeps it up for 30 seconds. If
    ''' the query finds no row, Rows(0) throws, the error is logged, and the old tooltip text stays
    ''' cleared.
    ''' </summary>
    Private Sub cboHoldItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHoldItem.SelectedIndexChanged
        Try
            'Alter Tooltips
            _HoldItemToolTip.RemoveAll()
            _HoldItemToolTip.InitialDelay = 0
            _HoldItemToolTip.AutomaticDelay = 0
            _HoldItemToolTip.AutoPopDelay = 30000
            _HoldItemToolTip.ReshowDelay = 0

            'Build describtion text
            If cboHoldItem.Text = "None" Then
                _currentHoldItemDesc = "No hold item selected."
            Else
                ' Retrieve description of hold item
                Dim command As New OleDbCommand()
                ' The name is passed as a parameter rather than joined into the SQL, so quotes in
                ' the combo text cannot break the query.
                command.CommandText = "Select Description From Items Where Item = @Item"
                command.Parameters.Add("@Item", OleDbType.VarChar).Value = cboHoldItem.Text
                _currentHoldItemDesc = CStr(SelectData(command).Tables(0).Rows(0)(0))
            End If

            'Ensure string ends with a period
            If _currentHoldItemDesc.EndsWith(".") = False Then _currentHoldItemDesc = _currentHoldItemDesc & "."
            _HoldItemToolTip.SetToolTip(pbHoldItem, _currentHoldItemDesc)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub pbHoldItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHoldItem.Click
        MsgBox(_currentHoldItemDesc, MsgBoxStyle.Information, "Hold Item Description")
    End Sub

    Private Sub cboAbility_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAbility.SelectedIndexChanged
        Try
            'Alter Tooltips
            _AbilityToolTip.RemoveAll()
            _AbilityToolTip.InitialDelay = 0
            _AbilityToolTip.AutomaticDelay = 0
            _AbilityToolTip.AutoPopDelay = 30000
            _AbilityToolTip.ReshowDelay = 0

            ' Retrieve description of ability
            Dim command As New OleDbCommand()
            command.CommandText = "Select Description From Abilities Where Ability = @Ability"
            command.Parameters.Add("@Ability", OleDbType.VarChar).Value = cboAbility.Text
            ' The first column of the first matching row is the description; it goes through the
            ' same period check below as the hold item text.
            _CurrentAbilityDesc = CStr(SelectData(command).Tables(0).Rows(0)(0))

            'Ensure string ends with a period
            If _CurrentAbilityDesc.EndsWith(".") = False Then _CurrentAbilityDesc = _CurrentAbilityDesc & "."
            _AbilityToolTip.SetToolTip(pbAbility, _CurrentAbilityDesc)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub pbAbility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAbility.Click
        MsgBox(_CurrentAbilityDesc, MsgBoxStyle.Information, "Ability Description")
    End Sub

    ''' <summary>
    ''' "Unknown" has no "&gt;" in it, so it must be handled before the Split below, where index 1
    ''' would not exist.
    ''' </summary>
    Private Sub cboPersonality_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPersonality.SelectedIndexChanged
        Try
            'Alter Tooltips
            _PersonalityToolTip.RemoveAll()
            _PersonalityToolTip.InitialDelay = 0
            _PersonalityToolTip.AutomaticDelay = 0
            _PersonalityToolTip.AutoPopDelay = 30000
            _PersonalityToolTip.ReshowDelay = 0

            If cboPersonality.Text = "Unknown" Then
                _CurrentPersonalityDesc = "Unknown personality."
            Else
                ' Retrieve description of personality
                Dim command As New OleDbCommand()
                ' Like is a SQL keyword, so the column is bracketed.
                command.CommandText = "Select [Like], Dislike From Personalities Where Personality = @Personality"
                command.Parameters.Add("@Personality", OleDbType.VarChar).Value = cboPersonality.Text.Split(CChar(">"))(1).Trim
                Dim data As DataTable = SelectData(command).Tables(0)

                ' Produces two lines, "Likes: x" and "Dislikes: y", taken from the first matching
                ' row.
                _CurrentPersonalityDesc = String.Format("Likes: {0}{1}Dislikes: {2}", data.Rows(0)(0), Environment.NewLine, data.Rows(0)(1))
            End If

            _PersonalityToolTip.SetToolTip(pbPersonality, _CurrentPersonalityDesc)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub pbPersonality_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPersonality.Click
        MsgBox(_CurrentPersonalityDesc, MsgBoxStyle.Information, "Personality Description")
    End Sub

    ''' <summary>
    ''' The combo index is used directly as a row index into dsPokemon, so this relies on the combo
    ''' items being in the same order as the table rows.
    ''' </summary>
    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged
        Try
            LoadAbilities(cboAbility, cboPokemon.SelectedIndex)
            ' ClearData runs before the new row is shown, so moves, checkboxes and breeding
            ' Session keys from the previous species do not carry over.
            ClearData()

            data.Rows.Clear()
            Dim temprow As DataRow = data.NewRow()
            For i As Integer = 0 To data.Columns.Count - 1
                temprow(i) = dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)(i)
            Next
            data.Rows.Add(temprow)

            ' Thousands separators for display, e.g. 1250000 becomes "1,250,000"; only the String
            ' copy in data is changed.
            data.Rows(0)("ExperienceTo100") = Format(CInt(data.Rows(0)("ExperienceTo100")), "#,##0")

            LoadListViewData(lvBasicData, data, "Number,Number,OldNumber,Type1,Type2,BreedingA,BreedingB", 0, 0)
            LoadListViewData(lvBasicData2, data, "ExperienceTo100,ExperienceTo100,MaleGender,FemaleGender,Height,Weight,Species", 0, 0)
            LoadListViewData(lvBasicData3, data, "HoldItem,HoldItem,Steps,EVHP,EVAtt,EVDef,EVSpA,EVSpD,EVSpeed", 0, 0)

            txtEvolution.Text = CStr(data.Rows(0)("Evolution"))
            LoadListViewData(lvStats, data, "HP,HP,Att,Def,SpA,SpD,Speed,Total", 0, 0)
            ' OrElse short-circuits, so the string comparison is never tried on a DBNull value.
            If data.Rows(0)("BlueShirt") Is DBNull.Value OrElse data.Rows(0)("BlueShirt") = "" Then
                txtBlueshirt.Text = "N/A - You may want to check Pokemon at the end of the Evolutionary chain."
            Else
                txtBlueshirt.Text = CStr(data.Rows(0)("BlueShirt").Trim)
            End If

            LoadPictures()

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The RS and RSShiny images are always requested. The FRLG boxes fall back to the RS images
    ''' when GetPokemonImage returns False for the FRLG set.
    ''' </summary>
    Private Sub LoadPictures()
        ' Set Pokemon pictures
        Try
            GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbRS.Image, "RS")
            GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbRSShiny.Image, "RSShiny")
            If GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbFRLG.Image, "FRLG") = False Then
                GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbFRLG.Image, "RS")
            End If
            If GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbFRLGShiny.Image, "FRLGShiny") = False Then
                GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbFRLGShiny.Image, "RSShiny")
            End If

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every per-species part of the form. Move checkboxes end up disabled until a move list
    ''' re-enables them, and the move and breeding Session keys are set to Nothing.
    ''' </summary>
    Private Sub ClearData()
        lvBasicData.Items.Clear()
        lvBasicData2.Items.Clear()
        lvBasicData3.Items.Clear()
        lvStats.Items.Clear()
        txtMove1.Text = ""
        txtMove2.Text = ""
        txtMove3.Text = ""
        txtMove4.Text = ""
        cbMove1.Checked = False
        cbMove2.Checked = False
        cbMove3.Checked = False
        cbMove4.Checked = False
        cbMove1.Enabled = False
        cbMove2.Enabled = False
        cbMove3.Enabled = False
        cbMove4.Enabled = False
        Session("BreedingMoves") = Nothing
        Session("ChooseMoves") = Nothing
        Session("Moves") = Nothing
    End Sub

    Private Sub txtHoldItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHoldItem.TextChanged
        TypeFind(cboHoldItem, txtHoldItem.Text)
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    ''' <summary>
    ''' Clamps the typed number to 1 through 389, e.g. "400" becomes "389" and "0" becomes "1".
    ''' Setting Text raises this handler again, and the second pass is in range. An empty box is
    ''' left alone so the user can clear it.
    ''' </summary>
    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        If GetIntDefault(numPokemon.Text) > 389 Then
            numPokemon.Text = CStr(389)
        ElseIf GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then
            numPokemon.Text = CStr(1)
        End If

        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub txtPersonality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPersonality.TextChanged
        If txtPersonality.Text = "" Then
            ' An empty personality box selects the first entry in the sorted list.
            cboPersonality.SelectedIndex = 0
        Else
            TypeFindPersonality(cboPersonality, txtPersonality.Text)
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Save Pokemon string & go to save form
        Dim personality As String = "Unknown"
        Dim HPType As String = ""
        ' The Hidden Power type is read from the move boxes before the " - type" suffix is split
        ' off the moves below.
        HPType = CheckHPType(txtMove1.Text, txtMove2.Text, txtMove3.Text, txtMove4.Text)

        If cboPersonality.Text <> "Unknown" Then
            ' Keeps only the name after ">", e.g. "Att(+) SpA(-)>Name" gives "Name"; any other
            ' choice is saved as "Unknown".
            personality = cboPersonality.Text.Split(CChar(">"))(1).Trim
        End If

        ' Splitting on " - " strips the " - type" suffix that SetHPType adds, so a move is saved as
        ' "Hidden Power" with its type kept separately.
        Dim temp As New PokemonContainer(cboPokemon.Text.Split(New String() {" - "}, StringSplitOptions.None)(0).Trim, CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), txtMove1.Text.Split(New String() {" - "}, StringSplitOptions.None)(0).Trim, txtMove2.Text.Split(New String() {" - "}, StringSplitOptions.None)(0).Trim, txtMove3.Text.Split(New String() {" - "}, StringSplitOptions.None)(0).Trim, txtMove4.Text.Split(New String() {" - "}, StringSplitOptions.None)(0).Trim, HPType, cboAbility.Text, personality, cboHoldItem.Text)

        ' The save dialog reads the container and the combo index from Session; both are set
        ' before the modal dialog opens.
        Session("SavePokemon") = temp
        Session("SelectedPokemon") = cboPokemon.SelectedIndex
        Dim frm As New Plan_Save
        frm.ShowDialog()
        frm.Dispose()

        ' In edit mode, once the save dialog returns, the other Pokemon list forms are refreshed,
        ' the edit key is cleared and this form closes.
        If Session("EditMyPokemon") IsNot Nothing Then
            UpdatePokemonBoxForms()
            UpdateViewMyPokemonForms()
            Session("EditMyPokemon") = Nothing
            Me.Close()
        End If
    End Sub

    Private Sub cmdMoveSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Session("ChooseMoves") = dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")
    End Sub

    Private Sub cmdViewStrWeak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewStrWeak.Click
        ' The species is passed as the combo index, the same row index used into dsPokemon.
        Session("SelectedPokemon") = cboPokemon.SelectedIndex
        StartNewForm(New Charts_StrWeak)
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        Session("SelectedPokemon") = cboPokemon.SelectedIndex
        StartNewForm(New Search_Location)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Clearing the key keeps the next form that opens from starting in edit mode.
        Session("EditMyPokemon") = Nothing
        Me.Close()
    End Sub

    Private Sub cmdHoldItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Test", MsgBoxStyle.Information)
    End Sub

    Private Sub cmdChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoose.Click
        ' The chooser gets the first space-separated word of the species combo text.
        Session("ChooseMoves") = cboPokemon.Text.Split(CChar(" "))(0)
        Dim frm As New Plan_Choose_Moves
        frm.ShowDialog()

        ' If the chooser leaves Session("Moves") unset, the move boxes keep their text. Only the
        ' first four entries are used, and a shorter list leaves the remaining boxes unchanged.
        If Session("Moves") IsNot Nothing Then
            ' Set the moves textboxes to be moves chosen
            Dim movelist As ArrayList = GetSplitData(CStr(Session("Moves")), False)

            For i As Integer = 0 To movelist.Count - 1
                If i = 0 Then
                    txtMove1.Text = CStr(movelist(i))
                ElseIf i = 1 Then
                    txtMove2.Text = CStr(movelist(i))
                ElseIf i = 2 Then
                    txtMove3.Text = CStr(movelist(i))
                ElseIf i = 3 Then
                    txtMove4.Text = CStr(movelist(i))
                End If
            Next

            'Reset the checkboxes - only egg moves and Hidden Power can be checked.
            cbMove1.Checked = False
            cbMove2.Checked = False
            cbMove3.Checked = False
            cbMove4.Checked = False

            If txtMove1.Text.EndsWith("*") OrElse txtMove1.Text.StartsWith("Hidden Power") Then cbMove1.Enabled = True Else cbMove1.Enabled = False
            If txtMove2.Text.EndsWith("*") OrElse txtMove2.Text.StartsWith("Hidden Power") Then cbMove2.Enabled = True Else cbMove2.Enabled = False
            If txtMove3.Text.EndsWith("*") OrElse txtMove3.Text.StartsWith("Hidden Power") Then cbMove3.Enabled = True Else cbMove3.Enabled = False
            If txtMove4.Text.EndsWith("*") OrElse txtMove4.Text.StartsWith("Hidden Power") Then cbMove4.Enabled = True Else cbMove4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Collects the checked moves, removes "*" from both ends of each, and checks them with
    ''' ValidateEgg before opening the chain finder.
    ''' </summary>
    Private Sub cmdFindChain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindChain.Click
        Dim moves As New ArrayList

        If cbMove1.Checked Then
            moves.Add(txtMove1.Text.Trim("*"c))
        End If

        If cbMove2.Checked Then
            moves.Add(txtMove2.Text.Trim("*"c))
        End If

        If cbMove3.Checked Then
            moves.Add(txtMove3.Text.Trim("*"c))
        End If

        If cbMove4.Checked Then
            moves.Add(txtMove4.Text.Trim("*"c))
        End If

        ' Hidden Power is looked up by its bare name, without the " - Type" its box shows.
        For i As Integer = 0 To moves.Count - 1
            If CStr(moves(i)).StartsWith("Hidden Power") Then moves(i) = "Hidden Power"
        Next

        If moves.Count = 0 Then
            MsgBox("Please put a check in the checkbox next to the move(s) you wish to find a chain for!" & Environment.NewLine & "Only egg moves and TMs are allowed to be checked.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' BreedingMoves is set before validation, so it stays set even when ValidateEgg returns
        ' False and the finder is not opened.
        Session("BreedingMoves") = moves
        Dim PokemonNumber As Integer = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))

        If ValidateEgg(moves) = False Then Exit Sub

        ' The finder gets the dex number from the row, not the combo index.
        Session("CurrentPokemon") = PokemonNumber
        StartNewForm(New Plan_Find_Chain)
    End Sub

#Region " Utility Functions "

    ''' <summary>
    ''' Automatically set the HPType if a pokemon has hidden power.
    ''' </summary>
    Private Function SetHPType(ByVal move As String, ByVal hptype As String) As String
        ' Only moves starting with "Hidden Power" change; any other move, including an empty one,
        ' is returned as it came in.
        Dim result As String = move
        If move.StartsWith("Hidden Power") Then
            result = move & " - " & hptype
        End If
        Return result
    End Function

    ''' <summary>
    ''' Get the Hidden Power type from the moves on the form
    ''' </summary>
    Private Function CheckHPType(ByVal move1 As String, ByVal move2 As String, ByVal move3 As String, ByVal move4 As String) As String
        ' The first box holding Hidden Power decides the type. "Hidden Power - Water" split on "-"
        ' gives " Water", trimmed to "Water". With no Hidden Power, the result is an empty string.
        Dim HPType As String = ""

        If move1.StartsWith("Hidden Power") Then
            HPType = move1.Split(CChar("-"))(1).Trim
        ElseIf move2.StartsWith("Hidden Power") Then
            HPType = move2.Split(CChar("-"))(1).Trim
        ElseIf move3.StartsWith("Hidden Power") Then
            HPType = move3.Split(CChar("-"))(1).Trim
        ElseIf move4.StartsWith("Hidden Power") Then
            HPType = move4.Split(CChar("-"))(1).Trim
        End If

        Return HPType
    End Function

    ''' <summary>
    ''' Check if the selected pokemon is an Egg or if Non-egg check if it's prior evolution can pass those moves to an egg; returns false if not - used to warn user if they check egg move checkbox wrongly.
    ''' </summary>
    Private Function ValidateEgg(ByVal moves As ArrayList) As Boolean
        ' An egg species passes at once. Otherwise the Evolution text is split on ">" and walked
        ' from the second-to-last piece back to the first, taking each piece's text before its
        ' first comma as a name. For "A, x > B, y > C" it checks B, then A. The first earlier
        ' species marked Egg = 1 decides the result on its own. Errors are logged and return True,
        ' so a failure never blocks the chain finder.
        Try
            If CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Egg")) = 1 Then Return True
            Dim evo As String = CStr(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Evolution"))
            Dim highestEvolution() As String = evo.Split(CChar(">"))
            Dim PokemonString As String = ""
            Dim temp As DataTable

            For i As Integer = (highestEvolution.Length - 2) To 0 Step -1
                PokemonString = ""

                Try
                    PokemonString = CStr(highestEvolution(i)).Split(CChar(","))(0).Trim
                Catch
                    Return True
                End Try

                Dim pokemonCommand As New OleDbCommand()
                pokemonCommand.CommandText = "Select * From Pokemon where Pokemon = @Pokemon"
                pokemonCommand.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = PokemonString
                temp = SelectData(pokemonCommand).Tables(0)

                ' If Prior pokemon is an egg - verify validity
                If CInt(temp.Rows(0)("Egg")) = 1 Then

                    Dim command As String = ""
                    Dim moveCommand As New OleDbCommand()
                    ' OleDb binds parameters by position, so @Number is added first to match its
                    ' place before the @MoveN placeholders in the final SQL.
                    moveCommand.Parameters.Add("@Number", OleDbType.Integer).Value = temp.Rows(0)("Number")
                    For j As Integer = 0 To moves.Count - 1
                        If j = moves.Count - 1 Then
                            ' Each move becomes one OR clause: it must be learnable by level, by
                            ' TM/HM, or as an egg move. The last clause has no trailing " or ".
                            command = command & "(Move = @Move" & j & " and (RS_Level > 0 or TM_HM = 'Y' or Egg_move = 'Y'))"
                        Else
                            command = command & "(Move = @Move" & j & " and (RS_Level > 0 or TM_HM = 'Y' or Egg_move = 'Y')) or "
                        End If
                        moveCommand.Parameters.Add("@Move" & j, OleDbType.VarChar).Value = moves(j)
                    Next

                    'This gets moves
                    moveCommand.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Number and (" & command & ")"
                    Dim movedata As DataTable = SelectData(moveCommand).Tables(0)

                    'This gets only distinct moves as some pokemon can learn move at different level etc. 
                    Dim myArray As ArrayList = New ArrayList()

                    myArray.Clear()
                    For j As Integer = 0 To movedata.Rows.Count - 1
                        If myArray.Contains(movedata.Rows(j)("Move")) = False Then myArray.Add(movedata.Rows(j)("Move"))
                    Next

                    ' Every requested move must come back once, so a count mismatch means at least
                    ' one move is missing. The missing moves are listed by checking each one
                    ' against the returned set.
                    If moves.Count <> myArray.Count Then
                        Dim data As String = ""
                        For j As Integer = 0 To moves.Count - 1
                            If myArray.Contains(moves(j)) = False Then data &= moves(j) & ", "
                        Next
                        data = data.Trim
                        ' Trim then Trim(",") remove the trailing ", ", e.g. "Surf, Fly, " becomes
                        ' "Surf, Fly".
                        data = data.Trim(CChar(","))
                        MsgBox("Move(s) " & data & " cannot be gotten by prior" & Environment.NewLine & "evolutions that hatch from eggs, and thus cannot be bred.", MsgBoxStyle.Critical)
                        Return False
                    Else
                        Return True
                    End If
                End If
            Next

            ' Reached when no earlier evolution is an egg species, or when the Evolution text has
            ' no ">", so nothing needs checking.
            Return True

        Catch ex As Exception
            LogError(ex)
            Return True
        End Try

    End Function

#End Region

End Class
