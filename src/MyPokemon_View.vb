Imports System.ComponentModel
Imports Pokemon3._0.Common

Public Class MyPokemon_View
    Inherits BaseForm

    Private data As DataView
    Private rows As DataTable

    '===========================================================================
    ' Pre-Processing
    Private Sub MyPokemon_View_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'setup the form stuff 
            SetupForm()

            'new data view
            data = New DataView

            'load the database data
            If CheckLoad(dsPokemon) Then Database.LoadPokemonNames()
            ' The MyPokemon table is fetched here only when CheckLoad allows it. Otherwise the
            ' dsMyPokemon already held is used.
            If CheckLoad(dsMyPokemon) Then dsMyPokemon = Database.SelectData("Select * From MyPokemon")

            'setup listview pages
            SetupListView(lvData, "Pokemon,Type,Named,Ability,Personality,Hold Item", "70,100,100,100,70,100")
            SetupListView(lvMoves, "Move1,Move2,Move3,Move4", "135,135,135,135")
            ' The first column is given width 0, so it is hidden. LoadStats fills it by listing
            ' "HP" twice.
            SetupListView(lvStats, "|,Hit Points,Attack,Defense,Special Att,Special Def,Speed,Total", "0,77,77,77,77,77,77,78")

            'text-align right by each column
            SetupColumnAlign()

            'load the main listview data
            LoadPokemon()

        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ' SetupColumnAlign
    Private Sub SetupColumnAlign()
        ' Includes the hidden first column as well.
        For a As Int32 = 0 To lvStats.Columns.Count - 1 Step 1
            lvStats.Columns(a).TextAlign = HorizontalAlignment.Right
        Next a
    End Sub

    ' LoadPokemon
    Private Sub LoadPokemon()
        lvData.Items.Clear()
        lvMoves.Items.Clear()
        lvStats.Items.Clear()
        txtComments.Text = ""

        ' The Hidden Power type is added to a copy shown here only, so the rows that Edit, Track
        ' EVs and Set IVs read and save back keep the moves as saved.
        rows = dsMyPokemon.Tables(0).Copy
        For a As Int32 = 0 To rows.Rows.Count - 1 Step 1
            ' Only rows with a non-empty HPType are passed through CheckMove, and every move slot
            ' of such a row is checked.
            If Not (rows.Rows(a).Item("HPType") = "") Then
                CheckMove(rows, a, "Move1")
                CheckMove(rows, a, "Move2")
                CheckMove(rows, a, "Move3")
                CheckMove(rows, a, "Move4")
            End If
        Next a

        'add the main data to the listview
        LoadListViewData(lvData, rows, "Pokemon,Type,Named,Ability,Personality,HoldItem", 0, rows.Rows.Count - 1)
    End Sub

    '===========================================================================
    'Main Processing -> Click Pokemon

    ' lvData -> Click (Item Changes)
    Private Sub lvData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvData.SelectedIndexChanged
        Dim sel As New ListView.SelectedListViewItemCollection(lvData)
        ' When the selection moves, the list first reports zero selected items, so the buttons are
        ' disabled and then enabled again for the new item.
        If sel.Count = 1 Then
            ' set the row data to the selected listview item
            SetTheRow(sel)

            'moves
            lvMoves.Items.Clear()
            ' Reads from data, so SetTheRow must run first.
            LoadListViewData(lvMoves, data, "Move1,Move2,Move3,Move4")

            'comments
            txtComments.Text = CType(data(0)("Comments"), String)

            'enable the option buttons
            cmdSetIV.Enabled = True
            cmdEdit.Enabled = True
            cmdDelete.Enabled = True
            cmdTrack.Enabled = True

            'load the pokemon stats for the selected pokemon
            LoadStats()
        Else
            'disable
            cmdSetIV.Enabled = False
            cmdEdit.Enabled = False
            cmdDelete.Enabled = False
            cmdTrack.Enabled = False
        End If
    End Sub

    '--------------------------------------------------------------------------------------
    ' LoadStats
    Private Sub LoadStats()
        Try
            'declare the selection
            Dim sel As New ListView.SelectedListViewItemCollection(lvData)

            'varibles that i use:
            Dim intStatHP, intStatAtt, intStatDef, intStatSpA, intStatSpD, intStatSpeed As Int32

            'get the base stats for the viewed pokemon
            Dim dv As New DataView 'get zee pokemon data
            Dim dsVPok As DataTable 'get the pokemon data
            dv.Table = dsPokemon.Tables(0)
            ' Quotes are doubled so a name containing an apostrophe still forms a valid filter. If
            ' no row matches, dv(0) below throws, and the Try logs it.
            dv.RowFilter = "Pokemon = '" & Replace(data(0)("Pokemon").ToString(), "'", "''") & "'"

            'zeeee qql at the personalities!
            dsVPok = Database.SelectData("Select * From Personalities Where Personality = '" & Replace(data(0)("Personality").ToString(), "'", "''") & "'").Tables(0)

            'check to make sure zee personality is in the database
            If dsVPok.Rows.Count = 0 Then dsVPok = Database.SelectData("Select * From Personalities Where Personality = 'Serious'").Tables(0)

            'the viewed pokemon's stats
            intStatHP = GetHPStat(dv(0)("HP"), data(0)("HP"), data(0)("EVHP"), data(0)("Level"))
            intStatAtt = GetNonHPStat(dv(0)("Att"), data(0)("Att"), data(0)("EVAtt"), data(0)("Level"), dsVPok.Rows(0)("Att"))
            intStatDef = GetNonHPStat(dv(0)("Def"), data(0)("Def"), data(0)("EVDef"), data(0)("Level"), dsVPok.Rows(0)("Def"))
            intStatSpA = GetNonHPStat(dv(0)("SpA"), data(0)("SpA"), data(0)("EVSpA"), data(0)("Level"), dsVPok.Rows(0)("SpA"))
            intStatSpD = GetNonHPStat(dv(0)("SpD"), data(0)("SpD"), data(0)("EVSpD"), data(0)("Level"), dsVPok.Rows(0)("SpD"))
            intStatSpeed = GetNonHPStat(dv(0)("Speed"), data(0)("Speed"), data(0)("EVSpeed"), data(0)("Level"), dsVPok.Rows(0)("Speed"))

            'add the stats to the listview
            lvStats.Items.Clear()

            'create a new datatable, to add to the listview
            Dim dtStats As New DataTable 'new datatable
            dtStats.Columns.Add("HP") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ HP
            dtStats.Columns.Add("Att") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ Att
            dtStats.Columns.Add("Def") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ Def
            dtStats.Columns.Add("Sp A") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ Spc Att
            dtStats.Columns.Add("Sp D") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ Spc Def
            dtStats.Columns.Add("Spd") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ Spd
            dtStats.Columns.Add("Total") 'COLUMN+++++++++++++++++++++++++++++++++++++++++++++++++++++++ Total

            'create a row
            Dim dr As DataRow = dtStats.NewRow()
            dr("HP") = intStatHP
            dr("Att") = intStatAtt
            dr("Def") = intStatDef
            dr("Sp A") = intStatSpA
            dr("Sp D") = intStatSpD
            dr("Spd") = intStatSpeed
            ' Total is the plain sum of the six computed stats, e.g. 100+80+70+60+70+90 = 470.
            dr("Total") = intStatHP + intStatAtt + intStatDef + intStatSpA + intStatSpD + intStatSpeed

            'add the row
            dtStats.Rows.Add(dr)

            'add the stats to the listview
            LoadListViewData(lvStats, dtStats, "HP,HP,Att,Def,Sp A,Sp D,Spd,Total", 0, 0)
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    ' SelectRow
    Private Sub SetTheRow(ByVal selected As ListView.SelectedListViewItemCollection)
        'main set
        data.Table = rows
        ' The row is found by the first three list columns (Pokemon, Type, Named), with single
        ' quotes doubled for the filter syntax. If two rows share all three values, the filter
        ' keeps both, and callers reading data(0) get whichever comes first.
        data.RowFilter = String.Format("Pokemon = '{0}' AND Type = '{1}' AND Named = '{2}'", _
           Replace(selected(0).SubItems(0).Text, "'", "''"), Replace(selected(0).SubItems(1).Text, "'", "''"), _
           Replace(selected(0).SubItems(2).Text, "'", "''"))
    End Sub

    '--------------------------------------------------------------------------------------
    ' Edit
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim sel As New ListView.SelectedListViewItemCollection(lvData)
        If sel.Count = 1 Then
            'set the session to the pokemon i want edited
            Session("EditMyPokemon") = New PokemonContainer(sel(0).SubItems(0).Text, sel(0).SubItems(1).Text, sel(0).SubItems(2).Text)

            'open the edit form
            StartNewForm(New MyPokemon_Plan)
        End If
    End Sub

    ' ReloadPage
    Public Sub ReloadPage()
        LoadPokemon()
        ' The list was just rebuilt with nothing selected, so the buttons that need a selection
        ' are turned off.
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmdSetIV.Enabled = False
        cmdTrack.Enabled = False
    End Sub

    ' TrackEVs
    Private Sub cmdTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrack.Click
        Dim sel As New ListView.SelectedListViewItemCollection(lvData)
        If sel.Count = 1 Then
            'set the session to the pokemon i want edited
            Session("EditMyPokemon") = New PokemonContainer(sel(0).SubItems(0).Text, sel(0).SubItems(1).Text, sel(0).SubItems(2).Text)

            'open the edit form
            Dim frmEV As New Plan_TrackEVs
            frmEV.ShowDialog()
            frmEV.Dispose()
        End If
    End Sub

    ' Set IVs
    Private Sub cmdSetIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetIV.Click
        Dim sel As New ListView.SelectedListViewItemCollection(lvData)
        If sel.Count = 1 Then
            'set the session to the pokemon i want edited
            Session("EditMyPokemon") = New PokemonContainer(sel(0).SubItems(0).Text, sel(0).SubItems(1).Text, sel(0).SubItems(2).Text)

            'open the edit form
            Dim frmEV As New Plan_SetIVs
            frmEV.ShowDialog()
            frmEV.Dispose()
        End If
    End Sub

    ' Delete
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim msg As MsgBoxResult

        'confirm
        msg = MsgBox("Are you sure you want to delete your creation?", MsgBoxStyle.YesNo)

        Dim sel As New ListView.SelectedListViewItemCollection(lvData)

        If sel.Count = 1 AndAlso msg = MsgBoxResult.Yes Then
            'get the container
            Dim co As New PokemonContainer(sel(0).SubItems(0).Text, sel(0).SubItems(1).Text, sel(0).SubItems(2).Text)

            'use the container's function to delete
            co.Delete()

            'reload the data
            dsMyPokemon = Database.SelectData("Select * From MyPokemon")

            'reload the page
            ReloadPage()
        End If
    End Sub
End Class
