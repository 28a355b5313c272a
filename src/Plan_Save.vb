' Lets the user enter or edit one of their own Pokémon: type, nickname, gender, level, IVs, EVs,
' comments, and a box and slot. Data reaches the form through Common.Session. On load it takes the
' container to fill and the species row index, then clears both keys. Whether "EditMyPokemon" is
' set decides, at each step, between editing and adding. Gender choices come from the species row
' in Common.dsPokemon, and the slot list is rebuilt from Common.dsMyPokemon whenever the box
' changes, so occupied slots cannot be picked. Text-change handlers hold the numbers in range as
' they are typed, and Save copies everything into the container, writes it with Update or AddNew,
' then reloads Common.dsMyPokemon.
Partial Public Class Plan_Save

	Dim _save As PokemonContainer
	Dim _num As Integer

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub Plan_Save_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			SetupForm()
			' Both session keys are cleared right after reading so a later opening of the form
			' does not reuse them. "EditMyPokemon" is left set because Save and the slot filter
			' still test it.
			_save = CType(Common.Session("SavePokemon"), PokemonContainer)
			Common.Session("SavePokemon") = Nothing
			_num = CInt(Common.Session("SelectedPokemon"))
			Common.Session("SelectedPokemon") = Nothing

			txtPokemon.Text = _save.Pokemon
			cboType.SelectedIndex = 0
			' LoadGender needs _num, so it must run after the session values are read.
			LoadGender()
			LoadBoxes()

			If Not Common.Session("EditMyPokemon") Is Nothing Then
				'Load values...
				Dim edit As PokemonContainer = CType(Common.Session("EditMyPokemon"), PokemonContainer)
				cboType.SelectedItem = edit.Type
				txtNamed.Text = edit.Name
				txtComments.Text = edit.Comments
				cboGender.SelectedItem = edit.Gender
				' Setting the box raises cboBox_SelectedIndexChanged, which rebuilds the slot
				' list, so the slot must be selected after the box or it is lost. Box and slot 0 are
				' stored for "N/A".
				cboBox.SelectedItem = IIf(edit.Box = 0, "N/A", edit.Box)
				cboSlot.SelectedItem = IIf(edit.Slot = 0, "N/A", edit.Slot)

				' The text box and the track bar are set separately because only the bar's Scroll
				' event copies one into the other.
				numLevel.Text = CStr(edit.Level)
				tbLevel.Value = edit.Level
				numHP.Text = CStr(edit.HP)
				numAtt.Text = CStr(edit.Att)
				numDef.Text = CStr(edit.Def)
				numSpA.Text = CStr(edit.SpA)
				numSpD.Text = CStr(edit.SpD)
				numSpeed.Text = CStr(edit.Speed)
				numEVHP.Text = CStr(edit.EVHP)
				numEVAtt.Text = CStr(edit.EVAtt)
				numEVDef.Text = CStr(edit.EVDef)
				numEVSpA.Text = CStr(edit.EVSpA)
				numEVSpD.Text = CStr(edit.EVSpD)
				numEVSpeed.Text = CStr(edit.EVSpeed)
			End If
		Catch ex As Exception
			Common.LogError(ex)
		End Try
	End Sub

	''' <summary>
	''' Setting cboBox.SelectedIndex raises cboBox_SelectedIndexChanged. With "N/A" chosen, that
	''' handler leaves the slot list holding only "N/A".
	''' </summary>
	Private Sub LoadBoxes()
		cboBox.Items.Add("N/A")
		For i As Integer = 1 To 14
			cboBox.Items.Add(i)
		Next
		cboSlot.Items.Add("N/A")

		cboBox.SelectedIndex = 0
		cboSlot.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Reads the species row's MaleGender value. "N/A" gives "None", "0%" gives only "Female",
	''' "100%" gives only "Male", and any other value, such as "50%", offers both. The first entry
	''' is then selected.
	''' </summary>
	Private Sub LoadGender()
		Try
			If Common.dsPokemon.Tables(0).Rows(_num)("MaleGender") = "N/A" Then
				cboGender.Items.Add("None")
			Else
				If Common.dsPokemon.Tables(0).Rows(_num)("MaleGender") = "0%" Then
					cboGender.Items.Add("Female")
				ElseIf Common.dsPokemon.Tables(0).Rows(_num)("MaleGender") = "100%" Then
					cboGender.Items.Add("Male")
				Else
					cboGender.Items.Add("Male")
					cboGender.Items.Add("Female")
				End If
			End If
			cboGender.SelectedIndex = 0
		Catch ex As Exception
			Common.LogError(ex)
		End Try
	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Dim result As MsgBoxResult
		Try
			result = MsgBox("Are you sure you want to cancel?", MsgBoxStyle.YesNo, "Confirm")
			If result = MsgBoxResult.Yes Then
				Me.Close()
			End If
		Catch ex As Exception
			Common.LogError(ex)
		End Try
	End Sub

	''' <summary>
	''' Every numeric box goes through Common.GetIntDefault, and "N/A" for box or slot is stored as
	''' 0, the same value the load code maps back to "N/A".
	''' </summary>
	Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
		Try
			_save.HP = Common.GetIntDefault(numHP.Text)
			_save.Att = Common.GetIntDefault(numAtt.Text)
			_save.Def = Common.GetIntDefault(numDef.Text)
			_save.SpA = Common.GetIntDefault(numSpA.Text)
			_save.SpD = Common.GetIntDefault(numSpD.Text)
			_save.Speed = Common.GetIntDefault(numSpeed.Text)
			_save.EVHP = Common.GetIntDefault(numEVHP.Text)
			_save.EVAtt = Common.GetIntDefault(numEVAtt.Text)
			_save.EVDef = Common.GetIntDefault(numEVDef.Text)
			_save.EVSpA = Common.GetIntDefault(numEVSpA.Text)
			_save.EVSpD = Common.GetIntDefault(numEVSpD.Text)
			_save.EVSpeed = Common.GetIntDefault(numEVSpeed.Text)
			_save.Level = Common.GetIntDefault(numLevel.Text)
			' Level 0 is stored as 1, because Level_Changed allows the box to be empty.
			If _save.Level = 0 Then _save.Level = 1
			_save.Type = cboType.Text
			_save.Name = txtNamed.Text
			If cboBox.Text = "N/A" Then
				_save.Box = 0
			Else
				_save.Box = CInt(cboBox.Text)
			End If
			If cboSlot.Text = "N/A" Then
				_save.Slot = 0
			Else
				_save.Slot = CInt(cboSlot.Text)
			End If
			_save.Gender = cboGender.Text
			_save.Comments = txtComments.Text
			' This inner handler shows the error and leaves the form open, so a failed write can
			' be retried without losing the entries.
			Try
				If Not Common.Session("EditMyPokemon") Is Nothing Then
					_save.Update()
				Else
					_save.AddNew()
				End If
				' The owned list is reloaded so the slot filter sees the newly used box and slot
				' the next time the form opens.
				Common.dsMyPokemon = Database.SelectData("Select * From MyPokemon")
				If Not Common.Session("EditMyPokemon") Is Nothing Then
					MsgBox("Update successful!", MsgBoxStyle.Information)
				Else
					MsgBox("Save successful!", MsgBoxStyle.Information)
				End If
				Me.Close()
			Catch ex As Exception
				Common.LogError(ex)
				MsgBox(ex.Message)
			End Try
		Catch ex As Exception
			Common.LogError(ex)
		End Try
	End Sub

	''' <summary>
	''' Slots 1 to 30 are listed, and every slot already used in the chosen box is removed. For
	''' example, if box 3 holds rows with slots 2 and 5, the list becomes 1, 3, 4, 6 to 30.
	''' </summary>
	Private Sub cboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBox.SelectedIndexChanged
		Try
			If cboBox.Text = "N/A" Then
				'Reset slot
				cboSlot.Items.Clear()
				cboSlot.Items.Add("N/A")
			Else
				'Remove options that are being used...
				cboSlot.Items.Clear()
				For i As Integer = 1 To 30
					cboSlot.Items.Add(i)
				Next
				Dim dv As New DataView
				dv.Table = Common.dsMyPokemon.Tables(0)
				Dim SelectedBox As Integer
				Try
					' If the text does not parse, SelectedBox stays 0 and the filter matches rows
					' whose Box is 0.
					SelectedBox = CInt(cboBox.Text)
				Catch
				End Try
				dv.RowFilter = "Box = " & SelectedBox & " AND Slot > 0"
                Dim p As Integer
				For i As Integer = 0 To dv.Count - 1
					If Not Common.Session("EditMyPokemon") Is Nothing Then
						'If editing a pokemon, don't remove the one we want the user to be allowed to save.
                        p = CInt(cboBox.Text)
                        ' When editing, the edited Pokémon's own box and slot stay in the list, so
                        ' saving it in place is still allowed. With it at box 3 slot 5, slot 5
                        ' remains.
                        If p = CType(Common.Session("EditMyPokemon"), PokemonContainer).Box And CInt(dv(i)("Slot")) = CType(Common.Session("EditMyPokemon"), PokemonContainer).Slot Then Continue For
						' The items were added as Integers, so removing by an Integer value
						' matches them.
						cboSlot.Items.Remove(CInt(dv(i)("Slot")))
					Else
						cboSlot.Items.Remove(CInt(dv(i)("Slot")))
					End If
				Next
			End If
			If cboSlot.Items.Count > 0 Then cboSlot.SelectedIndex = 0
		Catch ex As Exception
			Common.LogError(ex)
		End Try
	End Sub

	Private Sub tbLevel_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLevel.Scroll
		numLevel.Text = CStr(tbLevel.Value)
	End Sub

	Private Sub IV_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHP.TextChanged, numAtt.TextChanged, numDef.TextChanged, numSpA.TextChanged, numSpD.TextChanged, numSpeed.TextChanged
		' Writing 31 back raises TextChanged again, but the value is then within range, so the
		' second pass changes nothing.
		Dim value As Integer = Common.GetIntDefault(CType(sender, TextBox).Text)
		If value > 31 Then
			CType(sender, TextBox).Text = CStr(31)
		End If
	End Sub

	Private Sub EV_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles numEVHP.TextChanged, numEVAtt.TextChanged, numEVDef.TextChanged, numEVSpA.TextChanged, numEVSpD.TextChanged, numEVSpeed.TextChanged
		Dim value As Integer = Common.GetIntDefault(CType(sender, TextBox).Text)
		If value > 255 Then
			CType(sender, TextBox).Text = CStr(255)
		End If
		' After the 255 cap, only the box being edited is lowered, one step at a time, until
		' Common.AboveMaxEVs no longer reports the six values as too high. Each step re-raises
		' this handler for that box.
		While Common.AboveMaxEVs(Common.GetIntDefault(numEVHP.Text), Common.GetIntDefault(numEVAtt.Text), Common.GetIntDefault(numEVDef.Text), Common.GetIntDefault(numEVSpeed.Text), Common.GetIntDefault(numEVSpA.Text), Common.GetIntDefault(numEVSpD.Text))
			CType(sender, TextBox).Text = CStr(CDbl(CType(sender, TextBox).Text) - 1)
		End While
	End Sub

	Private Sub Level_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLevel.TextChanged
		' Keeps the level between 1 and 100, so "150" becomes "100" and "0" becomes "1". An empty
		' box is left alone so the user can clear it and type again.
		Dim _value As Integer = Common.GetIntDefault(numLevel.Text)
		If _value > 100 Then
			numLevel.Text = CStr(100)
		ElseIf Common.GetIntDefault(numLevel.Text) < 1 And numLevel.Text <> "" Then
			numLevel.Text = CStr(1)
		End If
	End Sub

	''' <summary>
	''' Every stat box and the level box send their key presses to Common.CheckNumeric.
	''' </summary>
	Private Sub NumericUpDown_MinValue(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numEVAtt.KeyPress, numHP.KeyPress, numDef.KeyPress, numEVSpD.KeyPress, numSpD.KeyPress, numEVSpA.KeyPress, numSpA.KeyPress, numSpeed.KeyPress, numEVSpeed.KeyPress, numEVHP.KeyPress, numEVDef.KeyPress, numAtt.KeyPress, numLevel.KeyPress
		Common.CheckNumeric(e)
	End Sub

	Private Sub cmdChooseBoxSlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChooseBoxSlot.Click
		Try
			' "BoxMode" tells the box viewer dialog it is choosing a location, and it is cleared
			' once the dialog closes.
			Common.Session("BoxMode") = "Choose"
			Dim mp As New MyPokemon_ViewBoxes
			mp.ShowDialog()
			Common.Session("BoxMode") = Nothing
			Try
				' The result is read as "box,slot", so "3,12" selects box 3 and then slot 12. The
				' box must come first, because selecting it rebuilds the slot list. If there is no
				' usable value, both lists keep their selection, and Finally still clears the key.
				cboBox.SelectedItem = CInt(CStr(Common.Session("SelectedBoxSlot")).Split(CType(",", Char))(0))
				cboSlot.SelectedItem = CInt(CStr(Common.Session("SelectedBoxSlot")).Split(CType(",", Char))(1))
			Catch
				Exit Try
			Finally
				Common.Session("SelectedBoxSlot") = Nothing
			End Try
		Catch ex As Exception
			Common.LogError(ex)
		End Try
	End Sub
End Class
