''' <summary>
''' Lets the user adjust and save the six EV values of the Pokemon held in Session("EditMyPokemon").
''' Loading copies the stored values into six text boxes. The user can edit these boxes directly, or
''' pick a Pokemon in lstPokemon or lstDefeated and press cmdAdd. cmdAdd looks up that Pokemon's EV
''' yield row in dsPokemon, scales it by the cbSingle/cbBoth multiplier and adds it one point at a
''' time under the 255-per-stat and 510-total limits. A shared TextChanged handler re-totals the
''' boxes after every change and enables or disables cmdSet, which writes the boxes back to _poke
''' and calls Update; closing reloads dsMyPokemon and clears the session entry.
''' </summary>
Public Class Plan_TrackEVs
    Inherits BaseForm

    ''' <summary>
    ''' Pokemon being edited. It is set once on load from the session and written back by
    ''' cmdSet_Click, so every other handler assumes load has already run.
    ''' </summary>
    Private _poke As PokemonContainer

    Private Sub TrackEVs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()
        LoadListData(lstPokemon, dsPokemon.Tables(0), "Pokemon")
        ' Setting each box below raises the shared TextChanged handler, so txtEVTotal and the
        ' enabled state of cmdSet are already current when the form appears.
        _poke = Session("EditMyPokemon")
        txtEVHP.Text = _poke.EVHP
        txtEVAtt.Text = _poke.EVAtt
        txtEVDef.text = _poke.EVDef
        txtEVSpeed.text = _poke.EVSpeed
        txtEVSpA.text = _poke.EVSpA
        txtEVSpD.text = _poke.EVSpD
    End Sub

    Private Sub txtChooseName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChooseName.TextChanged
        TypeFind(lstPokemon, txtChooseName.text)
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        If lstPokemon.SelectedIndex <> -1 Then
            ' The name is captured before RemoveAt, because removing the item changes lstPokemon's
            ' selection; it is then used to keep the moved item highlighted in lstDefeated.
            Dim str As String = lstpokemon.SelectedItem
            lstDefeated.Items.Add(lstPokemon.SelectedItem)
            lstPokemon.Items.RemoveAt(lstPokemon.SelectedIndex)
            lstDefeated.SelectedItem = str
        End If
    End Sub

    Private Sub cmdDeselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeselect.Click
        If lstDefeated.SelectedIndex <> -1 Then
            ' The item goes back to the end of lstPokemon, not to its former position.
            lstPokemon.Items.Add(lstDefeated.SelectedItem)
            lstDefeated.Items.RemoveAt(lstDefeated.SelectedIndex)
        End If
    End Sub
   
    Private Sub cmdDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeselectAll.Click
        Dim i As Integer
        For i = 0 To lstDefeated.Items.Count - 1
            lstPokemon.Items.Add(lstDefeated.Items(i))
        Next
        ' The list is cleared only after the copy loop, since removing items inside the loop would
        ' shift the indexes under i.
        lstDefeated.Items.Clear()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim PokemonChosen As String
        Dim view As DataView, intHP As Integer, intAtt As Integer, intDef As Integer, intSpeed As Integer
        Dim intSpA As Integer, intSpD As Integer, intCurrentEVs As Integer, i As Integer
        Dim intMultiple As Integer

        ' A name highlighted in lstPokemon takes priority over one in lstDefeated and is moved
        ' into lstDefeated first, so later adds for the same Pokemon are made from lstDefeated.
        If lstPokemon.SelectedIndex <> -1 Then
            PokemonChosen = CStr(lstPokemon.SelectedItem)
            cmdSelect.PerformClick()
        ElseIf lstDefeated.SelectedIndex <> -1 Then
            PokemonChosen = CStr(lstDefeated.SelectedItem)
        Else
            MsgBox("Please highlight a Pokemon in either list!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        view = New DataView(dsPokemon.Tables(0))
        ' Single quotes are doubled for the RowFilter expression. view.Item(0) below assumes the
        ' name matches at least one row, otherwise the indexing fails.
        view.RowFilter = "Pokemon = '" & PokemonChosen.Replace("'", "''") & "'"
        ' The multiplier is 4 if cbBoth is checked, 2 if cbSingle is checked, else 1. For example,
        ' a yield of 2 Speed with cbSingle checked adds 4.
        intMultiple = 1
        If cbBoth.Checked Then
            intMultiple = 4
        ElseIf cbSingle.checked Then
            intMultiple = 2
        End If

        intHP = view.Item(0).Item("EVHP") * intMultiple
        intAtt = view.Item(0).Item("EVAtt") * intMultiple
        intDef = view.Item(0).Item("EVDef") * intMultiple
        intSpeed = view.Item(0).Item("EVSpeed") * intMultiple
        intSpA = view.Item(0).Item("EVSpA") * intMultiple
        intSpD = view.Item(0).Item("EVSpD") * intMultiple
        ' The running total is kept in intCurrentEVs and bumped per point rather than re-read, so
        ' each stat's loop tests a total that includes points added by earlier loops.
        intCurrentEVs = GetAllEVs()
        ' Each stat is added one point at a time, testing the 510 total first and then the 255
        ' single cap; the first failure shows a message and ends that stat's loop. For example,
        ' with a total of 508 and 4 HP to add, HP rises by 2, then 510+1 fails.
        For i = 1 To intHP
            Dim value1 As Object
            If CBool(TestTotalEV(intCurrentEVs, 1)) = True Then
                If CBool(TestSingleEV(GetIntDefault(txtEVHP.Text), 1)) Then
                    value1 = True
                Else
                    value1 = False
                End If
            Else
                value1 = False
            End If

            If value1 = False Then Exit For
            txtEVHP.Text = CStr(GetIntDefault(txtEVHP.Text) + 1)
            intCurrentEVs += 1
        Next

        For i = 1 To intAtt
            Dim value2 As Object
            If CBool(TestTotalEV(intCurrentEVs, 1)) = True Then
                If CBool(TestSingleEV(GetIntDefault(txtEVAtt.Text), 1)) Then
                    value2 = True
                Else
                    value2 = False
                End If
            Else
                value2 = False
            End If

            If value2 = False Then Exit For
            txtEVAtt.Text = CStr(GetIntDefault(txtEVAtt.Text) + 1)
            intCurrentEVs += 1
        Next

        For i = 1 To intDef
            Dim value3 As Object
            If CBool(TestTotalEV(intCurrentEVs, 1)) = True Then
                If CBool(TestSingleEV(GetIntDefault(txtEVDef.Text), 1)) Then
                    value3 = True
                Else
                    value3 = False
                End If
            Else
                value3 = False
            End If

            If value3 = False Then Exit For
            txtEVDef.Text = CStr(GetIntDefault(txtEVDef.Text) + 1)
            intCurrentEVs += 1
        Next

        For i = 1 To intSpeed
            Dim value4 As Object
            If CBool(TestTotalEV(intCurrentEVs, 1)) = True Then
                If CBool(TestSingleEV(GetIntDefault(txtEVSpeed.Text), 1)) Then
                    value4 = True
                Else
                    value4 = False
                End If
            Else
                value4 = False
            End If

            If value4 = False Then Exit For
            txtEVSpeed.Text = CStr(GetIntDefault(txtEVSpeed.Text) + 1)
            intCurrentEVs += 1
        Next

        For i = 1 To intSpA
            Dim value5 As Object
            If CBool(TestTotalEV(intCurrentEVs, 1)) = True Then
                If CBool(TestSingleEV(GetIntDefault(txtEVSpA.Text), 1)) Then
                    value5 = True
                Else
                    value5 = False
                End If
            Else
                value5 = False
            End If

            If value5 = False Then Exit For
            txtEVSpA.Text = CStr(GetIntDefault(txtEVSpA.Text) + 1)
            intCurrentEVs += 1
        Next

        For i = 1 To intSpD
            Dim value6 As Object
            If CBool(TestTotalEV(intCurrentEVs, 1)) = True Then
                If CBool(TestSingleEV(GetIntDefault(txtEVSpD.Text), 1)) Then
                    value6 = True
                Else
                    value6 = False
                End If
            Else
                value6 = False
            End If

            If value6 = False Then Exit For
            txtEVSpD.Text = CStr(GetIntDefault(txtEVSpD.Text) + 1)
            intCurrentEVs += 1
        Next
        ' The new values are saved straight away through cmdSet_Click.
        cmdSet.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns a boxed Boolean because no return type is declared, hence the CBool at the call
    ''' sites. 254+1 passes, while 255+1 fails and shows the message.
    ''' </summary>
    Private Function TestSingleEV(ByVal total As Integer, ByVal val As Integer)
        Const STR_ERROR As String = "No more than 255 EVs can be assigned to each stat!"
        If total + val > 255 Then       'max a single stat can have is 255
            MsgBox(STR_ERROR, MsgBoxStyle.Critical)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern for the 510 overall limit: 509+1 passes, 510+1 fails.
    ''' </summary>
    Private Function TestTotalEV(ByVal total As Integer, ByVal val As Integer)
        If total + val > 510 Then       'maximum ev's you can have at any given time is 510
            MsgBox("You can no longer get any EVs because you have reached the max of 510!", MsgBoxStyle.Information)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sums the six boxes through GetIntDefault, the same reading cmdSet_Click uses when saving.
    ''' </summary>
    Private Function GetAllEVs() As Integer
        Dim total As Integer = GetIntDefault(txtEVHP.Text) + GetIntDefault(txtEVAtt.Text)
        total += GetIntDefault(txtEVDef.Text) + GetIntDefault(txtEVSpeed.Text)
        total += GetIntDefault(txtEVSpA.Text) + GetIntDefault(txtEVSpD.Text)
        Return total
    End Function

    ''' <summary>
    ''' Shared by all six EV boxes. A total above 510 only warns and disables cmdSet; it does not
    ''' change any box.
    ''' </summary>
    Private Sub txtEVHP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEVHP.TextChanged, txtEVSpD.TextChanged, _
                                                                                            txtEVSpeed.TextChanged, txtEVSpA.TextChanged, txtEVDef.TextChanged, _
                                                                                            txtEVAtt.TextChanged
        Dim total As Integer, i As Integer
        cmdSet.Enabled = True
        total = GetIntDefault(txtEVHP.Text) + GetIntDefault(txtEVAtt.Text)
        total += GetIntDefault(txtEVDef.Text) + GetIntDefault(txtEVSpeed.Text)
        total += GetIntDefault(txtEVSpA.Text) + GetIntDefault(txtEVSpD.Text)
        If total > 510 Then
            MsgBox("Total EV points cannot exceed 510!", MsgBoxStyle.Critical)
            cmdSet.Enabled = False
        End If
        For i = 0 To Me.Controls.Count - 1
            ' txtEVTotal is excluded because it shares the txtEV prefix and may legitimately hold
            ' up to 510.
            If Me.Controls(i).Name.StartsWith("txtEV") And Me.Controls(i).Name <> "txtEVTotal" Then      'must check each control in the form that starts with 'txtEV'
                If Me.Controls(i).Text <> "" Then
                    If CDbl(Me.Controls(i).Text) > 255 Then
                        MsgBox("No more than 255 EVs can be assigned to each stat!", MsgBoxStyle.Critical)
                        ' Clamping to 255 raises this handler again, and that nested run
                        ' recomputes the total and writes txtEVTotal, so this run exits without
                        ' writing it.
                        Me.Controls(i).Text = "255"
                        Exit Sub
                    End If
                End If
            End If
        Next
        txtEVTotal.Text = CStr(total)
    End Sub

    Private Sub txtEVAtt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEVAtt.KeyPress, txtEVDef.KeyPress, _
                                                                                        txtEVHP.KeyPress, txtEVSpA.KeyPress, txtEVSpD.KeyPress, _
                                                                                        txtEVSpeed.KeyPress
        ' All six EV boxes share this key filter.
        CheckNumeric(e)
    End Sub

    ''' <summary>
    ''' Double-clicking mirrors the move buttons.
    ''' </summary>
    Private Sub lstPokemon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPokemon.DoubleClick
        cmdSelect.PerformClick()
    End Sub

    Private Sub lstDefeated_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDefeated.DoubleClick
        cmdDeselect.PerformClick()
    End Sub

    Private Sub cmdSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSet.Click
        _poke.EVHP = GetIntDefault(txtEVHP.Text)
        _poke.EVAtt = GetIntDefault(txtEVAtt.Text)
        _poke.EVDef = GetIntDefault(txtEVDef.Text)
        _poke.EVSpeed = GetIntDefault(txtEVSpeed.Text)
        _poke.EVSpA = GetIntDefault(txtEVSpA.Text)
        _poke.EVSpD = GetIntDefault(txtEVSpD.Text)
        ' The stored record changes only here; edits in the boxes are not saved until this runs.
        _poke.Update()
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub

    Private Sub TrackEVs_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Refreshes dsMyPokemon and the MyPokemon views so they show the saved EVs, then clears
        ' the session slot this form read on load.
        dsMyPokemon = SelectData("Select * From MyPokemon")
        UpdateViewMyPokemonForms()
        Session("EditMyPokemon") = Nothing
    End Sub

    Private Sub cbSingle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSingle.CheckedChanged
        ' Only checking a box clears the other one, so both may be unchecked, which gives cmdAdd a
        ' multiplier of 1.
        If cbSingle.Checked Then
            cbBoth.Checked = False
        End If
    End Sub

    Private Sub cbBoth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBoth.CheckedChanged
        If cbBoth.Checked Then
            cbSingle.Checked = False
        End If
    End Sub
End Class
