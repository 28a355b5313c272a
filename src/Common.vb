' Shared module that holds the application's DataSets, SQL text and the main form reference, and
' offers helpers that other code calls into. It fills ListBox, ListView and ComboBox controls from
' DataTables and DataViews, runs lookups through Database.SelectData with OleDb commands, and
' computes stats, IVs and Hidden Power type and power. Type matchups are built in a SortedList:
' SetStrWeak is applied once per type, then SetAbility or SetSpecificAbility overwrites or adjusts
' entries. CheckMove writes Hidden Power names as "Hidden Power - Type", which GetMoveType later
' splits apart. Form helpers forward to mainForm, so it must be assigned before any of them run.
Option Strict Off
Imports System.IO
Module Common
    ''' <summary>
    ''' Every form helper near the end of the module dereferences this, so it must be set before
    ''' they are called.
    ''' </summary>
    Public mainForm As ParentForm
    ''' <summary>
    ''' dsSettings is read by row position: row 0 and row 1 in LoadPokemonComboData, rows 2 and 3 in
    ''' LogError. Reordering the Settings rows changes behaviour.
    ''' </summary>
    Public dsSettings As DataSet, dsColors As DataSet
    Public dsPokemon As DataSet, dsMoves As DataSet
    Public dsItems As DataSet, dsStrWeak As DataSet
    Public dsMyPokemon As DataSet, dsTM As DataSet
    Public dsHM As DataSet, dsAbilities As DataSet
    Public dsTrainers As DataSet, dsPersonalities As DataSet
    Public dsMyBerries As DataSet, dsBerryInfo As DataSet
    Public dsBerryRoutes As DataSet, dsExpChart As DataSet
    Public dsQuiz As DataSet
    Public Const SELECT_SETTINGS As String = "Select * From Settings"
    Public Const SELECT_COLORS As String = "Select * From Colors"
    Public Const SELECT_POKEMON As String = "Select * From Pokemon Order By Pokemon"
    Public Const SELECT_POKEMON_NO As String = "Select * From Pokemon Order By Number"
    ''' <summary>
    ''' OleDb binds parameters by their position, not by name, so callers must add parameters in the
    ''' order they appear in the text.
    ''' </summary>
    Public Const SELECT_BASESTATS As String = "Select HP, Att, Def, Speed, SpA, SpD From Pokemon Where Pokemon = @Pokemon"
    Public Const SELECT_PERSONALITY As String = "Select Att, Def, Speed, SpA, SpD From Personalities Where Personality = @Personality"
    Public Session As New SortedList
    Public uniqueID As Integer = 1

    ''' <summary>
    ''' Selects the proper place in the given list that applies to the given item
    ''' </summary>
    ''' <param name="list">The ListBox to modify</param>
    ''' <param name="item">The selected item</param>
    Public Sub TypeFind(ByRef list As ListBox, ByVal item As String)
        ' Jumping four rows ahead and then back makes the control scroll so the match sits with up
        ' to four following rows in view. Near the end of the list, selecting the last item first
        ' has the same effect.
        list.SelectedIndex = list.FindString(item)
        If list.SelectedIndex + 4 < list.Items.Count Then
            list.SelectedIndex = list.SelectedIndex + 4
            list.SelectedIndex = list.SelectedIndex - 4
        Else
            list.SelectedIndex = list.Items.Count - 1
            list.SelectedIndex = list.FindString(item)
        End If
    End Sub

    ''' <summary>
    ''' Loads a specified column from the given DataTable into the specified ListBox
    ''' </summary>
    ''' <param name="list">The ListBox to add to</param>
    ''' <param name="data">The DataTable housing the data</param>
    ''' <param name="col">The column to select from the DataTable</param>
    ''' <remarks>Duplicated data is prevented from being added</remarks>
    Friend Sub LoadListData(ByRef list As ListBox, ByRef data As DataTable, ByVal col As String)
        ' Contains compares each value against every item already present, so duplicates are
        ' dropped and the first occurrence is kept. The cost grows with the square of the row
        ' count.
        For i As Integer = 0 To data.Rows.Count - 1
            If Not list.Items.Contains(data.Rows(i)(col)) Then
                list.Items.Add(data.Rows(i)(col))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Set up a ListView with specific column data
    ''' </summary>
    ''' <param name="list">The list to setup</param>
    ''' <param name="cols">The columns to add, in order, separated by commas</param>
    ''' <param name="widths">The width corresponding to the relative column</param>
    Public Sub SetupListView(ByRef list As ListView, ByVal cols As String, ByVal widths As String)
        ' Names and widths are paired by index. Because GetSplitData drops blank entries, a
        ' missing name or width shifts every later pair, and a short width list throws.
        Dim colArray As ArrayList = GetSplitData(cols)
        Dim widthArray As ArrayList = GetSplitData(widths)
        Dim i As Integer
        list.View = View.Details
        list.MultiSelect = False
        list.FullRowSelect = True
        For i = 0 To colArray.Count - 1
            list.Columns.Add(CStr(colArray(i)), CInt(widthArray(i)), HorizontalAlignment.Left)
        Next
    End Sub

    ''' <summary>
    ''' Load all of the data of the given DataView into the given ListView
    ''' </summary>
    ''' <param name="list">The ListView to add to</param>
    ''' <param name="data">The data selected</param>
    ''' <param name="cols">The columns of data to load, in order, separated by commas</param>
    ''' <returns>The number of items loaded</returns>
    Public Function LoadListViewData(ByRef list As ListView, ByRef data As DataView, ByVal cols As String) As Integer
        ' The first listed column becomes the item text and the remaining columns become subitems
        ' in order. Every row of the view is added and nothing is cleared first.
        Dim colArray As ArrayList = GetSplitData(cols)
        Dim i As Integer, count As Integer = 0, listItem As ListViewItem
        For i = 0 To data.Count - 1
            listItem = New ListViewItem(data(i).Item(colArray(0)).ToString)
            For j As Integer = 1 To colArray.Count() - 1
                listItem.SubItems.Add(data(i).Item(colArray(j)).ToString)
            Next
            list.Items.Add(listItem)
            count += 1
        Next
        Return count
    End Function

    ''' <summary>
    ''' Load the given DataView data into the ListView given columns
    ''' </summary>
    ''' <param name="list">The ListView to add to</param>
    ''' <param name="data">The data selected</param>
    ''' <param name="cols">The columns of data to load, in order, separated by commas</param>
    ''' <param name="start">The index to start the process</param>
    ''' <param name="finish">The index to end the process</param>
    ''' <param name="movedata">An ArrayList containing the items to be added, any other data is not added</param>
    ''' <param name="backAltColor">The color to give every other row</param>
    ''' <param name="forealtcolor">The foreground color to give every other row</param>
    ''' <param name="checkcol">The column to search for said movedata in</param>
    ''' <returns>The number of items added</returns>
    ''' <remarks>If movedata is empty, every item will be added</remarks>
    Public Function LoadListViewData(ByRef list As ListView, ByRef data As DataView, ByVal cols As String, ByVal start As Integer, ByVal finish As Integer, ByRef movedata As ArrayList, ByVal backAltColor As Color, ByVal forealtcolor As Color, ByVal checkcol As String) As Integer
        ' start and finish are both inclusive row positions in the DataView.
        Dim colArray As ArrayList = GetSplitData(cols)
        Dim i As Integer, count As Integer = 0, listItem As ListViewItem
        For i = start To finish
            ' An empty movedata list disables filtering. Otherwise a row is added only when its
            ' checkcol value is in the list.
            If movedata.Count = 0 OrElse movedata.Contains(data(i)(checkcol)) Then
                listItem = New ListViewItem(data(i).Item(colArray(0)).ToString)
                ' Striping uses count, the number of rows already added, not i. This way
                ' filtered-out rows do not break the alternation of displayed rows.
                If count Mod 2 = 1 Then
                    listItem.BackColor = backAltColor ' Changes background.
                    listItem.ForeColor = forealtcolor ' Changes foreground.
                End If
                For j As Integer = 1 To colArray.Count - 1
                    listItem.SubItems.Add(data(i).Item(colArray(j)).ToString)
                Next
                list.Items.Add(listItem)
                count += 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' Load the given DataTable data into the ListView given columns
    ''' </summary>
    ''' <param name="list">The ListView to add to</param>
    ''' <param name="data">The data selected</param>
    ''' <param name="cols">The columns of data to load, in order, separated by commas</param>
    ''' <param name="start">The index to start the process</param>
    ''' <param name="finish">The index to end the process</param>
    ''' <returns>The number of items added</returns>
    Public Function LoadListViewData(ByRef list As ListView, ByRef data As DataTable, ByVal cols As String, ByVal start As Integer, ByVal finish As Integer) As Integer
        Dim colArray As ArrayList = GetSplitData(cols)
        Dim i As Integer, count As Integer = 0, listItem As ListViewItem
        ' The range is inclusive, so start 0 and finish Rows.Count - 1 adds the whole table.
        For i = start To finish
            listItem = New ListViewItem(data.Rows(i).Item(colArray(0)).ToString)
            For j As Integer = 1 To colArray.Count - 1
                listItem.SubItems.Add(data.Rows(i).Item(colArray(j)).ToString)
            Next
            list.Items.Add(listItem)
            count += 1
        Next
        Return count
    End Function

    ''' <summary>
    ''' aryList holds row indexes into data, converted with CInt. Rows are added in the list's
    ''' order, and an index listed twice is added twice.
    ''' </summary>
    Public Function LoadListViewData(ByRef list As ListView, ByRef data As DataTable, ByVal cols As String, ByVal aryList As ArrayList) As Integer
        Dim colArray As ArrayList = GetSplitData(cols)
        Dim i As Integer, count As Integer = 0, listItem As ListViewItem
        For i = 0 To aryList.Count - 1
            listItem = New ListViewItem(data.Rows(CInt(aryList(i))).Item(colArray(0)).ToString)
            For j As Integer = 1 To colArray.Count - 1
                listItem.SubItems.Add(data.Rows(CInt(aryList(i))).Item(colArray(j)).ToString)
            Next
            list.Items.Add(listItem)
            count += 1
        Next
        Return count
    End Function

    ''' <summary>
    ''' Add the given column from the DataTable into the ComboBox
    ''' </summary>
    ''' <param name="cbo">The ComboBox to add to</param>
    ''' <param name="data">The DataTable to add</param>
    ''' <param name="col">The column to add from the given DataTable</param>
    ''' <remarks>No empty row or sorting is automatically added</remarks>
    Public Sub LoadComboData(ByRef cbo As ComboBox, ByRef data As DataTable, ByVal col As String)
        ' Appends without clearing, deduplicating or sorting, so calling it twice doubles the
        ' entries.
        For i As Integer = 0 To data.Rows.Count - 1
            cbo.Items.Add(data.Rows(i)(col))
        Next
    End Sub

    Public Sub LoadHoldItemsComboData(ByRef cbo As ComboBox)
        Dim cmd As New OleDb.OleDbCommand
        ' Fills the box with only the items whose HoldItem column is "Y".
        cmd.CommandText = "Select Item From Items Where HoldItem = @HoldItem"
        cmd.Parameters.Add("@HoldItem", OleDb.OleDbType.VarChar).Value = "Y"
        LoadComboData(cbo, Database.SelectData(cmd).Tables(0), "Item")
    End Sub

    ''' <summary>
    ''' poke is a row position in dsPokemon's first table, not a Pokémon number. The slash-separated
    ''' Ability text gives one entry per ability.
    ''' </summary>
    Public Sub LoadAbilities(ByRef cbo As ComboBox, ByVal poke As Integer)
        cbo.Items.Clear()
        Dim tmp As Array = dsPokemon.Tables(0).Rows(poke)("Ability").Split("/")
        For i As Integer = 0 To tmp.Length - 1
            cbo.Items.Add(tmp(i))
        Next
        ' The first ability is always selected. This assumes the Ability text has at least one
        ' part, which Split guarantees for any non-null string.
        cbo.SelectedIndex = 0
    End Sub

    Public Sub LoadPokemonComboData(ByRef cbo As ComboBox)
        Dim query As String, data As New DataTable
        Dim row As DataRow
        Dim str As String = dsSettings.Tables(0).Rows(0).Item("Value")
        data.Columns.Add("Pokemon")
        ' Settings row 1 chooses which number column is shown: "N" uses Number and "O" uses
        ' OldNumber.
        Select Case dsSettings.Tables(0).Rows(1).Item("Value")
            Case "N"
                query = "Number"
            Case "O"
                query &= "OldNumber"
        End Select
        For i As Integer = 0 To dsPokemon.Tables(0).Rows.Count - 1
            row = data.NewRow
            With dsPokemon.Tables(0)
                ' Each entry reads "name - #number". TypeFind(ComboBox, Integer) relies on this
                ' "#" suffix to find entries by number.
                row.Item(0) = .Rows(i).Item(0) & " - #" & .Rows(i).Item(query)
            End With
            data.Rows.Add(row)
        Next
        LoadComboData(cbo, data, "Pokemon")
    End Sub

    ''' <summary>
    ''' Selects the proper place in the given ComboBox that applies to the given item
    ''' </summary>
    ''' <param name="cbo">The ComboBox to modify</param>
    ''' <param name="item">The string to compare</param>
    Public Sub TypeFind(ByRef cbo As ComboBox, ByVal item As String)
        ' The selection is left unchanged when nothing starts with item, so typing an unknown
        ' prefix does not clear the box.
        Dim index As Integer = cbo.FindString(item)
        If index <> -1 Then
            cbo.SelectedIndex = index
        End If
    End Sub

    Public Sub TypeFindPersonality(ByRef cbo As ComboBox, ByVal item As String)
        For i As Integer = 0 To cbo.Items.Count - 2
            ' Only the text after the first ">" in each item is compared, ignoring case and
            ' surrounding spaces. Every item checked must contain a ">" or the index (1) lookup
            ' throws.
            If CType(cbo.Items(i), String).Split(">"c)(1).Trim.ToLower.StartsWith(item.ToLower) Then
                cbo.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Public Sub TypeFind(ByRef cbo As ComboBox, ByVal item As Integer)
        For i As Integer = 0 To cbo.Items.Count - 1
            ' The "#" in the suffix keeps numbers from matching partially. For item 12, "X - #112"
            ' does not end with "#12", but "Y - #12" does.
            If CType(cbo.Items(i), String).EndsWith("#" & CStr(item)) Then
                cbo.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits the provided string into an ArrayList
    ''' </summary>
    ''' <param name="cols">The String to split, delimited by commas</param>
    ''' <param name="check">Whether or not to check for duplicate and/or empty items</param>
    ''' <returns>The ArrayList of strings</returns>
    ''' <remarks>When using the check flag, even when removing duplicate items, the order is kept the same</remarks>
    Public Function GetSplitData(ByVal cols As String, Optional ByVal check As Boolean = False) As ArrayList
        Dim ary As New ArrayList
        ' Each part is trimmed, and blank parts are dropped in both modes. For "a, b,,a", the
        ' default gives a, b, a, while check = True gives a, b.
        Dim arr As Array = cols.Split(","c)
        For i As Integer = 0 To arr.Length - 1
            If check Then
                If Not ary.Contains(arr(i).Trim) AndAlso CBool(arr(i).Trim.length) Then
                    ary.Add(arr(i).Trim)
                End If
            Else
                If CBool(arr(i).Trim.length) Then
                    ary.Add(arr(i).Trim)
                End If
            End If
        Next
        Return ary
    End Function

    Public Function FindDataRow(ByVal item As String, ByVal col As String, ByRef data As DataTable) As Integer
        For i As Integer = 0 To data.Rows.Count - 1
            ' Returns the position of the first row whose col equals item, or -1 when no row
            ' matches or the table is empty. The comparison is late-bound because Option Strict is
            ' off.
            If data.Rows(i)(col) = item Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' True means the DataSet still needs loading, either because it is Nothing or because it has
    ''' no tables. False means data is present.
    ''' </summary>
    Public Function CheckLoad(ByRef ds As DataSet) As Boolean
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Blank or non-numeric text gives 0. Numeric text goes through CInt, which rounds halves to
    ''' even ("2.5" gives 2) and throws OverflowException when the value is beyond Integer's range.
    ''' </summary>
    Public Function GetIntDefault(ByRef text As String) As Integer
        If text = "" Or Not IsNumeric(text) Then
            Return 0
        End If
        Return CInt(text)
    End Function

    ''' <summary>
    ''' Meant for KeyPress handlers. Only the characters "0" through "9" (codes 48 to 57) and
    ''' backspace (code 8) pass; any other key beeps and is swallowed by setting Handled.
    ''' </summary>
    Public Sub CheckNumeric(ByRef e As KeyPressEventArgs)
        If ((e.KeyChar < Chr(48)) OrElse (e.KeyChar > Chr(57))) AndAlso (e.KeyChar <> ChrW(8)) Then
            Beep()
            e.Handled = True
        End If
    End Sub

    Public Function StringContains(ByRef fullString As String, ByRef substring As String, ByRef j As Integer) As Boolean
        ' j is the loop variable itself, so the search starts at the caller's j and leaves j at
        ' the match position. For "abcabc" and "ca" from j = 0, this returns True with j = 2, and
        ' a caller can resume at j + 1. On failure, j ends one past the last position tried.
        For j = j To fullString.Length - substring.Length
            If fullString.Substring(j, substring.Length).StartsWith(substring) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The paths are relative to the current directory. A weather name not listed leaves the path
    ''' as the folder itself, so File.Exists fails and Nothing is returned.
    ''' </summary>
    Public Function GetWeatherImage(ByVal weather As String) As Image
        Dim image As String = "Pics/Icons/"
        Select Case weather
            Case "None"
                Return Nothing
            Case "Sunny Day"
                image &= "sun.gif"
            Case "Rain Dance"
                image &= "rain.gif"
            Case "Hail"
                image &= "hail.gif"
            Case "Sandstorm"
                image &= "sand.gif"
        End Select
        If IO.File.Exists(image) Then
            Return New Bitmap(image)
        End If
        Return Nothing
    End Function

    Public Function GetTypeImage(ByVal type As String) As Image
        ' The type name is used directly as the file name, so "Fire" looks for
        ' Pics/Icons/Fire.gif.
        Dim image As String = "Pics/Icons/" & type & ".gif"
        If IO.File.Exists(image) Then
            Return New Bitmap(image)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns False and leaves image untouched when the file is missing or cannot be loaded. Only
    ''' a True result means image was replaced.
    ''' </summary>
    Public Function GetPokemonImage(ByVal num As Integer, ByRef image As Image, ByVal picMode As String) As Boolean
        Dim file As String = "Pics/" & picMode & "/"
        If num > 386 Then
            file &= "202"
        Else
            file &= num
        End If
        ' Only the FRLG modes use PNG files. Every other picMode, including RS and RSShiny, uses
        ' GIF.
        Select Case picMode
            Case "FRLG", "FRLGShiny"
                file &= ".png"
            Case Else
                file &= ".gif"
        End Select
        Try
            If IO.File.Exists(file) Then
                image = New Bitmap(file)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows a berry route's pictures, Pics/Berries/rt[route].png and rt[route]-map.png, and
    ''' disposes the ones they replace. If either fails to load, both boxes keep their pictures
    ''' and the error is thrown.
    ''' </summary>
    Public Sub ShowRoutePictures(ByVal route As String, ByVal picLoc As PictureBox, ByVal picMap As PictureBox)
        Dim imgLoc As Image = New Bitmap("Pics/Berries/rt" & route & ".png")
        Dim imgMap As Image
        Try
            imgMap = New Bitmap("Pics/Berries/rt" & route & "-map.png")
        Catch
            imgLoc.Dispose()
            Throw
        End Try
        ' The new images are assigned before the old ones are disposed, so a box never displays a
        ' disposed image.
        Dim oldLoc As Image = picLoc.Image, oldMap As Image = picMap.Image
        picLoc.Image = imgLoc
        picMap.Image = imgMap
        If oldLoc IsNot Nothing Then oldLoc.Dispose()
        ' The identity check stops a double Dispose when both boxes shared one image.
        If oldMap IsNot Nothing AndAlso oldMap IsNot oldLoc Then oldMap.Dispose()
    End Sub

    ''' <summary>
    ''' Cycles through the four modes RS, RSShiny, FRLG, FRLGShiny and back to RS. Any other value
    ''' is left unchanged.
    ''' </summary>
    Public Sub GetPicMode(ByRef mode As String)
        Select Case mode
            Case "RS"
                mode = "RSShiny"
            Case "RSShiny"
                mode = "FRLG"
            Case "FRLG"
                mode = "FRLGShiny"
            Case "FRLGShiny"
                mode = "RS"
        End Select
    End Sub

    ''' <summary>
    ''' Each argument contributes a bit only when it equals 1. HP gives 1, Att 2, Def 4, Speed 8,
    ''' SpA 16 and SpD 32. Speed sits at bit 3 even though it is passed last. For example, all six
    ''' at 1 gives a total of 63, and floor(63 * 15 / 63) = 15 gives "Dark", while all at 0 gives
    ''' "Fighting".
    ''' </summary>
    Public Function GetHiddenPowerType(ByVal hp As Integer, ByVal att As Integer, ByVal def As Integer, ByVal spa As Integer, ByVal spd As Integer, ByVal speed As Integer) As String
        Dim total As Integer, hptype As Integer
        Dim hpval As Integer = GetVal(hp, 0), attval As Integer = GetVal(att, 1)
        Dim defval As Integer = GetVal(def, 2), speedval As Integer = GetVal(speed, 3)
        Dim spaval As Integer = GetVal(spa, 4), spdval As Integer = GetVal(spd, 5)

        total = hpval + attval + defval + speedval + spaval + spdval
        hptype = Math.Floor(total * 15 / 63)
        Return GetHPType(hptype)
    End Function

    ''' <summary>
    ''' Returns 2 ^ power for a stat of exactly 1. Any other value, including 3, contributes
    ''' nothing.
    ''' </summary>
    Private Function GetVal(ByVal stat As Integer, ByVal power As Integer) As Integer
        If stat = 1 Then
            Return Math.Pow(2, power)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Maps 0 through 15 to type names in a fixed order. Any other value leaves htype unset, so
    ''' Nothing is returned.
    ''' </summary>
    Private Function GetHPType(ByVal hptype As Integer)
        Dim htype As String
        Select Case hptype
            Case 0 : htype = "Fighting"
            Case 1 : htype = "Flying"
            Case 2 : htype = "Poison"
            Case 3 : htype = "Ground"
            Case 4 : htype = "Rock"
            Case 5 : htype = "Bug"
            Case 6 : htype = "Ghost"
            Case 7 : htype = "Steel"
            Case 8 : htype = "Fire"
            Case 9 : htype = "Water"
            Case 10 : htype = "Grass"
            Case 11 : htype = "Electric"
            Case 12 : htype = "Psychic"
            Case 13 : htype = "Ice"
            Case 14 : htype = "Dragon"
            Case 15 : htype = "Dark"
        End Select
        Return htype
    End Function

    ''' <summary>
    ''' Uses the same bit weights as GetHiddenPowerType, but a stat counts when it is 2 or 3. The
    ''' result ranges from 30, when nothing counts, to floor(63 * 40 / 63 + 30) = 70, when all six
    ''' count.
    ''' </summary>
    Public Function GetHiddenPowerPower(ByVal hp As Integer, ByVal att As Integer, ByVal def As Integer, ByVal spa As Integer, ByVal spd As Integer, ByVal speed As Integer) As Integer
        Dim total As Integer, ipower As Integer
        Dim hppower As Integer = GetPVal(hp, 0), attpower As Integer = GetPVal(att, 1)
        Dim defpower As Integer = GetPVal(def, 2), speedpower As Integer = GetPVal(speed, 3)
        Dim spapower As Integer = GetPVal(spa, 4), spdpower As Integer = GetPVal(spd, 5)

        total = hppower + attpower + defpower + speedpower + spapower + spdpower
        ' Example: HP and Att counting gives a total of 3, and floor(3 * 40 / 63 + 30) =
        ' floor(31.9) = 31.
        ipower = Math.Floor((total * 40 / 63) + 30)
        Return ipower
    End Function

    Private Function GetPVal(ByVal stat As Integer, ByVal power As Integer) As Integer
        If stat = 2 Or stat = 3 Then
            Return Math.Pow(2, power)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Turns "Hidden Power" into "Hidden Power - Water" using the row's HPType column. GetMoveType
    ''' later reads the type back out of this format.
    ''' </summary>
    Public Sub CheckMove(ByRef data As DataTable, ByVal i As Integer, ByVal col As String)
        If data.Rows(i).Item(col).StartsWith("Hidden Power") Then
            data.Rows(i).Item(col) &= " - " & data.Rows(i).Item("HPType")
        End If
    End Sub

    ''' <summary>
    ''' Expects exactly one matching Pokemon row, since Rows(0) throws when the name is unknown.
    ''' type2 is reset to "" first so it is never left holding a caller's old value.
    ''' </summary>
    Public Sub GetPokemonTypes(ByVal poke As String, ByRef type1 As String, ByRef type2 As String)
        Dim cmd As New OleDb.OleDbCommand, data As DataTable
        cmd.CommandText = "Select Type1, Type2 From Pokemon Where Pokemon = @Poke"
        cmd.Parameters.Add("@Poke", OleDb.OleDbType.VarChar).Value = poke
        data = Database.SelectData(cmd).Tables(0)
        type1 = data.Rows(0)("Type1")
        type2 = ""
        ' If reading Type2 into the string throws, the catch leaves type2 as "". This is how a
        ' null second type ends up empty.
        Try
            type2 = data.Rows(0)("Type2")
            If type2 Is DBNull.Value Then
                type2 = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty type counts as physical as well as the nine listed types. Anything else returns
    ''' False.
    ''' </summary>
    Public Function isPhysical(ByVal type As String)
        If type = "Normal" Or type = "Bug" Or type = "Ghost" Or type = "Rock" Or type = "Flying" _
                Or type = "Steel" Or type = "Poison" Or type = "Fighting" Or type = "Ground" _
                Or type = "" Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Adds, for each row, the value in the column named by type to result under that row's Type
    ''' key. Calling it once per type of a dual-typed Pokémon sums both contributions. An empty type
    ''' adds nothing.
    ''' </summary>
    Public Sub SetStrWeak(ByVal type As String, ByRef result As SortedList)
        Dim data As DataTable = dsStrWeak.Tables(0)
        If type <> "" Then
            For i As Integer = 0 To data.Rows.Count - 1
                ' A key not yet in result reads as Nothing, which the late-bound addition treats
                ' as zero, so the first call fills in every Type key.
                result(data.Rows(i).Item("Type")) += CInt(data.Rows(i).Item(type))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Applies the same ability rules as SetAbility, but to one ability name passed in, with no
    ''' database lookup. ch set to True skips the Wonder Guard rule.
    ''' </summary>
    Public Sub SetSpecificAbility(ByVal ability As String, ByRef result As SortedList, ByVal ch As Boolean)
        Dim abilities() As String = {ability}
        For i As Integer = 0 To abilities.Length - 1
            If abilities(i) = "Levitate" Then
                ' Levitate, Volt Absorb, Water Absorb and Flash Fire overwrite a single entry with
                ' -9. Thick Fat instead subtracts 1 from both Fire and Ice. These rules must run
                ' after SetStrWeak, or they would be added onto.
                result("Ground") = -9
            ElseIf abilities(i) = "Volt Absorb" Then
                result("Electric") = -9
            ElseIf abilities(i) = "Water Absorb" Then
                result("Water") = -9
            ElseIf abilities(i) = "Thick Fat" Then
                result("Fire") += -1
                result("Ice") += -1
            ElseIf abilities(i) = "Flash Fire" Then
                result("Fire") = -9
            ElseIf abilities(i) = "Wonder Guard" AndAlso Not ch Then
                ' Wonder Guard rewrites every entry that is 0 or below to -9 and leaves the
                ' positive ones. Whatever was set before this point affects which entries change.
                For j As Integer = 0 To result.Count - 1
                    If result(result.GetKey(j)) <= 0 Then
                        result(result.GetKey(j)) = -9
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks up the Pokémon's slash-separated Ability text and applies every listed ability in
    ''' order. A Pokémon with two abilities gets the effects of both. An unknown name throws at
    ''' Rows(0).
    ''' </summary>
    Public Sub SetAbility(ByVal poke As String, ByRef result As SortedList, ByVal ch As Boolean)
        Dim abilities As Array
        Dim cmd As New OleDb.OleDbCommand
        cmd.CommandText = "Select Ability From Pokemon Where Pokemon = @Poke"
        cmd.Parameters.Add("@Poke", OleDb.OleDbType.VarChar).Value = poke
        abilities = Database.SelectData(cmd).Tables(0).Rows(0)(0).Split("/")
        For i As Integer = 0 To abilities.Length - 1
            If abilities(i) = "Levitate" Then
                result("Ground") = -9
            ElseIf abilities(i) = "Volt Absorb" Then
                result("Electric") = -9
            ElseIf abilities(i) = "Water Absorb" Then
                result("Water") = -9
            ElseIf abilities(i) = "Thick Fat" Then
                result("Fire") += -1
                result("Ice") += -1
            ElseIf abilities(i) = "Flash Fire" Then
                result("Fire") = -9
            ElseIf abilities(i) = "Wonder Guard" AndAlso Not ch Then
                For j As Integer = 0 To result.Count - 1
                    If result(result.GetKey(j)) <= 0 Then
                        result(result.GetKey(j)) = -9
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' For Hidden Power, the type is whatever follows the first "-", as written by CheckMove.
    ''' Without a dash, the index (1) fails and a descriptive exception is thrown instead.
    ''' </summary>
    Public Function GetMoveType(ByVal move As String) As String
        If move.StartsWith("Hidden Power") Then
            Try
                Return move.Split("-")(1).Trim
            Catch ex As Exception
                Throw New Exception("Impossible to tell what type Hidden Power is!")
            End Try
        Else
            ' Load search.
            Dim cmd As New OleDb.OleDbCommand
            ' Any other move needs an exact row in Moves; Rows(0) throws when the move is unknown.
            cmd.CommandText = "Select Type From Moves Where Move = @Move"
            cmd.Parameters.Add("@Move", OleDb.OleDbType.VarChar).Value = move
            Return Database.SelectData(cmd).Tables(0).Rows(0)(0)
        End If
    End Function

    ''' <summary>
    ''' Only these three exact names count as sound moves; the comparison is case-sensitive.
    ''' </summary>
    Public Function isSoundMove(ByVal move As String) As Boolean
        If move = "Snore" Or move = "Hyper Voice" Or move = "Uproar" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Compares the six-stat sum against 510. A sum of exactly 510 returns False.
    ''' </summary>
    Public Function AboveMaxEVs(ByVal hp As Integer, ByVal att As Integer, ByVal def As Integer, ByVal speed As Integer, ByVal spa As Integer, ByVal spd As Integer)
        If hp + att + def + speed + spa + spd > 510 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function GetHPIV(ByVal stat As Double, ByVal level As Integer, ByVal base As Integer, ByVal ev As Integer) As Integer
        ' A whole stat is inverted directly, which gives the lowest IV that fits, and never below
        ' 0. For example, at level 50 with base 45 and 0 EVs, a stat of 120 returns 30, although
        ' IV 31 also gives 120.
        If stat = Math.Round(stat, 0) Then
            Return Math.Max(0, Math.Ceiling(((stat - level - 10) * 100 / level) - (2 * base) - Math.Floor(ev / 4)))
        Else
            ' A fractional stat instead counts IVs down from 31, so the highest fitting IV is
            ' returned. If no IV from 31 to 0 reproduces floor(stat), the result is -1.
            Dim iv As Integer = 31, newstat As Integer
            Do
                newstat = Math.Floor(((base * 2 + iv + Math.Floor(ev / 4)) * level / 100) + 10 + level)
                If Math.Floor(stat) = newstat Then
                    Return iv
                End If
                iv += -1
            Loop While iv >= 0
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Example: base 45, IV 31, 0 EVs at level 100 gives (90 + 31) * 100 / 100 + 10 + 100 = 231.
    ''' </summary>
    Public Function GetHPStat(ByVal base As Integer, ByVal iv As Integer, ByVal ev As Integer, ByVal level As Integer) As Integer
        Return Math.Floor(((base * 2) + iv + Math.Floor(ev / 4)) * level / 100 + 10 + level)
    End Function

    Public Function GetNonHPStat(ByVal base As Integer, ByVal iv As Integer, ByVal ev As Integer, ByVal level As Integer, ByVal pers As Double) As Integer
        ' As in the games, the level part is floored before the multiplier. Base 49, IV 31, 0 EVs,
        ' level 100 and a multiplier of 1.1 gives floor(134 * 1.1) = 147.
        Return Math.Floor((Math.Floor(((base * 2) + iv + Math.Floor(ev / 4)) * level / 100) + 5) * pers)
    End Function

    Public Function GetNonHPIV(ByVal stat As Double, ByVal pers As Double, ByVal level As Integer, ByVal base As Integer, ByVal ev As Integer) As Integer
        If stat = Math.Round(stat, 0) Then
            Dim i As Integer, newstat As Integer
            ' A whole stat starts from an IV estimated by undoing the multiplier with Ceiling,
            ' then steps down to 0 and returns the first IV that recomputes to the stat. For
            ' example, stat 147, multiplier 1.1, level 100, base 49, 0 EVs: ceiling(147 / 1.1) =
            ' 134, then (134 - 5) - 98 = 31, and IV 31 recomputes to 147.
            For i = Math.Ceiling(((Math.Ceiling(stat / pers) - 5) * 100 / level) - (2 * base) - Math.Floor(ev / 4)) To 0 Step -1
                newstat = Math.Floor((Math.Floor((base * 2 + i + Math.Floor(ev / 4)) * level / 100) + 5) * pers)
                If Math.Floor(stat) = newstat Then
                    Return i
                End If
            Next
        Else
            ' As with GetHPIV, a fractional stat searches down from 31 and returns -1 when no IV
            ' in 0 to 31 fits.
            Dim iv As Integer = 31, newstat As Integer
            Do
                newstat = Math.Floor((Math.Floor((base * 2 + iv + Math.Floor(ev / 4)) * level / 100) + 5) * pers)
                If Math.Floor(stat) = newstat Then
                    Return iv
                End If
                iv += -1
            Loop While iv >= 0
            Return -1
        End If
    End Function

    ''' <summary>
    ''' minavg, maxavg and count are running totals owned by the caller. They grow only for a valid
    ''' result, so averages skip "Invalid" stats.
    ''' </summary>
    Public Function GetIV(ByVal min As Integer, ByVal max As Integer, ByRef minavg As Integer, ByRef maxavg As Integer, ByRef count As Integer, ByVal level As Integer) As String
        ' A minimum above 31 or a maximum of -1, the "no fit" result of the IV functions, marks
        ' the stat as impossible.
        If min > 31 Or max = -1 Then
            Return "Invalid"
        Else
            minavg += min
            maxavg += max
            count += 1
            ' A single value is shown at level 100 or when both ends agree. Otherwise a range like
            ' "20 ~ 23" is returned.
            If level = 100 OrElse min = max Then
                Return min
            Else
                Return min & " ~ " & max
            End If
        End If
    End Function

    ''' <summary>
    ''' This helper and the ones below only forward to mainForm, which keeps track of the top form
    ''' and opens, closes and refreshes forms.
    ''' </summary>
    Public Sub SetCurrentForm(ByRef theForm As BaseForm)
        mainForm.CurrentTopForm = theForm
    End Sub

    Public Sub UpdatePokemonBoxForms()
        mainForm.UpdatePokemonBoxes()
    End Sub

    Public Sub UpdateViewMyPokemonForms()
        mainForm.UpdateViewMyPokemon()
    End Sub

    Public Function GetCurrentForm() As BaseForm
        Return mainForm.CurrentTopForm
    End Function

    Public Sub CloseCurrentForm(ByRef theForm As BaseForm)
        mainForm.CloseForm(theForm)
    End Sub

    Public Sub StartNewForm(ByRef form As BaseForm)
        mainForm.NewForm(form)
    End Sub

    ''' <summary>
    ''' When settings are loaded, logging happens only if settings row 2 is "Y", and Notepad opens
    ''' only if row 3 is also "Y". Before settings load, the error is always logged and Notepad is
    ''' always tried.
    ''' </summary>
    Public Sub LogError(ByRef ex As Exception)
        Dim sw As StreamWriter, str As String
        If Not dsSettings Is Nothing Then
            If dsSettings.Tables(0).Rows(2)("Value") = "Y" Then
                str = ""
                If Not File.Exists(Environment.CurrentDirectory & "\ErrorLog.txt") Then
                    Dim cr As FileStream = File.Create(Environment.CurrentDirectory & "\ErrorLog.txt")
                    cr.Close()
                Else
                    Dim sr As StreamReader = New StreamReader(Environment.CurrentDirectory & "\ErrorLog.txt")
                    ' The first two lines skipped here are the header line and the blank line
                    ' written below. Only older entries are carried over, so the header appears
                    ' once.
                    sr.ReadLine() : sr.ReadLine()
                    str = sr.ReadToEnd
                    sr.Close()
                End If
                ' The file is rewritten with the header, timestamp and exception first, followed
                ' by the earlier entries, so the newest error is at the top.
                sw = File.CreateText(Environment.CurrentDirectory & "\ErrorLog.txt")
                sw.Write("Please send errors to errors@support.example, so I can fix them!" & Environment.NewLine & Environment.NewLine _
                & Now.ToString & Environment.NewLine & ex.ToString & Environment.NewLine & Environment.NewLine & str)
                sw.Flush()
                sw.Close()
                MsgBox("If you do not know why you got this error," & Environment.NewLine & _
                    "plese send the newly created ErrorLog.txt" & Environment.NewLine & _
                    "to me at errors@support.example!" & Environment.NewLine & Environment.NewLine & _
                    "Here is the error:" & Environment.NewLine & ex.Message, MsgBoxStyle.Critical)
                ' Process.Start uses a relative file name, which resolves against the current
                ' directory where the log was written. A failure to start Notepad is ignored.
                If dsSettings.Tables(0).Rows(3)("Value") = "Y" Then
                    Try
                        Process.Start("notepad", "ErrorLog.txt")
                    Catch
                    End Try
                End If
            End If
        Else
            ' This branch repeats the logging steps without the settings checks, because
            ' dsSettings is not available yet.
            str = ""
            If Not File.Exists(Environment.CurrentDirectory & "\ErrorLog.txt") Then
                Dim cr As FileStream = File.Create(Environment.CurrentDirectory & "\ErrorLog.txt")
                cr.Close()
            Else
                Dim sr As StreamReader = New StreamReader(Environment.CurrentDirectory & "\ErrorLog.txt")
                sr.ReadLine() : sr.ReadLine()
                str = sr.ReadToEnd
                sr.Close()
            End If
            sw = File.CreateText(Environment.CurrentDirectory & "\ErrorLog.txt")
            sw.Write("Please send errors to errors@support.example, so I can fix them!" & Environment.NewLine & Environment.NewLine _
            & Now.ToString & Environment.NewLine & ex.ToString & Environment.NewLine & Environment.NewLine & str)
            sw.Flush()
            sw.Close()
            MsgBox("If you do not know why you got this error," & Environment.NewLine & _
                "plese send the newly created ErrorLog.txt" & Environment.NewLine & _
                "to me at errors@support.example!" & Environment.NewLine & Environment.NewLine & _
                "Here is the error:" & Environment.NewLine & ex.Message, MsgBoxStyle.Critical)
            Try
                Process.Start("notepad", "ErrorLog.txt")
            Catch
            End Try
        End If
    End Sub
End Module
