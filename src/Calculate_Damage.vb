' Computes a damage range for one attack between two Pokémon and shows it beside the defender's HP
' in a one-row list view. Selection handlers keep the move list, the power box and the shared
' _MoveType field current as the attacker, move and weather change, and a timer keeps swapping
' both sprites. On Calculate, GetAtt and GetDef build effective stats from database base stats,
' IVs, EVs, level and nature, and a chain of Get* functions each return one multiplier. That chain
' runs in a fixed order because GetAtt and GetDef can uncheck boxes or reset combos that later
' getters read.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Pokemon3._0.Common

Partial Public Class Calculate_Damage
    Inherits BaseForm

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on PicChange attaches to whatever Timer is
    ''' assigned here in the Load handler.
    ''' </summary>
    Private WithEvents _timer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Sprite mode passed to GetPokemonImage and GetPicMode; the load handler seeds it and the
    ''' image-loading routines pass it on each attempt.
    ''' </summary>
    Private _PicMode As String
    ''' <summary>
    ''' Type of the selected move as used by the calculation; it differs from the stored move type
    ''' only for Weather Ball. It is written by the move and weather handlers and read by isPhysical
    ''' and by most multiplier functions.
    ''' </summary>
    Private _MoveType As String

    ''' <summary>
    ''' Startup order matters: _PicMode is set before the Pokémon combos get SelectedIndex = 0,
    ''' because that assignment raises their change handlers, which load images with the current
    ''' mode.
    ''' </summary>
    Private Sub Calculate_Damage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            If CheckLoad(dsPokemon) Then LoadPokemonNames()
            _timer = New System.Windows.Forms.Timer
            ' A tick every 2.5 seconds runs PicChange, which reloads both sprites.
            _timer.Interval = 2500
            _timer.Start()
            _PicMode = "RS"
            Dim i As Integer
            LoadPokemonComboData(cboPokemon)
            ' Raises cboPokemon_SelectedIndexChanged, which loads the attacker's image, moves and
            ' abilities.
            cboPokemon.SelectedIndex = 0
            LoadPokemonComboData(cboPokemon2)
            cboPokemon2.SelectedIndex = 0
            cboPersonality.SelectedIndex = 1
            cboPersonality2.SelectedIndex = 1
            ' "None" goes in before the item list so that index 0 always means no held item.
            cboHoldItem.Items.Add("None")
            LoadHoldItemsComboData(cboHoldItem)
            cboHoldItem.SelectedIndex = 0
            cboHoldItem2.Items.Add("None")
            LoadHoldItemsComboData(cboHoldItem2)
            cboHoldItem2.SelectedIndex = 0
            ' Index 6 is also the value GetDef resets the defence stage to for Hyper Cutter.
            cboAttStage.SelectedIndex = 6
            cboDefStage.SelectedIndex = 6
            cboWeather.SelectedIndex = 0
            ' The first column is given width 0, so only the three named columns show; the loop
            ' then centres every column.
            SetupListView(lvCalc, "|,Defender HP,Min Damage,Max Damage", "0,100,100,100")
            For i = 0 To lvCalc.Columns.Count - 1
                lvCalc.Columns(i).TextAlign = HorizontalAlignment.Center
            Next
        Catch ex As Exception
            LogError(ex)
        End Try
	End Sub

    ''' <summary>
    ''' Stops the sprite timer so PicChange does not tick after the form is closing.
    ''' </summary>
    Private Sub Calculate_Damage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        _timer.Stop()
    End Sub

    Private Sub cboWeather_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboWeather.SelectedIndexChanged
        ' Runs whenever the weather changes, including the reset GetDef makes for Cloud Nine and
        ' Air Lock.
        pbWeather.Image = GetWeatherImage(cboWeather.Text)

        ' Mirrors the Weather Ball rule in cboMoves_SelectedIndexChanged so the power and type
        ' follow whichever of move or weather changes last.
        If cboMoves.Text = "Weather Ball" Then
            ' Resets to the move's own type first, so going back to no weather (or to any weather
            ' not listed below) undoes an earlier override.
            _MoveType = GetMoveType(cboMoves.Text)
            ' Index 0 is the no-weather entry; any other entry doubles the power from 50 to 100.
            If cboWeather.SelectedIndex > 0 Then
                txtAP.Text = 100
            Else
                txtAP.Text = 50
            End If

            If cboWeather.Text = "Rain Dance" Then
                _MoveType = "Water"
            ElseIf cboWeather.Text = "Sunny Day" Then
                _MoveType = "Fire"
            ElseIf cboWeather.Text = "Hail" Then
                _MoveType = "Ice"
            ElseIf cboWeather.Text = "Sandstorm" Then
                _MoveType = "Rock"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the attacker's sprite, then its move list and abilities.
    ''' </summary>
    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles cboPokemon.SelectedIndexChanged
        Try
            GoTo Load
GetPic:
            GetPicMode(_PicMode)
Load:
            ' The combo index is used as a row index into dsPokemon, so the combo must list the
            ' table rows in the same order. When GetPokemonImage returns False, GetPicMode is
            ' called with the mode and the load is retried.
            If Not GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbAtt.Image, _PicMode) Then GoTo GetPic
            ' Only the attacker's sprite is mirrored; the defender's is shown as loaded.
            pbAtt.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)

            ' LoadMoves ends by selecting the first move, which in turn sets the power box and
            ' _MoveType.
            LoadMoves()
            LoadAbilities(cboAbility, cboPokemon.SelectedIndex)

        Catch ex As Exception
            LogError(ex)
            _timer.Stop()
        End Try

    End Sub

    Private Sub cboPokemon2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
     Handles cboPokemon2.SelectedIndexChanged
        Try
            ' The split needs a "#" in the combo text; without one the indexing raises and the
            ' catch below logs it and stops the timer.
            Dim number As Integer = (cboPokemon2.Text.Split("#"))(1)
            GoTo Load
GetPic:
            GetPicMode(_PicMode)
Load:
            If Not GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon2.SelectedIndex)("Number")), pbDef.Image, _PicMode) Then GoTo GetPic

            LoadAbilities(cboAbility2, cboPokemon2.SelectedIndex)

        Catch ex As Exception
            LogError(ex)
            _timer.Stop()
        End Try

    End Sub

    ''' <summary>
    ''' On each timer tick, calls GetPicMode once with the current mode, then reloads both sprites
    ''' with the same retry loop the selection handlers use.
    ''' </summary>
    Private Sub PicChange(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick

        Dim number As Integer
        GetPicMode(_PicMode)
        number = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))
        GoTo Load1
GetPic1:
        GetPicMode(_PicMode)
Load1:
        If Not GetPokemonImage(number, pbAtt.Image, _PicMode) Then GoTo GetPic1

        ' Reads both combos' selected rows, so both must have a selection by the time the timer
        ' first fires.
        number = CInt(dsPokemon.Tables(0).Rows(cboPokemon2.SelectedIndex)("Number"))
        GoTo Load2
GetPic2:
        GetPicMode(_PicMode)
Load2:
        If Not GetPokemonImage(number, pbDef.Image, _PicMode) Then GoTo GetPic2

        ' The flip sits in its own empty Try, so any exception it raises is discarded and the tick
        ' ends quietly.
        Try
            pbAtt.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        Catch ex As Exception

        End Try

    End Sub

#Region " Loads "

    ''' <summary>
    ''' Fills the move combo for the attacker's Pokémon with every move it learns whose AP is 0 or
    ''' more.
    ''' </summary>
    Private Sub LoadMoves()

        Dim dt As DataTable
        Dim cmd As OleDbCommand

        cboMoves.Items.Clear()

        Dim number As Integer = CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number"))

        cmd = New OleDbCommand
        cmd.CommandText = "Select Move From Moves Where AP >= 0 and Move in (Select Move From PokeMoves Where [Number] = @Number)"
        cmd.Parameters.Add("@Number", OleDbType.Integer).Value = number
        dt = SelectData(cmd).Tables(0)
        LoadComboData(cboMoves, dt, "Move")

        cmd = New OleDbCommand
        ' A second query only tests whether this Pokémon learns Hidden Power.
        cmd.CommandText = "Select Distinct Move From PokeMoves Where [Number] = @Number and Move = @Move"
        cmd.Parameters.Add("@Number", OleDbType.Integer).Value = number
        cmd.Parameters.Add("@Move", OleDbType.VarChar).Value = "Hidden Power"
        dt = SelectData(cmd).Tables(0)

        ' When it does, the plain entry is swapped for one "Hidden Power - <Type>" entry per type;
        ' these all get power 70 in the move handler.
        If dt.Rows.Count > 0 Then
            cboMoves.Items.Remove("Hidden Power")
            LoadHiddenPowers()
        End If

        ' Raises cboMoves_SelectedIndexChanged. If the query returned no moves, this throws, and
        ' the exception reaches the calling handler's catch.
        cboMoves.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Takes the type list from the first column of StrengthWeaknessChart, the same table GetEFF
    ''' uses for matchups.
    ''' </summary>
    Private Sub LoadHiddenPowers()

        Dim dt As DataTable
        Dim cmd As OleDbCommand

        cmd = New OleDbCommand
        cmd.CommandText = "Select Type From StrengthWeaknessChart"
        dt = SelectData(cmd).Tables(0)
        For i As Integer = 0 To dt.Rows.Count - 1
            cboMoves.Items.Add("Hidden Power - " & dt.Rows(i)(0))
        Next

    End Sub

#End Region

#Region " Find As Types "

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    ''' <summary>
    ''' Keeps the number box within 1 to 389, then searches the combo by that number. Writing Text
    ''' raises this handler again, and the second pass finds an in-range value.
    ''' </summary>
    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        Dim num As Integer = GetIntDefault(numPokemon.Text)
        If num > 389 Then
            numPokemon.Text = 389
        Else
            num = GetIntDefault(numPokemon.Text)
            ' The empty-text check lets the box be cleared without being forced back to 1.
            If num < 1 AndAlso numPokemon.Text <> "" Then
                numPokemon.Text = 1
            End If
        End If
        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub txtPokemon2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon2.TextChanged
        TypeFind(cboPokemon2, txtPokemon2.Text)
    End Sub

    Private Sub numPokemon2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon2.TextChanged
        Dim num As Integer = GetIntDefault(numPokemon2.Text)
        If num > 389 Then
            numPokemon2.Text = 389
        Else
            num = GetIntDefault(numPokemon2.Text)
            If num < 1 AndAlso numPokemon2.Text <> "" Then
                numPokemon2.Text = 1
            End If
        End If
        TypeFind(cboPokemon2, GetIntDefault(numPokemon2.Text))
    End Sub

    Private Sub txtHoldItem_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtHoldItem.TextChanged
        TypeFind(cboHoldItem, txtHoldItem.Text)
    End Sub

    Private Sub txtHoldItem2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtHoldItem2.TextChanged
        TypeFind(cboHoldItem2, txtHoldItem2.Text)
    End Sub

    Private Sub txtMove_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtMove.TextChanged
        TypeFind(cboMoves, txtMove.Text)
    End Sub

#End Region

    ''' <summary>
    ''' Sets the power box and _MoveType for the chosen move. Writing txtAP also runs
    ''' txtAP_TextChanged, which caps the value at 255.
    ''' </summary>
    Private Sub cboMoves_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMoves.SelectedIndexChanged
        If cboMoves.Text.StartsWith("Hidden Power") Then
            txtAP.Text = "70"
        Else
            Dim dt As DataTable
            Dim cmd As OleDbCommand

            cmd = New OleDbCommand
            cmd.CommandText = "Select AP From Moves Where Move = @Move"
            cmd.Parameters.Add("@Move", OleDbType.VarChar).Value = cboMoves.Text
            dt = SelectData(cmd).Tables(0)
            ' Takes AP from the first matching Moves row; a move name with no row makes this
            ' indexing throw.
            txtAP.Text = dt.Rows(0)(0)
        End If

        _MoveType = GetMoveType(cboMoves.Text)

        ' Weather Ball power and type depend on weather; the same rule in the weather handler
        ' keeps the two in sync.
        If cboMoves.Text = "Weather Ball" Then
            If cboWeather.SelectedIndex > 0 Then
                txtAP.Text = 100
            Else
                txtAP.Text = 50
            End If

            If cboWeather.Text = "Rain Dance" Then
                _MoveType = "Water"
            ElseIf cboWeather.Text = "Sunny Day" Then
                _MoveType = "Fire"
            ElseIf cboWeather.Text = "Hail" Then
                _MoveType = "Ice"
            ElseIf cboWeather.Text = "Sandstorm" Then
                _MoveType = "Rock"
            End If

        End If

    End Sub

    Private Sub EV_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles numEVAtt.TextChanged, numEVDef.TextChanged, _
    numEVHP.TextChanged, numEVSpA.TextChanged, numEVSpD.TextChanged
        ' EVs are capped at 255. Resetting Text re-raises this handler once, and that pass is a
        ' no-op.
        If GetIntDefault(CType(sender, TextBox).Text) > 255 Then
            CType(sender, TextBox).Text = 255
        End If
    End Sub

    Private Sub txtAP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAP.KeyPress
        CheckNumeric(e)
    End Sub

    Private Sub txtAP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAP.TextChanged
        If GetIntDefault(txtAP.Text) > 255 Then
            txtAP.Text = 255
        End If
    End Sub

    Private Sub IV_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles numAtt.TextChanged, numDef.TextChanged, _
    numHP.TextChanged, numSpA.TextChanged, numSpD.TextChanged
        ' IVs are capped at 31, by the same re-entrant reset as the EV handler.
        If GetIntDefault(CType(sender, TextBox).Text) > 31 Then
            CType(sender, TextBox).Text = 31
        End If
    End Sub

    Private Sub NumericUpDown_MinValue(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numPokemon.KeyPress, _
numLevel.KeyPress, numLevel2.KeyPress, numAtt.KeyPress, numDef.KeyPress, numEVAtt.KeyPress, numEVDef.KeyPress, _
numEVHP.KeyPress, numEVSpA.KeyPress, numEVSpD.KeyPress, numHP.KeyPress, numSpA.KeyPress, numSpD.KeyPress
        CheckNumeric(e)
    End Sub

    Private Sub numLevel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLevel.TextChanged
        ' A level above 100 is replaced with 0 rather than with 100.
        If GetIntDefault(numLevel.Text) > 100 Then
            numLevel.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Validates the inputs, gathers every factor, computes minimum and maximum damage, and shows
    ''' them next to the defender's maximum HP.
    ''' </summary>
    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        Try

            If numLevel.Text = "" Then
                MsgBox("Please provide a level for the attacking Pokemon!", MsgBoxStyle.Critical)
                numLevel.Focus()
                Exit Sub
            ElseIf numLevel2.Text = "" Then
                MsgBox("Please provide a level for the defending Pokemon!", MsgBoxStyle.Critical)
                numLevel2.Focus()
                Exit Sub
            ElseIf numHP.Text = "" Or numAtt.Text = "" Or numDef.Text = "" Or numSpA.Text = "" Or numSpD.Text = "" Then
                MsgBox("Please provide ALL applicable IVs for both attacking and defending Pokemon!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            lvCalc.Items.Clear()

            Dim level As Integer = CInt(numLevel.Text)
            Dim power As Integer = CInt(txtAP.Text)

            ' Keep this call order. GetAtt may uncheck Burned before GetBurn reads it. GetDef may
            ' uncheck Critical Hit before GetAttNum, GetDefNum, GetEFF and GetCritical read it,
            ' and it may reset the defence stage and weather before GetDefNum and GetWeather read
            ' them.
            Dim att As Integer = GetAtt()
            Dim def As Integer = GetDef()
            Dim attnum As Double = GetAttNum()
            Dim defnum As Double = GetDefNum()
            Dim stab As Double = GetSTAB()
            Dim eff As Double = GetEFF()
            Dim item As Double = GetItem()
            Dim weather As Double = GetWeather()
            ' Dig, fly and the defender-ability factor can be 0, and any zero makes both damage
            ' values 0.
            Dim pursuit As Integer = GetPursuit()
            Dim dig As Integer = GetDig()
            Dim fly As Integer = GetFly()
            Dim ability As Double = GetAbility()
            Dim minimize As Integer = GetMinimize()
            Dim burn As Double = GetBurn()
            Dim light As Double = GetLight()
            Dim reflect As Double = GetReflect()
            Dim mud As Double = GetMud()
            Dim water As Double = GetWater()
            Dim sde As Integer = GetSelfDestructExplosion()
            Dim critical As Integer = GetCritical()

            ' Uses floating division throughout, and the base term is capped at 997 before adding
            ' 2. Example: level 50, att 100, power 80, def 100, stage factors 1 gives
            ' (22*100*80/100)/50 = 35.2, then 37.2. With every other factor 1, the Integer
            ' assignment rounds this to 32 for the minimum (37.2 times the constant) and 37 for
            ' the maximum.
            Dim minDamage As Integer = (Math.Min(((((2 * level / 5 + 2) * (att * attnum) * power) / (def * defnum)) / 50), _
            997) + 2) * stab * eff * 0.8509803921568627 * item * weather * pursuit * dig * fly * minimize * critical * ability * _
            burn * light * reflect * mud * water * sde

            ' Identical to the minimum except that the random-range factor is 1, so the two values
            ' bound the result.
            Dim maxDamage As Integer = (Math.Min(((((2 * level / 5 + 2) * (att * attnum) * power) / (def * defnum)) / 50), _
            997) + 2) * stab * eff * 1 * item * weather * pursuit * dig * fly * minimize * critical * ability * _
            burn * light * reflect * mud * water * sde

            Dim dtDef As DataTable
            Dim dtCalc As DataTable
            Dim cmd As OleDbCommand
            cmd = New OleDbCommand
            cmd.CommandText = "Select HP, Att, Def, Speed, SpA, SpD From Pokemon Where Pokemon = @Pokemon"
            ' The Pokémon name is taken as the text before the first space in the combo entry;
            ' GetAtt, GetDef, GetSTAB and GetEFF rely on the same rule.
            cmd.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = cboPokemon2.Text.Split(" ")(0)
            dtDef = SelectData(cmd).Tables(0)

            Dim hp As Integer = dtDef.Rows(0)("HP")
            Dim ivhp As Integer = CInt(numHP.Text)
            Dim evhp As Integer = GetIntDefault(numEVHP.Text)

            ' Defender maximum HP from its base HP, the shared HP IV box, the HP EV box and the
            ' defender's level.
            Dim hp2 As Integer = GetHPStat(hp, ivhp, evhp, CInt(numLevel2.Text))

            dtCalc = New DataTable
            dtCalc.Columns.Add("Defender HP")
            dtCalc.Columns.Add("Min Damage")
            dtCalc.Columns.Add("Max Damage")
            Dim dr As DataRow = dtCalc.NewRow
            dr(0) = CInt(hp2)
            dr(1) = CInt(minDamage)
            dr(2) = CInt(maxDamage)
            dtCalc.Rows.Add(dr)
            ' Four names for four list-view columns; the zero-width first column is also fed
            ' Defender HP.
            LoadListViewData(lvCalc, dtCalc, "Defender HP,Defender HP,Min Damage,Max Damage", 0, 0)

        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the attacker's effective Attack for physical move types, or Special Attack
    ''' otherwise, with item, ability and Intimidate adjustments applied to the integer result.
    ''' </summary>
    Private Function GetAtt() As Integer

        Dim dt As DataTable
        Dim cmd As OleDbCommand

        cmd = New OleDbCommand
        cmd.CommandText = "Select HP, Att, Def, Speed, SpA, SpD From Pokemon Where Pokemon = @Pokemon"
        cmd.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = cboPokemon.Text.Split(" ")(0)
        dt = SelectData(cmd).Tables(0)

        Dim att As Integer
        Dim ability As Double
        Dim item As String

        ' Nature multiplier, passed to GetNonHPStat; text other than these three options leaves it
        ' at 0.
        If cboPersonality.Text = "Positive" Then
            ability = 1.1
        ElseIf cboPersonality.Text = "Neutral" Then
            ability = 1
        ElseIf cboPersonality.Text = "Negative" Then
            ability = 0.9
        End If

        ' Unchecks Burned on the form itself, so the later GetBurn call already sees it cleared.
        If cboAbility.Text = "Water Veil" AndAlso clbAtt.CheckedItems.Contains("Burned") Then
            MsgBox("Attacker's Water Veil prevents Burn!", MsgBoxStyle.Information)
            For index As Integer = 0 To clbAtt.Items.Count - 1
                If clbAtt.Items(index) = "Burned" Then clbAtt.SetItemCheckState(index, CheckState.Unchecked)
            Next
        End If

        If CBool(isPhysical(_MoveType)) Then

            Dim statatt As Integer = dt.Rows(0)("Att")
            Dim iv As Integer = GetIntDefault(numAtt.Text)
            Dim ev As Integer = GetIntDefault(numEVAtt.Text)
            Dim level As Integer = GetIntDefault(numLevel.Text)

            ' Each later multiplication converts back to Integer, so rounding happens after every
            ' step. For example, 101 * 1.5 = 151.5 is stored as 152.
            att = GetNonHPStat(statatt, iv, ev, level, ability)

            item = cboHoldItem.Text
            Select Case item
                Case "Thick Club"
                    ' Thick Club doubles Attack only for the two Pokémon named here; Choice Band
                    ' gives 1.5 to any holder.
                    If cboPokemon.Text.Split(" ")(0) = "Marowak" Or cboPokemon.Text.Split(" ")(0) = "Cubone" Then
                        If CBool(isPhysical(_MoveType)) Then
                            att = att * 2
                        End If
                    End If
                Case "Choice Band"
                    If CBool(isPhysical(_MoveType)) Then
                        att *= 1.5
                    End If
            End Select

            If cboAbility.Text = "Hustle" AndAlso CBool(isPhysical(_MoveType)) Then
                att = att * 1.5
            ElseIf (cboAbility.Text = "Huge Power" Or cboAbility.Text = "Pure Power") AndAlso CBool(isPhysical(_MoveType)) Then
                att = att * 2
            End If

            ' Intimidate applies only when the defender has it and its "Ability Active" box is
            ' checked.
            If cboAbility2.Text = "Intimidate" Then
                If clbDef.CheckedItems.Contains("Ability Active") Then
                    If CBool(isPhysical(_MoveType)) Then att = att * 0.5
                End If
            End If

        Else

            Dim statatt As Integer = dt.Rows(0)("SpA")
            Dim iv As Integer = GetIntDefault(numSpA.Text)
            Dim ev As Integer = GetIntDefault(numEVSpA.Text)
            Dim level As Integer = GetIntDefault(numLevel.Text)

            att = GetNonHPStat(statatt, iv, ev, level, ability)

            ' Species-item pairs that boost Special Attack: x2 for DeepSeaScale and Light Ball,
            ' x1.5 for Soul Dew.
            If cboPokemon.Text.Split(" ")(0) = "Clamperl" Then
                If cboHoldItem.Text = "DeepSeaScale" Then att = att * 2
            ElseIf cboPokemon.Text.Split(" ")(0) = "Pikachu" Then
                If cboHoldItem.Text = "Light Ball" Then att = att * 2
            ElseIf cboPokemon.Text.Split(" ")(0) = "Latios" Or cboPokemon.Text.Split(" ")(0) = "Latias" Then
                If cboHoldItem.Text = "Soul Dew" Then att = att * 1.5
            End If

            ' Minun and Plusle get x1.5 here when the attacker's ability box is checked.
            ' GetAbility can add a further 1.5 for the Plus and Minus abilities.
            If clbAtt.CheckedItems.Contains("Ability Active") Then
                If cboPokemon.Text.Split(" ")(0) = "Minun" Or cboPokemon.Text.Split(" ")(0) = "Plusle" Then
                    If CBool(Not isPhysical(_MoveType)) Then att = att * 1.5
                End If
            End If

        End If

        Return att

    End Function

    ''' <summary>
    ''' Returns the defender's effective Defence or Special Defence, picked by the same physical
    ''' test as GetAtt. It first applies ability rules that change form inputs used later in the
    ''' calculation.
    ''' </summary>
    Private Function GetDef() As Integer

        Dim dt As DataTable
        Dim cmd As OleDbCommand

        cmd = New OleDbCommand
        cmd.CommandText = "Select HP, Att, Def, Speed, SpA, SpD From Pokemon Where Pokemon = @Pokemon"
        cmd.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = cboPokemon2.Text.Split(" ")(0)
        dt = SelectData(cmd).Tables(0)

        Dim def As Integer
        Dim ability As Double

        If cboPersonality2.Text = "Positive" Then
            ability = 1.1
        ElseIf cboPersonality2.Text = "Neutral" Then
            ability = 1
        ElseIf cboPersonality2.Text = "Negative" Then
            ability = 0.9
        End If

        ' Unchecking Critical Hit here removes it from GetAttNum, GetDefNum, GetEFF and
        ' GetCritical, which all run after GetDef.
        If (cboAbility2.Text = "Battle Armor" Or _
        cboAbility2.Text = "Shell Armor") AndAlso clbAtt.CheckedItems.Contains("Critical Hit") Then
            MsgBox("Defender's " & cboAbility2.Text & " ability prevents critical attacks!", MsgBoxStyle.Information)
            For index As Integer = 0 To clbAtt.Items.Count - 1
                If clbAtt.Items(index) = "Critical Hit" Then clbAtt.SetItemCheckState(index, CheckState.Unchecked)
            Next
        End If

        ' Resets a negative defence stage to index 6 before GetDefNum reads the stage.
        If cboAbility2.Text = "Hyper Cutter" Then
            If CDbl(cboDefStage.Text) < 0 Then
                MsgBox("Defender's Hyper Cutter prevents the Def Stage from going below 0!", MsgBoxStyle.Information)
                cboDefStage.SelectedIndex = 6
            End If
        End If

        If cboAbility2.Text = "Cloud Nine" Or cboAbility2.Text = "Air Lock" Then
            If Not cboWeather.Text = "None" Then
                MsgBox("Defender's " & cboAbility2.Text & " ability voids all weather!", MsgBoxStyle.Information)
                ' Setting the index raises cboWeather_SelectedIndexChanged, which updates the
                ' weather image and, for Weather Ball, the power box and _MoveType.
                cboWeather.SelectedIndex = 0
            End If
        End If

        If CBool(isPhysical(_MoveType)) Then

            Dim statdef As Integer = dt.Rows(0)("Def")
            Dim iv As Integer = GetIntDefault(numDef.Text)
            Dim ev As Integer = GetIntDefault(numEVDef.Text)
            Dim level As Integer = GetIntDefault(numLevel2.Text)

            def = GetNonHPStat(statdef, iv, ev, level, ability)

            ' Marvel Scale gives x1.5 Defence only while the defender's "Ability Active" box is
            ' checked.
            If clbDef.CheckedItems.Contains("Ability Active") Then
                If cboAbility2.Text = "Marvel Scale" Then def = def * 1.5
            End If

        Else

            Dim statdef As Integer = dt.Rows(0)("SpD")
            Dim iv As Integer = GetIntDefault(numSpD.Text)
            Dim ev As Integer = GetIntDefault(numEVSpD.Text)
            Dim level As Integer = GetIntDefault(numLevel2.Text)

            def = GetNonHPStat(statdef, iv, ev, level, ability)

            ' DeepSeaScale doubles Special Defence only for Clamperl.
            If cboPokemon2.Text.Split(" ")(0) = "Clamperl" Then
                If cboHoldItem2.Text = "DeepSeaScale" Then def = def * 2
            End If

        End If

        Return def

    End Function

    ''' <summary>
    ''' Turns the attack stage into a multiplier: stage s &gt; 0 gives (s+2)/2, and s &lt; 0 gives
    ''' 2/(2-s). For example, +2 gives 2, +6 gives 4, and -2 gives 0.5.
    ''' </summary>
    Private Function GetAttNum() As Double

        Dim num As Double

        If CDbl(cboAttStage.Text) > 0 Then
            num = (CDbl(cboAttStage.Text) + 2) / 2
        ElseIf CDbl(cboAttStage.Text) = 0 Then
            num = 1
        Else
            num = (2 / (CDbl(cboAttStage.Text) * -1 + 2))
        End If

        ' Belly Drum raises Attack to its highest stage, +6.
        If clbAtt.CheckedItems.Contains("Belly Drum") AndAlso CBool(isPhysical(_MoveType)) Then num = 4

        ' On a critical hit the multiplier is at least 1. Attack drops are ignored but boosts are
        ' kept.
        If clbAtt.CheckedItems.Contains("Critical Hit") Then
            num = Math.Max(1, num)
        End If

        Return num

    End Function

    ''' <summary>
    ''' Same stage formula as GetAttNum, applied to the defence stage; -1 gives 2/3 and +1 gives
    ''' 1.5.
    ''' </summary>
    Private Function GetDefNum() As Double

        Dim num As Double

        If CDbl(cboDefStage.Text) > 0 Then
            num = (CDbl(cboDefStage.Text) + 2) / 2
        ElseIf CDbl(cboDefStage.Text) = 0 Then
            num = 1
        Else
            num = (2 / (CDbl(cboDefStage.Text) * -1 + 2))
        End If

        ' On a critical hit the multiplier is at most 1, so defence boosts are ignored but drops
        ' are kept.
        If clbAtt.CheckedItems.Contains("Critical Hit") Then
            num = Math.Min(1, num)
        End If

        Return num

    End Function

    ''' <summary>
    ''' Returns 1.5 when either of the attacker's types equals _MoveType, otherwise 1.
    ''' </summary>
    Private Function GetSTAB() As Double

        Dim firstType As String
        Dim secondType As String
        GetPokemonTypes(cboPokemon.Text.Split(" ")(0), firstType, secondType)
        ' Forecast replaces both types with one weather-based type; Sandstorm and no weather fall
        ' to Normal.
        If cboAbility.Text = "Forecast" Then
            secondType = ""
            Select Case cboWeather.Text
                Case "Sunny Day"
                    firstType = "Fire"
                Case "Rain Dance"
                    firstType = "Water"
                Case "Hail"
                    firstType = "Ice"
                Case Else
                    firstType = "Normal"
            End Select
        End If
        If firstType = _MoveType Or secondType = _MoveType Then Return 1.5
        Return 1

    End Function

    ''' <summary>
    ''' Builds a per-type score list for the defender's one or two types and returns 2 raised to the
    ''' score for _MoveType. A score of 1 gives x2, 2 gives x4, -1 gives x0.5, and 0 gives x1.
    ''' </summary>
    Private Function GetEFF() As Double

        Dim vSortList As SortedList = New SortedList
        Dim firstType As String
        Dim secondType As String
        GetPokemonTypes(cboPokemon2.Text.Split(" ")(0), firstType, secondType)
        If cboAbility2.Text = "Forecast" Then
            secondType = ""
            Select Case cboWeather.Text
                Case "Sunny Day"
                    firstType = "Fire"
                Case "Rain Dance"
                    firstType = "Water"
                Case "Hail"
                    firstType = "Ice"
                Case Else
                    firstType = "Normal"
            End Select
        End If

        ' The chart is loaded on first use and reused by later calls.
        If dsStrWeak Is Nothing Then
            dsStrWeak = SelectData("Select * from StrengthWeaknessChart")
        End If

        SetStrWeak(firstType, vSortList)
        SetStrWeak(secondType, vSortList)

        ' The critical flag is passed on so SetSpecificAbility can take it into account.
        Dim crit As Boolean = False
        If clbAtt.CheckedItems.Contains("Critical Hit") Then
            crit = True
        End If
        SetSpecificAbility(cboAbility2.Text, vSortList, crit)

        ' When the move type has no key, Item returns Nothing, and CDbl converts that to 0, giving
        ' a factor of 1.
        Return 2 ^ CDbl(vSortList.Item(_MoveType))

    End Function

    ''' <summary>
    ''' Only the attacker's held item counts. Each listed item boosts one move type by 1.1, except
    ''' Sea Incense at 1.05; any other item gives 1.
    ''' </summary>
    Private Function GetItem() As Double

        Dim mult As Double = 1

        Select Case cboHoldItem.Text
            Case "Black Belt"
                If _MoveType = "Fighting" Then mult = 1.1
            Case "Black Glasses"
                If _MoveType = "Dark" Then mult = 1.1
            Case "Charcoal"
                If _MoveType = "Fire" Then mult = 1.1
            Case "Hard Stone"
                If _MoveType = "Rock" Then mult = 1.1
            Case "Magnet"
                If _MoveType = "Electric" Then mult = 1.1
            Case "Metal Coat"
                If _MoveType = "Steel" Then mult = 1.1
            Case "Miracle Seed"
                If _MoveType = "Grass" Then mult = 1.1
            Case "Mystic Water"
                If _MoveType = "Water" Then mult = 1.1
            Case "NeverMeltIce"
                If _MoveType = "Ice" Then mult = 1.1
            Case "Poison Barb"
                If _MoveType = "Poison" Then mult = 1.1
            Case "Sea Incense"
                If _MoveType = "Water" Then mult = 1.05
            Case "Sharp Beak"
                If _MoveType = "Flying" Then mult = 1.1
            Case "Silk Scarf"
                If _MoveType = "Normal" Then mult = 1.1
            Case "Silverpowder"
                If _MoveType = "Bug" Then mult = 1.1
            Case "Soft Sand"
                If _MoveType = "Ground" Then mult = 1.1
            Case "Spell Tag"
                If _MoveType = "Ghost" Then mult = 1.1
            Case "Twisted Spoon"
                If _MoveType = "Psychic" Then mult = 1.1
        End Select

        Return mult

    End Function

    ''' <summary>
    ''' Sun and rain scale Fire and Water moves by 1.5 or 0.5; Hail and Sandstorm give 1 here.
    ''' </summary>
    Private Function GetWeather() As Double

        Dim mult As Double = 1

        If _MoveType = "Fire" Then
            If cboWeather.Text = "Sunny Day" Then
                mult = 1.5
            ElseIf cboWeather.Text = "Rain Dance" Then
                mult = 0.5
            End If
        ElseIf _MoveType = "Water" Then
            If cboWeather.Text = "Sunny Day" Then
                mult = 0.5
            ElseIf cboWeather.Text = "Rain Dance" Then
                mult = 1.5
            End If
        ElseIf cboMoves.Text = "Solarbeam" Then
            If cboWeather.Text = "Rain Dance" Then mult = 0.5
        End If

        Return mult

    End Function

    ''' <summary>
    ''' Doubles Pursuit against a defender marked as switching out.
    ''' </summary>
    Private Function GetPursuit() As Integer

        If cboMoves.Text = "Pursuit" Then
            If clbDef.CheckedItems.Contains("Switching Out") Then
                Return 2
            Else
                Return 1
            End If
        Else
            Return 1
        End If

    End Function

    ''' <summary>
    ''' Against a digging defender, Earthquake and Magnitude double, Fissure is unchanged, and every
    ''' other move gives 0, which zeroes the damage.
    ''' </summary>
    Private Function GetDig() As Integer

        Dim dig As Integer = 1

        If clbDef.CheckedItems.Contains("Digging") Then
            If cboMoves.Text = "Earthquake" Then
                dig = 2
            ElseIf cboMoves.Text = "Magnitude" Then
                dig = 2
            ElseIf cboMoves.Text = "Fissure" Then
                dig = 1
            Else
                dig = 0
            End If
        End If

        Return dig

    End Function

    ''' <summary>
    ''' Against a flying defender, Gust and Twister double, Sky Attack and Thunder are unchanged,
    ''' and every other move gives 0.
    ''' </summary>
    Private Function GetFly() As Integer

        Dim fly As Integer = 1

        If clbDef.CheckedItems.Contains("Flying") Then
            If cboMoves.Text = "Gust" Then
                fly = 2
            ElseIf cboMoves.Text = "Twister" Then
                fly = 2
            ElseIf cboMoves.Text = "Sky Attack" Then
                fly = 1
            ElseIf cboMoves.Text = "Thunder" Then
                fly = 1
            Else
                fly = 0
            End If
        End If

        Return fly

    End Function

    ''' <summary>
    ''' Attacker boosts of 1.5 apply only while its "Ability Active" box is checked. The defender
    ''' immunities below are checked afterwards and force 0, so they override any boost.
    ''' </summary>
    Private Function GetAbility() As Double

        Dim ability As Double = 1

        If clbAtt.CheckedItems.Contains("Ability Active") Then
            If cboAbility.Text = "Blaze" Then
                If _MoveType = "Fire" Then
                    ability = 1.5
                End If
            ElseIf cboAbility.Text = "Flash Fire" Then
                If _MoveType = "Fire" Then
                    ability = 1.5
                End If
            ElseIf cboAbility.Text = "Guts" Then
                If CBool(isPhysical(_MoveType)) Then
                    ability = 1.5
                End If
            ElseIf cboAbility.Text = "Minus" Then
                If CBool(Not isPhysical(_MoveType)) Then
                    ability = 1.5
                End If
            ElseIf cboAbility.Text = "Plus" Then
                If CBool(Not isPhysical(_MoveType)) Then
                    ability = 1.5
                End If
            ElseIf cboAbility.Text = "Swarm" Then
                If _MoveType = "Bug" Then
                    ability = 1.5
                End If
            ElseIf cboAbility.Text = "Torrent" Then
                If _MoveType = "Water" Then
                    ability = 1.5
                End If
            End If
        End If

        ' Each immunity shows a message as well as returning 0, so the user sees why both damage
        ' values are zero.
        If cboAbility2.Text = "Soundproof" Then
            If isSoundMove(cboMoves.Text) Then
                MsgBox("Defender's Soundproof prevents sound-based damage!", MsgBoxStyle.Information)
                ability = 0
            End If
        End If

        ' Damp blocks the same two moves that GetSelfDestructExplosion doubles.
        If cboAbility2.Text = "Damp" Then
            If cboMoves.Text = "Selfdestruct" Or cboMoves.Text = "Explosion" Then
                MsgBox("Defender's Damp prevents the use of Selfdestruct and Explosion!", MsgBoxStyle.Information)
                ability = 0
            End If
        End If

        If cboAbility2.Text = "Levitate" Then
            If _MoveType = "Ground" Then
                MsgBox("Defender's Levitate prevents all Ground-based damage!", MsgBoxStyle.Information)
                ability = 0
            End If
        End If

        If cboAbility2.Text = "Water Absorb" Then
            If _MoveType = "Water" Then
                MsgBox("Defender's Water Absorb prevents all Water-based damage!", MsgBoxStyle.Information)
                ability = 0
            End If
        End If

        If cboAbility2.Text = "Flash Fire" Then
            If _MoveType = "Fire" Then
                MsgBox("Defender's Flash Fire prevents all Fire-based damage!", MsgBoxStyle.Information)
                ability = 0
            End If
        End If

        If cboAbility2.Text = "Volt Absorb" Then
            If _MoveType = "Electric" Then
                MsgBox("Defender's Volt Absorb prevents all Electric-based damage!", MsgBoxStyle.Information)
                ability = 0
            End If
        End If

        Return ability

    End Function

    ''' <summary>
    ''' Stomp against a minimized defender doubles; every other case gives 1.
    ''' </summary>
    Private Function GetMinimize() As Integer

        If clbDef.CheckedItems.Contains("Minimized") Then
            If cboMoves.Text = "Stomp" Then Return 2
        End If

        Return 1

    End Function

    ''' <summary>
    ''' A burned attacker's physical move types are halved. GetAtt may already have cleared Burned
    ''' because of Water Veil.
    ''' </summary>
    Private Function GetBurn() As Double

        If clbAtt.CheckedItems.Contains("Burned") Then
            If CBool(isPhysical(_MoveType)) Then
                Return 0.5
            End If
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Light Screen halves special moves and Reflect halves physical ones, using the same
    ''' isPhysical split as GetAtt and GetDef.
    ''' </summary>
    Private Function GetLight() As Double

        If clbDef.CheckedItems.Contains("Light Screen") Then
            If CBool(Not isPhysical(_MoveType)) Then
                Return 0.5
            End If
        End If

        Return 1

    End Function

    Private Function GetReflect() As Double

        If clbDef.CheckedItems.Contains("Reflect") Then
            If CBool(isPhysical(_MoveType)) Then
                Return 0.5
            End If
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Mud Sport halves Electric moves and Water Sport halves Fire moves; neither affects any other
    ''' type.
    ''' </summary>
    Private Function GetMud() As Double

        If clbDef.CheckedItems.Contains("Mud Sport") Then
            If _MoveType = "Electric" Then
                Return 0.5
            End If
        End If

        Return 1
    End Function

    Private Function GetWater() As Double

        If clbDef.CheckedItems.Contains("Water Sport") Then
            If _MoveType = "Fire" Then
                Return 0.5
            End If
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Selfdestruct and Explosion get a flat x2 unless GetAbility has already zeroed them through
    ''' Damp.
    ''' </summary>
    Private Function GetSelfDestructExplosion() As Integer

        If cboMoves.Text = "Selfdestruct" Or cboMoves.Text = "Explosion" Then Return 2
        Return 1

    End Function

    ''' <summary>
    ''' Returns the x2 critical factor. It reads the box after GetDef may have unchecked it for
    ''' Battle Armor or Shell Armor.
    ''' </summary>
    Private Function GetCritical() As Integer

        If clbAtt.CheckedItems.Contains("Critical Hit") Then Return 2
        Return 1

    End Function

End Class
