' Works out the possible IV range of each of the six stats from a chosen species, nature, level,
' the entered stats and the entered EVs. Loading builds the result table, fills the species and
' nature combos from the database and starts a timer that cycles the species picture. Text
' handlers clamp each input box while the user types. The calculate handler reads base stats and
' nature multipliers, brackets each entered stat between its whole value and just under the next
' one, and passes both bounds with the shared running totals to GetIV. The single result row is
' shown in two list views and saved in the session for the Hidden Power form.
Imports System.Math
Imports System.Data.OleDb

Public Class Calculate_IV

    ''' <summary>
    ''' One-row table with a column per stat plus "Avg", emptied and refilled on every calculation.
    ''' </summary>
    Private _tblIVs As DataTable
    ''' <summary>
    ''' Running totals handed to every GetIV call; reset to zero before each calculation, with
    ''' _count dividing the other two for the average and a count of 6 enabling Hidden Power.
    ''' </summary>
    Private _minavg, _maxavg, _count As Integer
    ''' <summary>
    ''' Raises PicChange every 2.5 seconds; stopped when the form closes or when picture loading
    ''' throws.
    ''' </summary>
    Private WithEvents _timer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Picture mode passed to GetPokemonImage; starts as "RS" and is changed only through
    ''' GetPicMode.
    ''' </summary>
    Private _PicMode As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Calculate_IV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            Dim tblPersonality As DataTable
            'Initialize _tblIVs
            _tblIVs = New DataTable
            _tblIVs.Columns.Add("HP")
            _tblIVs.Columns.Add("Att")
            _tblIVs.Columns.Add("Def")
            _tblIVs.Columns.Add("SpA")
            _tblIVs.Columns.Add("SpD")
            _tblIVs.Columns.Add("Speed")
            _tblIVs.Columns.Add("Avg")
            'Timer used for PokePic changes
            _timer = New Timer
            _timer.Interval = 2500
            _timer.Start()
            _PicMode = "RS"
            ' LoadPokemonNames runs only when CheckLoad(dsPokemon) returns True; the picture
            ' handlers index dsPokemon.Tables(0) by the combo's SelectedIndex, so the combo rows
            ' must keep that table's order.
            If CheckLoad(dsPokemon) Then LoadPokemonNames()
            LoadPokemonComboData(cboPokemon)
            ' Selecting index 0 raises cboPokemon_SelectedIndexChanged, which shows the first
            ' picture.
            cboPokemon.SelectedIndex = 0
            tblPersonality = SelectData( _
             "Select Personality From Personalities Order By Personality").Tables(0)
            LoadComboData(cboPersonality, tblPersonality, "Personality")
            cboPersonality.SelectedIndex = 0
            'Setup the ListViews with their custom Format,Columns information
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

    Private Sub Calculate_IV_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        _timer.Stop()
    End Sub


    ''' <summary>
    ''' Writing numLevel raises Level_Changed, so the slider value is clamped the same way typed
    ''' text is.
    ''' </summary>
    Private Sub tbLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLevel.Scroll
        numLevel.Text = tbLevel.Value
    End Sub

    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged
        Try
            ' Keeps moving to another picture mode until GetPokemonImage returns True for the
            ' selected species' Number.
            While Not GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbPokemon.Image, _PicMode)
                GetPicMode(_PicMode)
            End While
        Catch ex As Exception
            LogError(ex)
            _timer.Stop()
        End Try
    End Sub

    Private Sub PicChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timer.Tick
        Try
            ' The mode is advanced before loading, so each tick shows the next picture style;
            ' failed modes are skipped with the same loop as on selection.
            GetPicMode(_PicMode)
            While Not GetPokemonImage(CInt(dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")), pbPokemon.Image, _PicMode)
                GetPicMode(_PicMode)
            End While
        Catch ex As Exception
            LogError(ex)
            _timer.Stop()
        End Try
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        Call TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        ' Keeps the number within 1 to 389 while still allowing an empty box; for example "400" is
        ' rewritten to 389, which raises this handler again before TypeFind searches for 389.
        If GetIntDefault(numPokemon.Text) > 389 Then
            numPokemon.Text = 389
        ElseIf GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then
            numPokemon.Text = 1
        End If
        Call TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub txtPersonality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPersonality.TextChanged
        Call TypeFind(cboPersonality, txtPersonality.Text)
    End Sub

    Private Sub Stat_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles numHP.TextChanged, numAtt.TextChanged, numDef.TextChanged, numSpA.TextChanged, _
      numSpD.TextChanged, numSpeed.TextChanged
        ' Each stat box is capped at 999; the rewrite raises the handler again, which then finds
        ' 999 and leaves it.
        If GetIntDefault(CType(sender, TextBox).Text) > 999 Then CType(sender, TextBox).Text = 999
    End Sub

    Private Sub EV_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles numEVHP.TextChanged, numEVAtt.TextChanged, numEVDef.TextChanged, numEVSpA.TextChanged, _
      numEVSpD.TextChanged, numEVSpeed.TextChanged
        ' A single EV is capped at 255, then while AboveMaxEVs reports the six together too high,
        ' only the box being edited is lowered, one at a time, so values entered earlier keep
        ' their place.
        If GetIntDefault(CType(sender, TextBox).Text) > 255 Then
            CType(sender, TextBox).Text = 255
        End If
        While AboveMaxEVs(GetIntDefault(numEVHP.Text), GetIntDefault(numEVAtt.Text), _
         GetIntDefault(numEVDef.Text), GetIntDefault(numEVSpeed.Text), _
         GetIntDefault(numEVSpA.Text), GetIntDefault(numEVSpD.Text))
            CType(sender, TextBox).Text -= 1
        End While
        ' The total is recomputed after the clamp, so it reflects the reduced value.
        txtTotalEV.Text = GetIntDefault(numEVHP.Text) + GetIntDefault(numEVAtt.Text) + _
         GetIntDefault(numEVDef.Text) + GetIntDefault(numEVSpeed.Text) + _
         GetIntDefault(numEVSpA.Text) + GetIntDefault(numEVSpD.Text)
    End Sub

    Private Sub Level_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
     Handles numLevel.TextChanged
        ' Same pattern as the species number: 1 to 100, with an empty box left alone so the user
        ' can retype.
        If GetIntDefault(numLevel.Text) > 100 Then
            numLevel.Text = 100
        ElseIf GetIntDefault(numLevel.Text) < 1 And numLevel.Text <> "" Then
            numLevel.Text = 1
        End If
    End Sub

    Private Sub NumericUpDown_MinValue(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
     numPokemon.KeyPress, numLevel.KeyPress, numEVHP.KeyPress, numEVAtt.KeyPress, numEVDef.KeyPress, numEVSpA.KeyPress, numEVSpD.KeyPress, numEVSpeed.KeyPress, _
     numHP.KeyPress, numAtt.KeyPress, numDef.KeyPress, numSpA.KeyPress, numSpD.KeyPress, numSpeed.KeyPress
        ' One key filter serves every numeric box, so non-digit keys are handled in CheckNumeric
        ' rather than in the TextChanged clamps.
        CheckNumeric(e)
    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click
        Try
            Dim objcmd As OleDbCommand
            Dim intLevel As Integer
            ' Level and all six stats must be present before any query runs; missing EVs are
            ' allowed and are read through GetIntDefault.
            If numLevel.Text = "" OrElse GetIntDefault(numLevel.Text) < 1 Then
                MsgBox("Invalid level specified!", MsgBoxStyle.Critical)
                numLevel.Focus()
                Exit Sub
            ElseIf numHP.Text = "" Or numAtt.Text = "" Or numDef.Text = "" Or numSpA.Text = "" Or numSpD.Text = "" Or numSpeed.Text = "" Then
                MsgBox("Please provide ALL stats!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            'Clear the _tblIVs DataTable and the ListViews
            _tblIVs.Rows.Clear()
            lvIV1.Items.Clear()
            lvIV2.Items.Clear()
            _minavg = 0
            _maxavg = 0
            _count = 0
            cmdHiddenPower.Enabled = False
            'Create the Command Object to fetch the data
            objcmd = New OleDbCommand
            objcmd.CommandText = "Select HP, Att, Def, Speed, SpA, SpD From Pokemon Where Pokemon = @Pokemon"
            ' Only the part of the combo text before the first space is matched against the
            ' Pokemon column.
            objcmd.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = cboPokemon.Text.Split(" ")(0)
            Dim tblPokemon As DataTable = SelectData(objcmd).Tables(0)
            objcmd = New OleDbCommand
            objcmd.CommandText = "Select Att, Def, Speed, SpA, SpD From Personalities Where Personality = @Personality"
            objcmd.Parameters.Add("@Personality", OleDbType.VarChar).Value = cboPersonality.Text
            Dim tblPersonality As DataTable = SelectData(objcmd).Tables(0)
            'Assign values
            Dim stHP As Integer = numHP.Text
            Dim stAtt As Integer = GetIntDefault(numAtt.Text)
            Dim stDef As Integer = GetIntDefault(numDef.Text)
            Dim stSpeed As Integer = GetIntDefault(numSpeed.Text)
            Dim stSpA As Integer = GetIntDefault(numSpA.Text)
            Dim stSpD As Integer = GetIntDefault(numSpD.Text)
            Dim EVHP As Integer = GetIntDefault(numEVHP.Text)
            Dim EVAtt As Integer = GetIntDefault(numEVAtt.Text)
            Dim EVDef As Integer = GetIntDefault(numEVDef.Text)
            Dim EVSpeed As Integer = GetIntDefault(numEVSpeed.Text)
            Dim EVSpA As Integer = GetIntDefault(numEVSpA.Text)
            Dim EVSpD As Integer = GetIntDefault(numEVSpD.Text)
            Dim baseHP As Integer = CInt(tblPokemon.Rows(0)("HP"))
            Dim baseAtt As Integer = CInt(tblPokemon.Rows(0)("Att"))
            Dim baseDef As Integer = CInt(tblPokemon.Rows(0)("Def"))
            Dim baseSpeed As Integer = CInt(tblPokemon.Rows(0)("Speed"))
            Dim baseSpA As Integer = CInt(tblPokemon.Rows(0)("SpA"))
            Dim baseSpD As Integer = CInt(tblPokemon.Rows(0)("SpD"))
            Dim natureAtt As Double = CDbl(tblPersonality.Rows(0)("Att"))
            Dim natureDef As Double = CDbl(tblPersonality.Rows(0)("Def"))
            Dim natureSpeed As Double = CDbl(tblPersonality.Rows(0)("Speed"))
            Dim natureSpA As Double = CDbl(tblPersonality.Rows(0)("SpA"))
            Dim natureSpD As Double = CDbl(tblPersonality.Rows(0)("SpD"))
            intLevel = GetIntDefault(numLevel.Text)
            ' Lower bounds come from the stat exactly as entered, since a shown stat is the whole
            ' part of the true value.
            Dim slHP As Integer = GetHPIV(stHP, intLevel, baseHP, EVHP)
            Dim slAtt As Integer = GetNonHPIV(stAtt, natureAtt, intLevel, baseAtt, EVAtt)
            Dim slDef As Integer = GetNonHPIV(stDef, natureDef, intLevel, baseDef, EVDef)
            Dim slSpeed As Integer = GetNonHPIV(stSpeed, natureSpeed, intLevel, baseSpeed, EVSpeed)
            Dim slSpA As Integer = GetNonHPIV(stSpA, natureSpA, intLevel, baseSpA, EVSpA)
            Dim slSpD As Integer = GetNonHPIV(stSpD, natureSpD, intLevel, baseSpD, EVSpD)
            ' Upper bounds use the stat plus 0.9999999, the largest unrounded value that still
            ' shows as this whole number; the IVs from both ends bracket every value that could
            ' produce the entered stat.
            Dim suHP As Integer = GetHPIV(stHP + 0.9999999, intLevel, baseHP, EVHP)
            Dim suAtt As Integer = GetNonHPIV(stAtt + 0.9999999, natureAtt, intLevel, baseAtt, EVAtt)
            Dim suDef As Integer = GetNonHPIV(stDef + 0.9999999, natureDef, intLevel, baseDef, EVDef)
            Dim suSpeed As Integer = GetNonHPIV(stSpeed + 0.9999999, natureSpeed, intLevel, baseSpeed, EVSpeed)
            Dim suSpA As Integer = GetNonHPIV(stSpA + 0.9999999, natureSpA, intLevel, baseSpA, EVSpA)
            Dim suSpD As Integer = GetNonHPIV(stSpD + 0.9999999, natureSpD, intLevel, baseSpD, EVSpD)
            Dim NewRow As DataRow = _tblIVs.NewRow
            ' All six calls share _minavg, _maxavg and _count, so the average below covers
            ' whichever stats GetIV counted.
            NewRow("HP") = GetIV(slHP, suHP, _minavg, _maxavg, _count, intLevel)
            NewRow("Att") = GetIV(slAtt, suAtt, _minavg, _maxavg, _count, intLevel)
            NewRow("Def") = GetIV(slDef, suDef, _minavg, _maxavg, _count, intLevel)
            NewRow("Speed") = GetIV(slSpeed, suSpeed, _minavg, _maxavg, _count, intLevel)
            NewRow("SpA") = GetIV(slSpA, suSpA, _minavg, _maxavg, _count, intLevel)
            NewRow("SpD") = GetIV(slSpD, suSpD, _minavg, _maxavg, _count, intLevel)
            ' At level 100 only the low average is shown; otherwise both ends appear, for example
            ' totals 90 and 102 over a count of 6 give "15.0 ~ 17.0".
            If intLevel = 100 Then
                NewRow("Avg") = Format((_minavg / _count), "#0.0")
            Else
                NewRow("Avg") = Format((_minavg / _count), "#0.0") & " ~ " & _
                 Format((_maxavg / _count), "#0.0")
            End If
            ' When no stat was counted, 0 / 0 gives NaN, whose text starts with "Na", so the
            ' average is shown as "Invalid".
            If NewRow("Avg").StartsWith("Na") Then NewRow("Avg") = "Invalid"
            ' Hidden Power is offered only when all six stats were counted.
            If _count = 6 Then cmdHiddenPower.Enabled = True
            _tblIVs.Rows.Add(NewRow)
            ' The row is added before DisplayIVs because DisplayIVs reads row 0.
            DisplayIVs()
            'Save the current IV table to the session
            Session("HiddenPower") = _tblIVs
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each list view shows the average plus three stats from the one row, and the label repeats
    ''' row 0's average, so the table must hold a row before this is called.
    ''' </summary>
    Private Sub DisplayIVs()
        'Display all the IV calculations on the form using ListViews
        LoadListViewData(lvIV1, _tblIVs, "Avg,HP,Att,Def", 0, 0)
        LoadListViewData(lvIV2, _tblIVs, "Avg,SpA,SpD,Speed", 0, 0)
        Me.lblAvg.Text = "Average IV: " & _tblIVs.Rows(0)("Avg")
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Try
            lvIV1.Items.Clear()
            lvIV2.Items.Clear()
            cmdHiddenPower.Enabled = False
            ' Only controls placed directly on the form are reset; controls inside containers keep
            ' their values. Setting combos to index 0 raises their selection handlers, and
            ' emptying text boxes raises TextChanged, which the clamps accept because empty text
            ' is allowed.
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

    Private Sub cmdHiddenPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHiddenPower.Click
        ' The button is enabled only after a calculation in which all six stats were counted, and
        ' by then Session("HiddenPower") holds the latest IV table.
        StartNewForm(New Calculate_Hidden_Power)
    End Sub

End Class
