' Shows one of 14 storage boxes of the MyPokemon table as 30 picture slots, each with a tooltip
' built from its row, and lets the user swap two slots, clear a slot to box 0, open an editor, or,
' in BoxMode, pick an empty slot. Choosing a box and each 5-second timer tick both call LoadBoxes;
' the _loaded flag decides whether a pass rebuilds every slot's Tag and tooltip or only cycles
' picture modes. Each slot's Tag is the plain slot number when empty or "slot,number" when
' occupied, and the Fixed3D border marks the selected slot for every button. Moving takes two
' steps: cmdMoveTo records the source and disables itself, and the next slot click performs the
' swap.
Option Explicit On 

Imports System.Data.OleDb
Public Class MyPokemon_ViewBoxes
    Inherits BaseForm

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on PicChange receives its Tick events.
    ''' </summary>
    Private WithEvents _timer As Timer

    ''' <summary>
    ''' Picture mode copied into each slot's Text on a full rebuild; later passes hand pic.Text to
    ''' GetPicMode and GetPokemonImage.
    ''' </summary>
    Dim _PicMode As String
    ''' <summary>
    ''' False means the next LoadBoxes pass rebuilds tags and tooltips for all 30 slots; LoadBox
    ''' sets it True after slot 30.
    ''' </summary>
    Dim _loaded As Boolean
    Dim _tooltips As ToolTip
#Region "Method RO vars"
    ''' <summary>
    ''' Source box and slot for a pending move or a remove, set by cmdMoveTo and cmdRemove and read
    ''' by the slot click handler.
    ''' </summary>
    Dim _SelectedBox As Integer
    Dim _SelectedSlot As Integer
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MyPokemon_ViewBoxes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            ' The tooltip object must exist before cboBox.SelectedIndex is set below, because that
            ' raises the first LoadBoxes pass, which calls SetToolTip.
            _tooltips = New ToolTip
            _tooltips.ReshowDelay = 100
            _tooltips.InitialDelay = 100
            _tooltips.AutoPopDelay = 30000
            _loaded = False
            _PicMode = "RS"
            _timer = New Timer
            _timer.Interval = 5000
            _timer.Start()
            ' When CheckLoad returns True, the whole MyPokemon table is read; every DataView in
            ' this form filters this in-memory copy.
            If CheckLoad(dsMyPokemon) Then dsMyPokemon = Database.SelectData("Select * From MyPokemon")
            ' Box numbers 1 to 14 go in as integers, so cboBox.Text is a plain number that filters
            ' and CInt calls rely on.
            For xx As Integer = 1 To 14
                cboBox.Items.Add(xx)
            Next
            cboBox.SelectedIndex = 0
            ' In chooser mode editing is disabled and the control box is hidden, so the form
            ' closes through Choose or Cancel.
            If Session("BoxMode") IsNot Nothing Then
                Me.ControlBox = False
                cmdChoose.Visible = True
                cmdCancel.Visible = True
                cmdEdit.Enabled = False
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBox.SelectedIndexChanged
        ' Switching boxes must rebuild every slot, or tags and tooltips from the previous box
        ' would remain.
        _loaded = False
        LoadBoxes()
    End Sub

    Private Sub PicChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles _timer.Tick
        LoadBoxes()
    End Sub

    ''' <summary>
    ''' Slots run in order 1 to 30 because only slot 30 sets _loaded; if any call throws, the rest
    ''' are skipped, _loaded stays False and the next tick retries the full rebuild.
    ''' </summary>
    Private Sub LoadBoxes()
        Try
            LoadBox(pb1, 1)
            LoadBox(pb2, 2)
            LoadBox(pb3, 3)
            LoadBox(pb4, 4)
            LoadBox(pb5, 5)
            LoadBox(pb6, 6)
            LoadBox(pb7, 7)
            LoadBox(pb8, 8)
            LoadBox(pb9, 9)
            LoadBox(pb10, 10)
            LoadBox(pb11, 11)
            LoadBox(pb12, 12)
            LoadBox(pb13, 13)
            LoadBox(pb14, 14)
            LoadBox(pb15, 15)
            LoadBox(pb16, 16)
            LoadBox(pb17, 17)
            LoadBox(pb18, 18)
            LoadBox(pb19, 19)
            LoadBox(pb20, 20)
            LoadBox(pb21, 21)
            LoadBox(pb22, 22)
            LoadBox(pb23, 23)
            LoadBox(pb24, 24)
            LoadBox(pb25, 25)
            LoadBox(pb26, 26)
            LoadBox(pb27, 27)
            LoadBox(pb28, 28)
            LoadBox(pb29, 29)
            LoadBox(pb30, 30)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub LoadBox(ByRef pic As PictureBox, ByVal slot As Integer)
        If _loaded = False Then
            pic.Text = _PicMode
            pic.BorderStyle = BorderStyle.FixedSingle
            ' Starts as the integer slot and becomes "slot,number" only when a row matches below;
            ' an empty slot keeps the integer.
            pic.Tag = slot
            Dim myView As New DataView
            myView.Table = dsMyPokemon.Tables(0)
            _tooltips.SetToolTip(pic, "Slot: " & slot)
            ' Box and slot are compared as quoted values, e.g. box 3, slot 7 gives "Box = '3' AND
            ' Slot = '7'".
            myView.RowFilter = "Box = '" & cboBox.Text & "' AND Slot = '" & slot.ToString & "'"
            Try
                ' With no matching row, myView(0) throws; the empty Catch swallows it, leaving the
                ' integer Tag and the "Slot: n" tooltip, which is how empty slots are represented.
                pic.Tag = slot.ToString & "," & myView(0)("Number")
                ' First tooltip line is name, type, nickname and held item; the ability follows on
                ' its own line, then the EV line and moves are appended.
                Dim tinfo As String = String.Format("{0} ({1}) - ""{2}"" @ {3}{4}{5}{4}", myView(0)("Pokemon"), myView(0)("Type"), myView(0)("Named"), myView(0)("HoldItem"), Environment.NewLine, myView(0)("Ability"))
                Dim einfo As String = ""

                With myView
                    ' When all six EVs are zero the line reads "No EVs Assigned - " plus
                    ' Personality. Otherwise, e.g. HP 252 and Speed 252 give "252 HP, 252 Speed,
                    ' ", the Trim calls strip the trailing space and comma, and " - " plus
                    ' Personality is added.
                    If CInt(.Item(0)("EVHP")) + CInt(.Item(0)("EVAtt")) + CInt(.Item(0)("EVDef")) + CInt(.Item(0)("EVSpA")) + CInt(.Item(0)("EVSpD")) + CInt(.Item(0)("EVSpeed")) = 0 Then
                        einfo = "No EVs Assigned - " & .Item(0)("Personality")
                    Else
                        If CInt(.Item(0)("EVHP")) > 0 Then einfo &= CInt(.Item(0)("EVHP")) & " HP, "
                        If CInt(.Item(0)("EVAtt")) > 0 Then einfo &= CInt(.Item(0)("EVAtt")) & " Att, "
                        If CInt(.Item(0)("EVDef")) > 0 Then einfo &= CInt(.Item(0)("EVDef")) & " Def, "
                        If CInt(.Item(0)("EVSpA")) > 0 Then einfo &= CInt(.Item(0)("EVSpA")) & " SpA, "
                        If CInt(.Item(0)("EVSpD")) > 0 Then einfo &= CInt(.Item(0)("EVSpD")) & " SpD, "
                        If CInt(.Item(0)("EVSpeed")) > 0 Then einfo &= CInt(.Item(0)("EVSpeed")) & " Speed, "
                        einfo = einfo.Trim
                        einfo = einfo.Trim(","c) & " - " & .Item(0)("Personality")
                    End If
                    ' Each move goes on its own line with '*' trimmed from both ends; a move equal
                    ' to "Hidden Power" gets " - " and HPType appended. IIf evaluates both
                    ' branches, so HPType is read for all four moves.
                    Dim Moves As String = String.Format("{0}{1}{0}{2}{0}{3}{0}{4}", Environment.NewLine, _
                                                        IIf(CStr(.Item(0)("Move1")).Trim("*"c) = "Hidden Power", _
                                                            CStr(.Item(0)("Move1")).Trim("*"c) & " - " & CStr(.Item(0)("HPType")), _
                                                            CStr(.Item(0)("Move1")).Trim("*"c)), _
                                                        IIf(CStr(.Item(0)("Move2")).Trim("*"c) = "Hidden Power", _
                                                            CStr(.Item(0)("Move2")).Trim("*"c) & " - " & CStr(.Item(0)("HPType")), _
                                                            CStr(.Item(0)("Move2")).Trim("*"c)), _
                                                        IIf(CStr(.Item(0)("Move3")).Trim("*"c) = "Hidden Power", _
                                                            CStr(.Item(0)("Move3")).Trim("*"c) & " - " & CStr(.Item(0)("HPType")), _
                                                            CStr(.Item(0)("Move3")).Trim("*"c)), _
                                                        IIf(CStr(.Item(0)("Move4")).Trim("*"c) = "Hidden Power", _
                                                            CStr(.Item(0)("Move4")).Trim("*"c) & " - " & CStr(.Item(0)("HPType")), _
                                                            CStr(.Item(0)("Move4")).Trim("*"c)))
                    tinfo = tinfo & einfo & Moves
                End With

                _tooltips.SetToolTip(pic, tinfo)
            Catch
            End Try

            ' Marks the rebuild finished so later ticks take the Else branch and only change
            ' picture modes.
            If slot = 30 Then _loaded = True
        Else
            GetPicMode(pic.Text)
        End If
        ' Occupied slots, whose Tag was rewritten to "slot,number", go to LoadPic; empty slots
        ' keep the integer Tag equal to slot and have their image cleared.
        If pic.Tag <> slot Then
            LoadPic(pic)
        Else
            pic.Image = Nothing
        End If
    End Sub

    Private Sub LoadPic(ByRef pic As PictureBox)
        ' Takes the Pokemon number after the comma, e.g. Tag "7,25" gives 25.
        Dim num As Integer = CInt(CStr(pic.Tag).Split(","c)(1))
        ' Keeps calling GetPicMode until GetPokemonImage returns True; the loop ends only on that
        ' result.
        While GetPokemonImage(num, pic.Image, pic.Text) = False
            GetPicMode(pic.Text)
        End While
    End Sub

    ''' <summary>
    ''' Resets every PictureBox directly on the form to FixedSingle, then gives the clicked one
    ''' Fixed3D; that border is the selection read by Choose, Move, Remove and Edit.
    ''' </summary>
    Private Sub ShowSelectedPicture(ByVal sender As PictureBox)
        For xx As Integer = 0 To Me.Controls.Count - 1
            If TypeOf (Me.Controls(xx)) Is PictureBox Then
                CType(Me.Controls(xx), PictureBox).BorderStyle = BorderStyle.FixedSingle
            End If
        Next
        sender.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub pb1_to_30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb1.Click, pb2.Click, pb3.Click, _
        pb4.Click, pb5.Click, pb6.Click, pb7.Click, pb8.Click, pb9.Click, _
        pb10.Click, pb11.Click, pb12.Click, pb13.Click, pb14.Click, _
        pb15.Click, pb16.Click, pb17.Click, pb18.Click, pb19.Click, _
        pb20.Click, pb21.Click, pb22.Click, pb23.Click, pb24.Click, _
        pb25.Click, pb26.Click, pb27.Click, pb28.Click, pb29.Click, _
        pb30.Click
        Try
            ShowSelectedPicture(sender)
            ' A disabled cmdMoveTo is the only marker that cmdMoveTo_Click recorded a source and
            ' is waiting for a target click.
            If cmdMoveTo.Enabled = False Then
                Dim selectedView As New DataView
                selectedView.Table = dsMyPokemon.Tables(0)
                selectedView.RowFilter = "Box = " & _SelectedBox & " AND Slot = " & _SelectedSlot
                ' The target slot is the part of the Tag before any comma, so it works for empty
                ' ("7") and occupied ("7,25") targets alike.
                Dim MoveMessage As String = String.Format("Proceed with switching {0} ({1}) - ""{2}"" from Box {3} Slot {4} with Box {5} Slot {6}?", _
                                                          selectedView(0)("Pokemon"), selectedView(0)("Type"), _
                                                          selectedView(0)("Named"), _SelectedBox, _
                                                          _SelectedSlot, cboBox.Text, CStr(sender.Tag).Split(","c)(0))
                Dim mResponse As MsgBoxResult = MsgBox(MoveMessage, MsgBoxStyle.YesNoCancel, "Verify Move")
                ' Cancel abandons the move and restores the buttons, with Edit only outside
                ' BoxMode; No falls through, keeping the move pending so another target can be
                ' clicked.
                If mResponse = MsgBoxResult.Cancel Then
                    cmdMoveTo.Enabled = True
                    cmdRemove.Enabled = True
                    cmdEdit.Enabled = Session("BoxMode") Is Nothing
                    Exit Sub
                End If

                If mResponse = MsgBoxResult.Yes Then
                    ' The swap parks the target's row at -1,-1, moves the source into the target,
                    ' then moves the parked row into the source. E.g. source 2/5 and target 3/7:
                    ' row at 3/7 goes to -1/-1, row at 2/5 goes to 3/7, and row at -1/-1 goes to
                    ' 2/5. For an empty target the first and third updates match nothing, giving a
                    ' plain move. Without parking, two rows would share 3/7 and the third update
                    ' could not tell them apart.
                    Dim cmd As New OleDbCommand
                    ''Move Pokemon to blank slot
                    cmd.CommandText = "Update MyPokemon Set Box = -1, Slot = -1 " & _
                        "Where Box = @Box and Slot = @Slot"
                    cmd.Parameters.Add("@Box", OleDbType.Numeric).Value = CInt(cboBox.Text)
                    cmd.Parameters.Add("@Slot", OleDbType.Numeric).Value = CInt(CStr(sender.Tag).Split(","c)(0))
                    Database.UpdateData(cmd)
                    ''Move empty slot selected
                    cmd = New OleDbCommand
                    cmd.CommandText = "Update MyPokemon Set Box = @Box, Slot = @Slot " & _
                        "Where Box = @Box2 and Slot = @Slot2"
                    ' OleDb binds parameters by position, not by name, so they are added in the
                    ' order their placeholders appear in the SQL.
                    cmd.Parameters.Add("@Box", OleDbType.Numeric).Value = CInt(cboBox.Text)
                    cmd.Parameters.Add("@Slot", OleDbType.Numeric).Value = CInt(CStr(sender.Tag).Split(","c)(0))
                    cmd.Parameters.Add("@Box2", OleDbType.Numeric).Value = _SelectedBox
                    cmd.Parameters.Add("@Slot2", OleDbType.Numeric).Value = _SelectedSlot
                    Database.UpdateData(cmd)
                    'Update SelectedBox/Slot to new Box/slot
                    cmd = New OleDbCommand
                    cmd.CommandText = "Update MyPokemon Set Box = @Box2, Slot = @Slot2 " & _
                        "Where Box = @Box and Slot = @Slot"
                    ' Box2 and Slot2 come first here because they appear first in this statement's
                    ' SQL.
                    cmd.Parameters.Add("@Box2", OleDbType.Numeric).Value = _SelectedBox
                    cmd.Parameters.Add("@Slot2", OleDbType.Numeric).Value = _SelectedSlot
                    cmd.Parameters.Add("@Box", OleDbType.Numeric).Value = -1
                    cmd.Parameters.Add("@Slot", OleDbType.Numeric).Value = -1
                    Database.UpdateData(cmd)
                    ' The table is read again and _loaded reset below so every slot's Tag and
                    ' tooltip reflect the new positions.
                    dsMyPokemon = Database.SelectData("Select * From MyPokemon")
                    MsgBox("Move Complete!")
                    cmdMoveTo.Enabled = True
                    cmdRemove.Enabled = True
                    cmdEdit.Enabled = Session("BoxMode") Is Nothing
                    _loaded = False
                    LoadBoxes()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#Region "Method Buttons"
    Private Sub cmdChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoose.Click
        Try
            For xx As Integer = 0 To Me.Controls.Count - 1
                If TypeOf (Me.Controls(xx)) Is PictureBox Then
                    Dim pic As PictureBox = CType(Me.Controls(xx), PictureBox)
                    If pic.BorderStyle = BorderStyle.Fixed3D Then
                        ' Only a Tag with no comma, i.e. an empty slot, is accepted; the result is
                        ' stored as "box,slot", e.g. "3,7", before closing.
                        If CStr(pic.Tag).Split(","c).Length = 1 Then
                            Session("SelectedBoxSlot") = cboBox.Text & "," & pic.Tag 'Slot
                            Me.Close()
                            Exit Sub
                        End If
                    End If
                End If
            Next
            ' Reached when no slot is selected or the selected slot is occupied.
            MsgBox("Please select an empty box!", MsgBoxStyle.Critical)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdMoveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveTo.Click
        Try
            Dim selected As Boolean = False
            For xx As Integer = 0 To Me.Controls.Count - 1
                If TypeOf (Controls(xx)) Is PictureBox Then
                    Dim pic As PictureBox = CType(Me.Controls(xx), PictureBox)
                    If pic.BorderStyle = BorderStyle.Fixed3D Then
                        ' Only an occupied slot can be a move source; an empty selection leaves
                        ' selected False.
                        If pic.Tag.ToString.Split(","c).Length > 1 Then
                            _SelectedBox = CInt(cboBox.Text)
                            _SelectedSlot = CInt(CStr(Me.Controls(xx).Tag).Split(","c)(0))
                            selected = True
                        End If
                    End If
                End If
            Next
            If selected = False Then
                MsgBox("Please select a Pokemon to be moved!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            'Disable Controls
            cmdRemove.Enabled = False
            ' Disabling cmdMoveTo is the signal the slot click handler checks to finish the move.
            cmdMoveTo.Enabled = False
            cmdEdit.Enabled = False

            'Begin Move, click on a pokemon to move to
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Try
            Dim selected As Boolean = False
            For xx As Integer = 0 To Me.Controls.Count - 1
                If TypeOf (Controls(xx)) Is PictureBox Then
                    Dim pic As PictureBox = CType(Me.Controls(xx), PictureBox)
                    ' Unlike cmdMoveTo, an empty slot is accepted here; its update then matches no
                    ' row.
                    If pic.BorderStyle = BorderStyle.Fixed3D Then
                        _SelectedBox = CInt(cboBox.Text)
                        _SelectedSlot = CInt(CStr(Me.Controls(xx).Tag).Split(","c)(0))
                        selected = True
                    End If
                End If
            Next
            If selected = False Then
                MsgBox("Please select a Pokemon to be moved!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Dim mResponse As MsgBoxResult = MsgBox("Removing here will change the selected Pokemon's Box and Slot to 0." & _
                                                   Environment.NewLine & _
                                                   "It will NOT be deleted from the database.  Proceed?", _
                                                   MsgBoxStyle.YesNo)
            If mResponse = MsgBoxResult.Yes Then
                Dim cmd As New OleDbCommand
                'Move Pokemon to 0,0
                cmd.CommandText = "Update MyPokemon Set Box = 0, Slot = 0 " & _
                    "Where Box = @Box and Slot = @Slot"
                cmd.Parameters.Add("@Box", OleDbType.Numeric).Value = _SelectedBox
                cmd.Parameters.Add("@Slot", OleDbType.Numeric).Value = _SelectedSlot
                Database.UpdateData(cmd)
                dsMyPokemon = Database.SelectData("Select * From MyPokemon")
                MsgBox("Remove Complete!")
                _loaded = False
                LoadBoxes()
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

#End Region

#Region "Form Buttons"
    Private Sub MyPokemon_ViewBoxes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Stops ticks from calling LoadBoxes after the form has closed.
        _timer.Stop()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            For xx As Integer = 0 To Me.Controls.Count - 1
                If TypeOf (Me.Controls(xx)) Is PictureBox Then
                    Dim pic As PictureBox = CType(Me.Controls(xx), PictureBox)
                    If pic.BorderStyle = BorderStyle.Fixed3D Then
                        If CStr(pic.Tag).Split(","c).Length > 1 Then
                            ' The selected box and slot travel to MyPokemon_Plan through
                            ' Session("EditMyPokemon").
                            Dim container As PokemonContainer = New PokemonContainer(CInt(cboBox.Text), CInt(CStr(pic.Tag).Split(","c)(0)))
                            Session("EditMyPokemon") = container
                            StartNewForm(New MyPokemon_Plan)
                            Exit Sub
                        End If
                    End If
                End If
            Next
            MsgBox("Please select a Pokemon to edit!", MsgBoxStyle.Critical)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Forces a full rebuild from the current dsMyPokemon without re-reading the database.
    ''' </summary>
    Public Sub ReloadBoxes()
        _loaded = False
        LoadBoxes()
    End Sub

#End Region

End Class
