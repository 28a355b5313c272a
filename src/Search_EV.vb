''' <summary>
''' Shows the effort-value yields of a chosen Pokemon, and on request shows fixed text listing
''' places to gain each stat. Loading fills and sets up the combo box and the list view, then
''' selects index 0. That selection raises the selection handler, so the list view is filled
''' straight away. The name text box and the number box both pass their input to TypeFind along with
''' the combo box, and every later change of the combo selection refreshes the list view through
''' that same handler. The six stat buttons only replace the text of txtBest and share no state with
''' the lookup path.
''' </summary>
Public Class Search_EV
    Inherits BaseForm

#Region "Form Handlers"
    'All Commands and Code for the Form are handled.

    Private Sub Search_EV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetupForm()
        ' Pokemon names are loaded only when CheckLoad accepts dsPokemon, but the combo box is
        ' filled in either case.
        If CheckLoad(dsPokemon) Then LoadPokemonNames()
        LoadPokemonComboData(cboPokemon)
        ' The first column has width 0, so it stays hidden and only the six stat columns, HP to
        ' Speed, are visible.
        SetupListView(lvStats, "|,HP,Att,Def,Sp Att,Sp Def,Speed", "0,55,55,55,55,56,56")
        ' This must run after SetupListView, because it indexes columns 1 to 6 and those exist
        ' only once the list view has been set up.
        SetupColumnAlign()

        ' Setting index 0 raises SelectedIndexChanged, which fills lvStats for the first entry;
        ' this throws if the combo box has no items.
        cboPokemon.SelectedIndex = 0
    End Sub

    Private Sub SetupColumnAlign()
        ' Counting starts at 1 so the hidden column 0 keeps its alignment, and the loop stops
        ' after 6, covering exactly the six stat columns.
        Dim sCount As Integer = 1
        Do
            lvStats.Columns(sCount).TextAlign = HorizontalAlignment.Center
            sCount = sCount + 1
        Loop While sCount <= 6
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        ' The typed name is passed unchanged, so even partial or empty text goes to TypeFind.
        TypeFind(cboPokemon, txtPokemon.Text)
    End Sub
    Private Sub numPokemon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        'Make sure that they don't go over the idnumber of pokemon
        If GetIntDefault(numPokemon.Text) > 389 Then
            ' Values above 389 are forced back to 389, so typing 500 leaves 389 in the box.
            ' Setting Text raises this handler again, but the second pass is in range and changes
            ' nothing.
            numPokemon.Text = 389
        ElseIf GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then
            ' Values below 1 become 1, but an empty box is left alone so the user can clear it
            ' before typing a new number.
            numPokemon.Text = 1
        End If
        ' The number is passed only after clamping, so TypeFind sees at most 389.
        TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub cboPokemon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPokemon.SelectedIndexChanged
        ' With no selection the handler leaves before clearing, so the rows already shown stay in
        ' place.
        If cboPokemon.SelectedIndex < 0 Then Exit Sub
        lvStats.Items.Clear()
        ' EVHP appears twice, once for the hidden column and once for HP, so the seven fields line
        ' up with the seven columns. Start and end are both the selected index, so exactly one row
        ' of table 0 is shown: the row at the combo position.
        LoadListViewData(lvStats, dsPokemon.Tables(0), "EVHP,EVHP,EVAtt,EVDef,EVSpA,EVSpD,EVSpeed", cboPokemon.SelectedIndex, cboPokemon.SelectedIndex)
    End Sub


    ''' <summary>
    ''' Each button overwrites txtBest rather than adding to it, and the doubled vbCrLf leaves a
    ''' blank line between the wild spots and the Vs Seeker trainers.
    ''' </summary>
    Private Sub cmdHP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHP.Click
        txtBest.Text = "- (R/S) Rusturf Tunnel - Whismur (1 HP)" & vbCrLf & _
                        "- (R/S) Petalburg City, Surfing - Marill (2 HP)" & vbCrLf & _
                        "- (FR/LG) Island 3, Patch of grass after the cave at the beginning - Dunsparce (1 HP)" & vbCrLf & _
                        "- (LG) Viridian City, Surfing - Slowpoke (1 HP)" & vbCrLf & vbCrLf & _
                        "- (FR/LG) Vs Seeker:" & vbCrLf & _
                        " - Route 8 - Lass Julia - L22 Clefairy (x2) - 4 EVs" & vbCrLf & _
                        " - Route 8 - Twins Eli and Anne - L28 Clefairy and L28 Jigglypuff - 4 EVs" & vbCrLf & _
                        " - Route 8 - Lass Paige - L23 NidoranF, L23Nidorina - 3 EVs"
    End Sub

    ''' <summary>
    ''' This uses the same layout as the HP text: wild spots first, then Vs Seeker trainers with the
    ''' total Attack EVs of each team.
    ''' </summary>
    Private Sub cmdAtt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAtt.Click
        txtBest.Text = "- (S) Mt Pyre, Bottom Floor - Shuppets (1 Att)" & vbCrLf & _
                        "- (R/S) Route 112 - Machop (1 Att) - But it's not as common Numel (1 Sp Att )" & vbCrLf & _
                        "- (R/S) Route 111 - Trapinch (1 Att) - But there are many other Pokemon there" & vbCrLf & _
                        "- (FR/LG) Mt. Moon - Paras (1 Att)" & vbCrLf & vbCrLf & _
                        "- (FR/LG) Vs Seeker:" & vbCrLf & _
                        " - Cycling Road (left path) - Cue Ball Jamal - L26 Mankey (x2), L26 Machamp, L26 Machop - 6 EVs" & vbCrLf & _
                        " - Route 15 - Bird Keeper Chester - L48 Dodrio (x3) - 6 EVs" & vbCrLf & _
                        " - Route 21 - Fisherman Ronald - L28 Seaking (x3), L28 Goldeen - 7 EVs" & vbCrLf & _
                        " - Kindle Road - Fisherman Tommy - L33 Goldeen (x2), L35 Seaking (x3) - 8 EVs" & vbCrLf & _
                        " - Sevault Canyon - PKMN Ranger Nicolas - L55 Victreebel (x2) - 6 EVs"
    End Sub

    ''' <summary>
    ''' The Defense list follows the same two-part layout and likewise replaces the whole text.
    ''' </summary>
    Private Sub cmdDef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDef.Click
        txtBest.Text = "- (R) Mt Pyre, Bottom Floor - Duskulls (1 Def)" & vbCrLf & _
                        "- (R/S) Route 124, Underwater - Clamperl (1 Def) - But Chinchou (1 HP) and Relicanth (1 HP/1 Def) are also there" & vbCrLf & _
                        "- (FR/LG) Pallet Town, Surf south around fence to grass - Tangela (1 Def)" & vbCrLf & vbCrLf & _
                        "- (FR/LG) Vs Seeker:" & vbCrLf & _
                        " - Cycling Road (beginning) - Biker Ruben - L48 Weezing (x3) - 6 EVs" & vbCrLf & _
                        " - Cycling Road (end) - Biker William - L25 Koffing (x3), L25 Weezing (x2) - 7 EVs" & vbCrLf & _
                        " - Water Path - Ruin Maniac Stanly - L48 Graveler (x2), L48 Onix - 5 EVs"
    End Sub

    ''' <summary>
    ''' Speed has the longest Vs Seeker list; each line ends with the team's total EVs, for example
    ''' 12 for five Pokemon at one Speed level.
    ''' </summary>
    Private Sub cmdSpeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeed.Click
        txtBest.Text = "- (R/S) Route 118, Grass - Electrike (1 Speed), Linoone (2 Speed), Manectric (2 Speed), Wingull (1 Speed) and Zigzagoon (1 Speed) - But Kecleon (Sp.Def. 1) is also here, but it's rare" & vbCrLf & _
                        "- (FR/LG) North of Pallet Town - Pidgy (1 Speed) and Pidgetto (2 Speed)" & vbCrLf & _
                        "- (FR/LG) Many Caves - Zubat (1 Speed)" & vbCrLf & vbCrLf & _
                        "- (FR/LG) Vs Seeker:" & vbCrLf & _
                        " - Route 6 - Picnicker Isabelle - L47 Pidgeotto (x2), L50 Pidgeot - 7 EVs" & vbCrLf & _
                        " - Route 13 - Picnicker Susie - L52 Pidgeot, L52 Raichu, L52 Persian (x2), L52 Raticate - 12 EVs" & vbCrLf & _
                        " - Route 13 - Bird Keeper Robert - L47 Pidgeot (x2), L47 Fearow (x2) - 10 EVs" & vbCrLf & _
                        " - Route 13 - Bird Keeper Perry - L25 Spearow (x3), L25 Pidgey (x2) - 5 EVs" & vbCrLf & _
                        " - Route 15 (upper level) - Picnicker Becky - L54 Raichu (x2) - 6 EVs" & vbCrLf & _
                        " - Route 18 - Bird Keeper Jacob - L47 Fearow (x4) - 8 EVs" & vbCrLf & _
                        " - Route 20 (Cinnabar side) - L30 Fearow (x2), L30 Pidgeotto - 6 EVs" & vbCrLf & _
                        " - Bond Bridge - Tuber Amira - L47 Poliwhirl (x3) - 6 EVs"
    End Sub

    ''' <summary>
    ''' The Special Attack text lists the Route 112 Numel spot, which also appears in the Attack
    ''' text, from the other stat's side.
    ''' </summary>
    Private Sub cmdSpA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpA.Click
        txtBest.Text = "- (R/S) Route 112 - Numel (1 Sp Att) - But Machop (1 Att) is also there, but it's not as common" & vbCrLf & _
                        "- (R/S) Route 113 - Spinda (1 Sp Att) - But you will occasionally meet Sandshew and Skarmory" & vbCrLf & _
                        "- (FR/LG) Island 1, Cave Floor 2 - Slugma (1 Sp Att)" & vbCrLf & _
                        "- (FR/LG) Pokemon Tower in Lavander - Gastly (1 Sp Att) and Haunter (2 Sp Att) - But run from rare Cubone" & vbCrLf & vbCrLf & _
                        "- (FR/LG) Vs Seeker:" & vbCrLf & _
                        " - Route 11 - Engineer Bernie - L28 Magneton (x3) - 6 EVs" & vbCrLf & _
                        " - Route 15 - Picnicker Kindra - L28 Gloom, L28 Oddish (x2) - 4 EVs" & vbCrLf & _
                        " - Kindle Road - Swimmer(F) Abigail - L35 Psyduck (x2), L35 Golduck - 4 EVs" & vbCrLf & _
                        " - Resort Gorgeous - Lady Gillian - L47 Mareep, L48 Mareep, L49 Flaaffy - 4 EVs" & vbCrLf & _
                        " - Sevault Canyon - PKMN Ranger Madeline - L55 Vileplume (x2) - 6 EVs"
    End Sub

    ''' <summary>
    ''' The Special Defense text is the shortest, with two wild spots and two Vs Seeker trainers,
    ''' and it also replaces the box contents.
    ''' </summary>
    Private Sub cmdSpD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpD.Click
        txtBest.Text = "- (R/S) Abandoned Ship, Surf in the pool on the left side of Floor 1 - Tentacool (1 Sp Def) and Tentacruel (2 Sp Def)" & vbCrLf & _
                        "- (FR/LG) Most Oceans - Tentacool (1 Sp Def) and Tentacruel (2 Sp Def)" & vbCrLf & vbCrLf & _
                        "- (FR/LG) Vs Seeker:" & vbCrLf & _
                        " - Kindle Road (Treasure Beach) - Swimmer(F) Amara - L36 Seel (x2), L36 Dewgong - 4 EVs" & vbCrLf & _
                        " - Sevault Canyon - Aroma Lady Miah - L50 Bellossom (x2) - 6 EVs"
    End Sub

#End Region

End Class
