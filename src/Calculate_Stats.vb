' Builds a stat calculator form. The user picks a species and a personality and enters a level,
' IVs and EVs. The Calculate handler then looks up base stats and personality multipliers through
' parameterised OleDb queries and passes them to GetHPStat and GetNonHPStat. Results go into two
' one-row DataTables, which DisplayStats renders into two list views and a summary label, while
' TextChanged handlers clamp each box as it is typed. A timer runs from Load until Closing and
' periodically advances _PicMode to refresh the species picture; a successful calculation stores
' the IV table in Session and enables the Hidden Power button.
Imports System.Data.OleDb

Public Class Calculate_Stats
    Inherits BaseForm

#Region "Class Variables and Properties"
    ''' <summary>
    ''' Single-row table of the last calculated IVs plus their average formatted to one decimal;
    ''' refilled on each successful Calculate and stored in Session.
    ''' </summary>
    Private _tblIVs As DataTable
    ''' <summary>
    ''' Single-row table of the last calculated stats and their sum in Total; read by DisplayStats.
    ''' </summary>
    Private _tblStats As DataTable

    ''' <summary>
    ''' Raises PicChange every 2.5 seconds while the form is open.
    ''' </summary>
    Private WithEvents _timer As Timer

    ''' <summary>
    ''' Picture mode passed to GetPokemonImage; starts as "RS" in Load and is advanced by
    ''' GetPicMode.
    ''' </summary>
    Private _PicMode As String
#End Region

#Region "Procedures"

    Private Sub Calculate_Stats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            SetupForm()

            ' Columns added by name alone are String columns, so every value stored in these
            ' tables, including Avg and Total, is held as text.
            _tblIVs = New DataTable
            _tblIVs.Columns.Add("HP")
            _tblIVs.Columns.Add("Att")
            _tblIVs.Columns.Add("Def")
            _tblIVs.Columns.Add("SpA")
            _tblIVs.Columns.Add("SpD")
            _tblIVs.Columns.Add("Speed")
            _tblIVs.Columns.Add("Avg")

            _tblStats = New DataTable
            _tblStats.Columns.Add("HP")
            _tblStats.Columns.Add("Att")
            _tblStats.Columns.Add("Def")
            _tblStats.Columns.Add("SpA")
            _tblStats.Columns.Add("SpD")
            _tblStats.Columns.Add("Speed")
            _tblStats.Columns.Add("Total")

            ' With a 2500 ms interval, the first picture change comes one interval after load.
            _timer = New Timer
            _timer.Interval = 2500
            _timer.Start()

            _PicMode = "RS"

            ' The image lookups below index dsPokemon.Tables(0) by combo position, so they rely on
            ' the combo items matching that table's rows in order.
            If CheckLoad(dsPokemon) Then Database.LoadPokemonNames()

            LoadPokemonComboData(cboPokemon)
            ' Setting index 0 raises cboPokemon_SelectedIndexChanged, which loads the first
            ' picture.
            cboPokemon.SelectedIndex = 0

            Dim dt As DataTable

            dt = Database.SelectData("Select Personality From Personalities Order By Personality").Tables(0)

            LoadComboData(cboPersonality, dt, "Personality")
            cboPersonality.SelectedIndex = 0

            ' Each list view gets a zero-width leading column plus three 68-pixel stat columns;
            ' the loop below centres only columns 1 to 3.
            SetupListView(lvIV1, "|,HP,Att,Def", "0,68,68,68")
            SetupListView(lvIV2, "|,Sp Att,Sp Def,Speed", "0,68,68,68")

            For i As Integer = 1 To 3
                lvIV1.Columns(i).TextAlign = HorizontalAlignment.Center
                lvIV2.Columns(i).TextAlign = HorizontalAlignment.Center
            Next
        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub Calculate_Stats_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Stopping the timer keeps Tick from running PicChange against a closing form.
        _timer.Stop()

    End Sub

    Private Sub tbLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLevel.Scroll

        ' Writing the text raises Level_Changed, which applies the 1 to 100 clamp.
        numLevel.Text = tbLevel.Value

    End Sub

    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged

        Dim p As Integer

        Try
            ' Requires a "#" in the item text; without one the index 1 lookup throws, the error is
            ' logged and the timer is stopped, which ends the picture rotation.
            p = cboPokemon.Text.Split("#")(1)

            ' Retries with the next mode from GetPicMode until GetPokemonImage reports success for
            ' the species number in the matching dsPokemon row.
            Do Until GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbPokemon.Image, _PicMode)

                GetPicMode(_PicMode)

            Loop
        Catch ex As Exception
            LogError(ex)
            _timer.Stop()
        End Try

    End Sub

    Private Sub PicChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timer.Tick

        Dim p As Integer

        Try
            ' Advances the mode first so each tick shows a different picture style, then moves
            ' through further modes if that one yields no image.
            GetPicMode(_PicMode)

            p = cboPokemon.Text.Split("#")(1)

            Do Until GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbPokemon.Image, _PicMode)

                GetPicMode(_PicMode)

            Loop
        Catch ex As Exception
            LogError(ex)
            _timer.Stop()
        End Try

    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged

        TypeFind(cboPokemon, txtPokemon.Text)

    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged

        ' Clamps the number to 1 through 389, so 400 becomes 389 and 0 becomes 1; an empty box is
        ' left empty rather than forced to 1.
        If GetIntDefault(numPokemon.Text) > 389 Then
            numPokemon.Text = 389
        ElseIf GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then
            numPokemon.Text = 1
        End If

        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))

    End Sub

    Private Sub txtPersonality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPersonality.TextChanged

        TypeFind(cboPersonality, txtPersonality.Text)

    End Sub

    Private Sub IV_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles numHP.TextChanged, numAtt.TextChanged, numDef.TextChanged, numSpA.TextChanged, numSpD.TextChanged, numSpeed.TextChanged

        ' Only an upper cap is applied, so 45 becomes 31. Setting Text here raises this handler
        ' again, which then finds the value in range.
        If GetIntDefault(CType(sender, TextBox).Text) > 31 Then CType(sender, TextBox).Text = 31

    End Sub

    Private Sub EV_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles numEVHP.TextChanged, numEVAtt.TextChanged, numEVDef.TextChanged, numEVSpA.TextChanged, numEVSpD.TextChanged, numEVSpeed.TextChanged

        ' Caps the edited box at 255. While AboveMaxEVs still reports the six EVs over its limit,
        ' only the box just edited is lowered one step at a time, so the other boxes keep their
        ' values.
        If GetIntDefault(CType(sender, TextBox).Text) > 255 Then CType(sender, TextBox).Text = 255
        Do While AboveMaxEVs(GetIntDefault(numEVHP.Text), GetIntDefault(numEVAtt.Text), GetIntDefault(numEVDef.Text), GetIntDefault(numEVSpeed.Text), GetIntDefault(numEVSpA.Text), GetIntDefault(numEVSpD.Text))
            CType(sender, TextBox).Text -= 1
        Loop

        ' The total is recomputed after any reduction so it matches the boxes.
        txtTotalEV.Text = GetIntDefault(numEVHP.Text) + GetIntDefault(numEVAtt.Text) + GetIntDefault(numEVDef.Text) + GetIntDefault(numEVSpeed.Text) + GetIntDefault(numEVSpA.Text) + GetIntDefault(numEVSpD.Text)

    End Sub

    Private Sub Level_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles numLevel.TextChanged

        ' Same clamp pattern as the species number: 150 becomes 100, 0 becomes 1, and empty stays
        ' empty for Calculate to reject.
        If GetIntDefault(numLevel.Text) > 100 Then
            numLevel.Text = 100
        ElseIf GetIntDefault(numLevel.Text) < 1 And numLevel.Text <> "" Then
            numLevel.Text = 1
        End If

    End Sub

    ''' <summary>
    ''' One KeyPress handler serves all fourteen numeric boxes; each key event is handed to
    ''' CheckNumeric.
    ''' </summary>
    Private Sub NumericUpDown_MinValue(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numPokemon.KeyPress, numHP.KeyPress, numAtt.KeyPress, numDef.KeyPress, numSpA.KeyPress, numSpD.KeyPress, numSpeed.KeyPress, numLevel.KeyPress, numEVHP.KeyPress, numEVAtt.KeyPress, numEVDef.KeyPress, numEVSpA.KeyPress, numEVSpD.KeyPress, numEVSpeed.KeyPress
        CheckNumeric(e)
    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        Dim level As Integer

        Dim HPBase As Integer
        Dim AttBase As Integer
        Dim DefBase As Integer
        Dim SpABase As Integer
        Dim SpDBase As Integer
        Dim SpeedBase As Integer

        Dim HPIV As Integer
        Dim AttIV As Integer
        Dim DefIV As Integer
        Dim SpAIV As Integer
        Dim SpDIV As Integer
        Dim SpeedIV As Integer

        Dim HPEV As Integer
        Dim AttEV As Integer
        Dim DefEV As Integer
        Dim SpAEV As Integer
        Dim SpDEV As Integer
        Dim SpeedEV As Integer

        Dim AttPerson As Double
        Dim DefPerson As Double
        Dim SpAPerson As Double
        Dim SpDPerson As Double
        Dim SpeedPerson As Double

        Dim dt As DataTable
        Dim dtPerson As DataTable
        Dim comm As OleDbCommand

        Dim HP As Integer
        Dim Att As Integer
        Dim Def As Integer
        Dim SpA As Integer
        Dim SpD As Integer
        Dim Speed As Integer

        Dim dr As DataRow

        Try
            ' Level and all six IVs are required, while EV boxes may be blank and are read through
            ' GetIntDefault.
            If numLevel.Text = "" OrElse GetIntDefault(numLevel.Text) < 1 Then
                MsgBox("Invalid level specified!", MsgBoxStyle.Critical)
                numLevel.Focus()
                Exit Sub
            End If

            If numHP.Text = "" Or numAtt.Text = "" Or numDef.Text = "" _
              Or numSpA.Text = "" Or numSpD.Text = "" Or numSpeed.Text = "" Then
                MsgBox("Please provide ALL IVs!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Old results are cleared and Hidden Power is disabled before any lookup, so a failure
            ' below leaves no stale results on screen and the button stays off.
            _tblIVs.Rows.Clear()
            _tblStats.Rows.Clear()
            lvIV1.Items.Clear()
            lvIV2.Items.Clear()
            cmdHiddenPower.Enabled = False

            comm = New OleDbCommand

            comm.CommandText = "Select HP, Att, Def, Speed, SpA, SpD From Pokemon Where Pokemon = @Pokemon"
            ' The species key is the text before the first space of the combo item.
            comm.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = cboPokemon.Text.Split(" ")(0)

            dt = Database.SelectData(comm).Tables(0)

            comm = New OleDbCommand

            comm.CommandText = "Select Att, Def, Speed, SpA, SpD From Personalities Where Personality = @Personality"
            comm.Parameters.Add("@Personality", OleDbType.VarChar).Value = cboPersonality.Text

            dtPerson = Database.SelectData(comm).Tables(0)

            HPIV = CInt(numHP.Text)
            AttIV = GetIntDefault(numAtt.Text)
            DefIV = GetIntDefault(numDef.Text)
            SpeedIV = GetIntDefault(numSpeed.Text)
            SpAIV = GetIntDefault(numSpA.Text)
            SpDIV = GetIntDefault(numSpD.Text)
            HPEV = GetIntDefault(numEVHP.Text)
            AttEV = GetIntDefault(numEVAtt.Text)
            DefEV = GetIntDefault(numEVDef.Text)
            SpeedEV = GetIntDefault(numEVSpeed.Text)
            SpAEV = GetIntDefault(numEVSpA.Text)
            SpDEV = GetIntDefault(numEVSpD.Text)

            ' Rows(0) throws if the species or personality has no match; the Catch logs it and the
            ' cleared results stay empty.
            HPBase = CInt(dt.Rows(0)("HP"))
            AttBase = CInt(dt.Rows(0)("Att"))
            DefBase = CInt(dt.Rows(0)("Def"))
            SpeedBase = CInt(dt.Rows(0)("Speed"))
            SpABase = CInt(dt.Rows(0)("SpA"))
            SpDBase = CInt(dt.Rows(0)("SpD"))

            ' Personality values are read as Double multipliers for GetNonHPStat; HP takes no
            ' personality factor.
            AttPerson = CDbl(dtPerson.Rows(0)("Att"))
            DefPerson = CDbl(dtPerson.Rows(0)("Def"))
            SpeedPerson = CDbl(dtPerson.Rows(0)("Speed"))
            SpAPerson = CDbl(dtPerson.Rows(0)("SpA"))
            SpDPerson = CDbl(dtPerson.Rows(0)("SpD"))

            level = GetIntDefault(numLevel.Text)

            HP = GetHPStat(HPBase, HPIV, HPEV, level)
            Att = GetNonHPStat(AttBase, AttIV, AttEV, level, AttPerson)
            Def = GetNonHPStat(DefBase, DefIV, DefEV, level, DefPerson)
            Speed = GetNonHPStat(SpeedBase, SpeedIV, SpeedEV, level, SpeedPerson)
            SpA = GetNonHPStat(SpABase, SpAIV, SpAEV, level, SpAPerson)
            SpD = GetNonHPStat(SpDBase, SpDIV, SpDEV, level, SpDPerson)

            dr = _tblStats.NewRow
            dr("HP") = HP
            dr("Att") = Att
            dr("Def") = Def
            dr("SpA") = SpA
            dr("SpD") = SpD
            dr("Speed") = Speed
            ' Total is the plain sum of the six stats.
            dr("Total") = HP + Att + Def + SpA + SpD + Speed
            _tblStats.Rows.Add(dr)

            dr = _tblIVs.NewRow
            dr("HP") = HPIV
            dr("Att") = AttIV
            dr("Def") = DefIV
            dr("SpA") = SpAIV
            dr("SpD") = SpDIV
            dr("Speed") = SpeedIV
            ' Average IV to one decimal: for example, 31, 31, 31, 31, 31 and 0 sum to 155, and 155
            ' / 6 = 25.833..., which is shown as 25.8.
            dr("Avg") = Format((HPIV + AttIV + DefIV + SpAIV + SpDIV + SpeedIV) / 6, "#0.0")
            _tblIVs.Rows.Add(dr)
            ' Enabled only once both result rows have been added.
            cmdHiddenPower.Enabled = True
            DisplayStats()
            ' The HiddenPower session key receives the IV table only after a complete, successful
            ' calculation.
            Session("HiddenPower") = _tblIVs
        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub DisplayStats()

        ' The first field of each list fills the zero-width leading column, so only Att/Def or
        ' SpA/SpD/Speed plus HP are visible.
        LoadListViewData(lvIV1, _tblStats, "HP,HP,Att,Def", 0, 0)
        LoadListViewData(lvIV2, _tblStats, "HP,SpA,SpD,Speed", 0, 0)
        ' Reads row 0 of both tables, so this must only run after Calculate has added one row to
        ' each.
        lblAvg.Text = "Total Stats: " & _tblStats.Rows(0)("Total") & Environment.NewLine & "Average IV: " & _tblIVs.Rows(0)("Avg")

    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click

        Try
            lvIV1.Items.Clear()
            lvIV2.Items.Clear()
            cmdHiddenPower.Enabled = False

            ' Only controls placed directly on the form are visited, so controls inside containers
            ' keep their values. Clearing text boxes raises their TextChanged handlers, which all
            ' accept empty text.
            For i As Integer = 0 To Me.Controls.Count - 1
                If TypeOf Me.Controls(i) Is ComboBox Then
                    CType(Me.Controls(i), ComboBox).SelectedIndex = 0
                ElseIf TypeOf Me.Controls(i) Is NumericUpDown Then
                    CType(Me.Controls(i), NumericUpDown).Value = CType(Me.Controls(i), NumericUpDown).Minimum
                ElseIf TypeOf Me.Controls(i) Is TextBox Then
                    CType(Me.Controls(i), TextBox).Text = ""
                End If
            Next
        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub cmdHiddenPower_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHiddenPower.Click

        ' Opens the Hidden Power calculator; the button is enabled only after a successful
        ' calculation.
        StartNewForm(New Calculate_Hidden_Power)

    End Sub

#End Region

End Class
