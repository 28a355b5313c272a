' Holds one stored record (the Pokemon and Number values, Type, Name, Box and Slot, four moves,
' descriptive text, stat numbers and EV numbers) and moves it between the in-memory dsMyPokemon
' table and the MyPokemon database table. Records are loaded by constructors that filter the first
' table of dsMyPokemon, either by the Pokemon/Type/Named triple or by box and slot. They are
' written back through Delete, Update and AddNew, which build parameterised OleDb commands and
' pass them to DeleteData, UpdateData and InsertData. The Pokemon, Type and Named columns together
' identify a row in every query. Update needs a pre-edit copy in the Session entry EditMyPokemon
' to find the row it rewrites.
Imports System.Data.OleDb

Public Class PokemonContainer

    ' Private variables
    Private _pokemon As String
    Private _number As Integer
    Private _type As String
    Private _name As String
    Private _box As Integer
    Private _slot As Integer
    Private _move1 As String
    Private _move2 As String
    Private _move3 As String
    Private _move4 As String
    Private _hptype As String
    Private _comments As String
    Private _gender As String
    Private _ability As String
    Private _personality As String
    Private _holditem As String

    ''' <summary>
    ''' Stat values; each maps one-to-one to the column of the same name in the loading
    ''' constructors, Update and AddNew.
    ''' </summary>
    Private _level As Integer
    Private _HP As Integer
    Private _att As Integer
    Private _def As Integer
    Private _spa As Integer
    Private _spd As Integer
    Private _speed As Integer

    ''' <summary>
    ''' EV values, read and written next to the stats and in the same relative order in every query.
    ''' </summary>
    Private _EVHP As Integer
    Private _EVatt As Integer
    Private _EVdef As Integer
    Private _EVspa As Integer
    Private _EVspd As Integer
    Private _EVspeed As Integer

    ''' <summary>
    ''' Leaves every field at its default: Nothing for strings, 0 for integers. Callers fill the
    ''' properties before AddNew or Update.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Sets only the identity, move and descriptive values. Type, Name, Box, Slot and every stat
    ''' and EV field stay at their defaults, so Type and Name are Nothing until assigned, and the
    ''' key triple is incomplete until then.
    ''' </summary>
    Public Sub New( _
       ByVal pokemon As String, _
       ByVal number As Integer, _
       ByVal move1 As String, ByVal move2 As String, _
       ByVal move3 As String, ByVal move4 As String, _
       ByVal hptype As String, ByVal ability As String, _
       ByVal personality As String, ByVal holditem As String)

        Me.Pokemon = pokemon
        Me.Number = number
        ' Moves go through the property setters, so a value of "Will" is stored as "Will-O-Wisp"
        ' here as well.
        Me.Move1 = move1
        Me.Move2 = move2
        Me.Move3 = move3
        Me.Move4 = move4
        Me.HPType = hptype
        Me.Ability = ability
        Me.Personality = personality
        Me.HoldItem = holditem

    End Sub

    ''' <summary>
    ''' Loads a record from the first table of dsMyPokemon by its key triple. That table must
    ''' already be filled, and v(0) takes the first matching row in the view.
    ''' </summary>
    Public Sub New(ByVal poke As String, ByVal type As String, ByVal named As String)
        Dim v As New DataView
        v.Table = dsMyPokemon.Tables(0)
        ' Single quotes are doubled because the RowFilter expression wraps each value in quotes; a
        ' value it's becomes 'it''s' inside the filter. If no row matches, indexing v(0) fails, so
        ' callers pass a key that exists in the table.
        v.RowFilter = "Pokemon = '" & Replace(poke, "'", "''") & "' AND Type = '" & Replace(type, "'", "''") & "' AND Named = '" & Replace(named, "'", "''") & "'"

        Me.Pokemon = v(0)("Pokemon")
        Me.Number = v(0)("Number")
        Me.Type = v(0)("Type")
        ' The table column is Named, but it feeds the Name property; every other column shares its
        ' property's name.
        Me.Name = v(0)("Named")
        Me.Box = v(0)("Box")
        Me.Slot = v(0)("Slot")
        Me.Move1 = v(0)("Move1")
        Me.Move2 = v(0)("Move2")
        Me.Move3 = v(0)("Move3")
        Me.Move4 = v(0)("Move4")
        Me.HPType = v(0)("HPType")
        Me.Comments = v(0)("Comments")
        Me.Gender = v(0)("Gender")
        Me.Ability = v(0)("Ability")
        Me.Personality = v(0)("Personality")
        Me.HoldItem = v(0)("HoldItem")

        Me.Level = v(0)("Level")
        Me.HP = v(0)("HP")
        Me.Att = v(0)("Att")
        Me.Def = v(0)("Def")
        Me.SpA = v(0)("SpA")
        Me.SpD = v(0)("SpD")
        Me.Speed = v(0)("Speed")

        Me.EVHP = v(0)("EVHP")
        Me.EVAtt = v(0)("EVAtt")
        Me.EVDef = v(0)("EVDef")
        Me.EVSpA = v(0)("EVSpA")
        Me.EVSpD = v(0)("EVSpD")
        Me.EVSpeed = v(0)("EVSpeed")
    End Sub

    ''' <summary>
    ''' Loads the record stored at a box and slot position. A 0 in either argument is rejected
    ''' before any lookup; for example, box 3 with slot 0 throws.
    ''' </summary>
    Public Sub New(ByVal box As Integer, ByVal slot As Integer)
        If box = 0 Or slot = 0 Then
            Throw New Exception("Box 0 and/or Slot 0 is an invalid box/slot to use!")
        End If


        Dim v As New DataView
        v.Table = dsMyPokemon.Tables(0)
        ' Box and slot are integers, so they are concatenated without quotes. If several rows
        ' share a position, the first row in the view wins.
        v.RowFilter = "Box = " & box & " AND Slot = " & slot

        Me.Pokemon = v(0)("Pokemon")
        Me.Number = v(0)("Number")
        Me.Type = v(0)("Type")
        Me.Name = v(0)("Named")
        Me.Box = v(0)("Box")
        Me.Slot = v(0)("Slot")
        Me.Move1 = v(0)("Move1")
        Me.Move2 = v(0)("Move2")
        Me.Move3 = v(0)("Move3")
        Me.Move4 = v(0)("Move4")
        Me.HPType = v(0)("HPType")
        Me.Comments = v(0)("Comments")
        Me.Gender = v(0)("Gender")
        Me.Ability = v(0)("Ability")
        Me.Personality = v(0)("Personality")
        Me.HoldItem = v(0)("HoldItem")

        Me.Level = v(0)("Level")
        Me.HP = v(0)("HP")
        Me.Att = v(0)("Att")
        Me.Def = v(0)("Def")
        Me.SpA = v(0)("SpA")
        Me.SpD = v(0)("SpD")
        Me.Speed = v(0)("Speed")

        Me.EVHP = v(0)("EVHP")
        Me.EVAtt = v(0)("EVAtt")
        Me.EVDef = v(0)("EVDef")
        Me.EVSpA = v(0)("EVSpA")
        Me.EVSpD = v(0)("EVSpD")
        Me.EVSpeed = v(0)("EVSpeed")
    End Sub

    ''' <summary>
    ''' Removes every MyPokemon row whose Pokemon, Type and Named match this object's current
    ''' values. It therefore targets the row as stored, and an edited Type or Name would point it at
    ''' a different row.
    ''' </summary>
    Public Sub Delete()
        Dim del As New OleDbCommand
        del.CommandText = "Delete From MyPokemon Where Pokemon = @Pokemon and Type = @Type and Named = @Named"
        ' OleDb binds parameters by position, so the order of the Add calls must follow the order
        ' of the placeholders in the SQL.
        del.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = Me.Pokemon
        del.Parameters.Add("@Type", OleDbType.VarChar).Value = Me.Type
        del.Parameters.Add("@Named", OleDbType.VarChar).Value = Me.Name
        DeleteData(del)
    End Sub

    ''' <summary>
    ''' Writes this object's values over the row identified by the pre-edit copy in
    ''' Session("EditMyPokemon"), which allows Type and Name themselves to change. The Pokemon
    ''' column is part of the key and Number is also left untouched, since neither appears in the
    ''' SET list.
    ''' </summary>
    Public Sub Update()
        Dim old As PokemonContainer = Session("EditMyPokemon")

        ' Looks for a row that already holds the new key triple before anything is written.
        Dim find As New OleDbCommand("Select Pokemon, Type, Named From MyPokemon Where Pokemon = @Pokemon and Type = @Type and Named = @Named")
        find.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = Me.Pokemon
        find.Parameters.Add("@Type", OleDbType.VarChar).Value = Me.Type
        find.Parameters.Add("@Named", OleDbType.VarChar).Value = Me.Name
        ' SelectData returns a DataSet, and only its first table is examined.
        Dim check As DataTable = SelectData(find).Tables(0)
        If check.Rows.Count > 0 Then
            ' A found row is accepted only if it is the row being edited, meaning it still carries
            ' the old Type and Name. Example: changing Type A, Name X to Name Y while a row A/Y
            ' exists throws; saving A/X unchanged finds the row itself and proceeds.
            If Not check.Rows(0)("Type") = old.Type OrElse Not check.Rows(0)("Named") = old.Name Then
                Throw New Exception("A pokemon with the same Type and Name already exists in the database!")
            End If
        End If

        Dim updateCommand As New OleDbCommand
        ' The Where clause matches on the old Type and Name, so a rename reaches the original row
        ' rather than looking for the new key.
        updateCommand.CommandText = "Update MyPokemon Set Type = @Type," & _
        "Named = @Named, Box = @Box, Slot = @Slot, " & _
        "Move1 = @Move1, Move2 = @Move2," & _
        "Move3 = @Move3,Move4 = @Move4,HPType = @HPType," & _
        "Comments = @Comments,Gender = @Gender,Ability = @Ability," & _
        "Personality = @Personality,HoldItem = @HoldItem,[Level] = @Level," & _
        "HP = @HP,Att = @Att,Def = @Def,SpA = @SpA,SpD = @SpD,Speed = @Speed," & _
        "EVHP = @EVHP,EVAtt = @EVAtt,EVDef = @EVDef,EVSpA = @EVSpA," & _
        "EVSpD = @EVSpD,EVSpeed = @EVSpeed" & _
        " Where Pokemon = @Pokemon and Type = @Type2 and Named = @Named2"

        ' These Add calls follow the SET order in the SQL exactly. Moving one of them would shift
        ' every later value into the wrong column, because binding is positional.
        updateCommand.Parameters.Add("@Type", OleDbType.VarChar).Value = Me.Type
        updateCommand.Parameters.Add("@Named", OleDbType.VarChar).Value = Me.Name
        updateCommand.Parameters.Add("@Box", OleDbType.Numeric).Value = Me.Box
        updateCommand.Parameters.Add("@Slot", OleDbType.Numeric).Value = Me.Slot
        updateCommand.Parameters.Add("@Move1", OleDbType.VarChar).Value = Me.Move1
        updateCommand.Parameters.Add("@Move2", OleDbType.VarChar).Value = Me.Move2
        updateCommand.Parameters.Add("@Move3", OleDbType.VarChar).Value = Me.Move3
        updateCommand.Parameters.Add("@Move4", OleDbType.VarChar).Value = Me.Move4
        updateCommand.Parameters.Add("@HPType", OleDbType.VarChar).Value = Me.HPType
        updateCommand.Parameters.Add("@Comments", OleDbType.VarChar).Value = Me.Comments
        updateCommand.Parameters.Add("@Gender", OleDbType.VarChar).Value = Me.Gender
        updateCommand.Parameters.Add("@Ability", OleDbType.VarChar).Value = Me.Ability
        updateCommand.Parameters.Add("@Personality", OleDbType.VarChar).Value = Me.Personality
        updateCommand.Parameters.Add("@HoldItem", OleDbType.VarChar).Value = Me.HoldItem
        updateCommand.Parameters.Add("@Level", OleDbType.Numeric).Value = Me.Level
        updateCommand.Parameters.Add("@HP", OleDbType.Numeric).Value = Me.HP
        updateCommand.Parameters.Add("@Att", OleDbType.Numeric).Value = Me.Att
        updateCommand.Parameters.Add("@Def", OleDbType.Numeric).Value = Me.Def
        updateCommand.Parameters.Add("@SpA", OleDbType.Numeric).Value = Me.SpA
        updateCommand.Parameters.Add("@SpD", OleDbType.Numeric).Value = Me.SpD
        updateCommand.Parameters.Add("@Speed", OleDbType.Numeric).Value = Me.Speed

        updateCommand.Parameters.Add("@EVHP", OleDbType.Numeric).Value = Me.EVHP
        updateCommand.Parameters.Add("@EVAtt", OleDbType.Numeric).Value = Me.EVAtt
        updateCommand.Parameters.Add("@EVDef", OleDbType.Numeric).Value = Me.EVDef
        updateCommand.Parameters.Add("@EVSpA", OleDbType.Numeric).Value = Me.EVSpA
        updateCommand.Parameters.Add("@EVSpD", OleDbType.Numeric).Value = Me.EVSpD
        updateCommand.Parameters.Add("@EVSpeed", OleDbType.Numeric).Value = Me.EVSpeed

        ' The last three parameters fill the Where clause. Reusing the names @Type and @Named has
        ' no effect on binding; by position they carry Me.Pokemon, old.Type and old.Name into
        ' @Pokemon, @Type2 and @Named2.
        updateCommand.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = Me.Pokemon
        updateCommand.Parameters.Add("@Type", OleDbType.VarChar).Value = old.Type
        updateCommand.Parameters.Add("@Named", OleDbType.VarChar).Value = old.Name
        UpdateData(updateCommand)

    End Sub

    ''' <summary>
    ''' Inserts this object as a new row unless its key triple already exists. In that case a
    ''' message box is shown and nothing is written; unlike Update, no exception is raised.
    ''' </summary>
    Public Sub AddNew()
        Dim v As OleDbCommand = New OleDbCommand("Select * From MyPokemon Where Pokemon = @Pokemon and Type = @Type and Named = @Named")
        v.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = Me.Pokemon
        v.Parameters.Add("@Type", OleDbType.VarChar).Value = Me.Type
        v.Parameters.Add("@Named", OleDbType.VarChar).Value = Me.Name
        ' Only the row count of the first returned table matters here; any matching row blocks the
        ' insert.
        Dim check As DataTable = SelectData(v).Tables(0)
        If check.Rows.Count > 0 Then
            MsgBox("A pokemon with the same Type and Name already exists in the database!")
            Return
        End If

        Dim command As New OleDbCommand
        ' No column list is given, so the 29 values must match the table's column order and count
        ' exactly. The Add calls below follow that same order.
        command.CommandText = "Insert Into MyPokemon" & _
            " Values(@Pokemon,@Number,@Type,@Named,@Box,@Slot,@Move1,@Move2,@Move3,@Move4,@HPType,@Comments,@Gender,@Ability" & _
            ",@Personality,@HoldItem,@Level,@HP,@Att,@Def,@SpA,@SpD,@Speed,@EVHP,@EVAtt,@EVDef,@EVSpA,@EVSpD,@EVSpeed)"
        command.Parameters.Add("@Pokemon", OleDbType.VarChar).Value = Me.Pokemon
        command.Parameters.Add("@Number", OleDbType.Numeric).Value = Me.Number
        command.Parameters.Add("@Type", OleDbType.VarChar).Value = Me.Type
        command.Parameters.Add("@Named", OleDbType.VarChar).Value = Me.Name
        command.Parameters.Add("@Box", OleDbType.Numeric).Value = Me.Box
        command.Parameters.Add("@Slot", OleDbType.Numeric).Value = Me.Slot
        command.Parameters.Add("@Move1", OleDbType.VarChar).Value = Me.Move1
        command.Parameters.Add("@Move2", OleDbType.VarChar).Value = Me.Move2
        command.Parameters.Add("@Move3", OleDbType.VarChar).Value = Me.Move3
        command.Parameters.Add("@Move4", OleDbType.VarChar).Value = Me.Move4
        command.Parameters.Add("@HPType", OleDbType.VarChar).Value = Me.HPType
        command.Parameters.Add("@Comments", OleDbType.VarChar).Value = Me.Comments
        command.Parameters.Add("@Gender", OleDbType.VarChar).Value = Me.Gender
        command.Parameters.Add("@Ability", OleDbType.VarChar).Value = Me.Ability
        command.Parameters.Add("@Personality", OleDbType.VarChar).Value = Me.Personality
        command.Parameters.Add("@HoldItem", OleDbType.VarChar).Value = Me.HoldItem
        command.Parameters.Add("@Level", OleDbType.Numeric).Value = Me.Level
        command.Parameters.Add("@HP", OleDbType.Numeric).Value = Me.HP
        command.Parameters.Add("@Att", OleDbType.Numeric).Value = Me.Att
        command.Parameters.Add("@Def", OleDbType.Numeric).Value = Me.Def
        command.Parameters.Add("@SpA", OleDbType.Numeric).Value = Me.SpA
        command.Parameters.Add("@SpD", OleDbType.Numeric).Value = Me.SpD
        command.Parameters.Add("@Speed", OleDbType.Numeric).Value = Me.Speed

        command.Parameters.Add("@EVHP", OleDbType.Numeric).Value = Me.EVHP
        command.Parameters.Add("@EVAtt", OleDbType.Numeric).Value = Me.EVAtt
        command.Parameters.Add("@EVDef", OleDbType.Numeric).Value = Me.EVDef
        command.Parameters.Add("@EVSpA", OleDbType.Numeric).Value = Me.EVSpA
        command.Parameters.Add("@EVSpD", OleDbType.Numeric).Value = Me.EVSpD
        command.Parameters.Add("@EVSpeed", OleDbType.Numeric).Value = Me.EVSpeed

        InsertData(command)
    End Sub

#Region " Accessors "

    Public Property Pokemon() As String
        Get
            Return Me._pokemon
        End Get
        Set(ByVal value As String)
            Me._pokemon = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as String over an Integer field, so the value is converted on every get and set;
    ''' assigning text that is not a number fails in the setter.
    ''' </summary>
    Public Property Number() As String
        Get
            Return Me._number
        End Get
        Set(ByVal value As String)
            Me._number = value
        End Set
    End Property

    Public Property Type() As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            Me._type = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal value As String)
            Me._name = value
        End Set
    End Property

    ''' <summary>
    ''' Box and Slot together give a storage position. The box/slot constructor treats 0 in either
    ''' as invalid, though these setters accept any value.
    ''' </summary>
    Public Property Box() As Integer
        Get
            Return Me._box
        End Get
        Set(ByVal value As Integer)
            Me._box = value
        End Set
    End Property

    Public Property Slot() As Integer
        Get
            Return Me._slot
        End Get
        Set(ByVal value As Integer)
            Me._slot = value
        End Set
    End Property

    ''' <summary>
    ''' The setter replaces an exact value of "Will" with "Will-O-Wisp"; any other text, including
    ''' the full name, is kept as given. Move2, Move3 and Move4 apply the same rule.
    ''' </summary>
    Public Property Move1() As String
        Get
            Return Me._move1
        End Get
        Set(ByVal value As String)
            Me._move1 = value
            If Me._move1 = "Will" Then
                Me._move1 = "Will-O-Wisp"
            End If
        End Set
    End Property

    Public Property Move2() As String
        Get
            Return Me._move2
        End Get
        Set(ByVal value As String)
            Me._move2 = value
            If Me._move2 = "Will" Then
                Me._move2 = "Will-O-Wisp"
            End If
        End Set
    End Property

    Public Property Move3() As String
        Get
            Return Me._move3
        End Get
        Set(ByVal value As String)
            Me._move3 = value
            If Me._move3 = "Will" Then
                Me._move3 = "Will-O-Wisp"
            End If
        End Set
    End Property

    Public Property Move4() As String
        Get
            Return Me._move4
        End Get
        Set(ByVal value As String)
            Me._move4 = value
            If Me._move4 = "Will" Then
                Me._move4 = "Will-O-Wisp"
            End If
        End Set
    End Property

    Public Property HPType() As String
        Get
            Return Me._hptype
        End Get
        Set(ByVal value As String)
            Me._hptype = value
        End Set
    End Property

    Public Property Comments() As String
        Get
            Return Me._comments
        End Get
        Set(ByVal value As String)
            Me._comments = value
        End Set
    End Property

    Public Property Gender() As String
        Get
            Return Me._gender
        End Get
        Set(ByVal value As String)
            Me._gender = value
        End Set
    End Property

    Public Property Ability() As String
        Get
            Return Me._ability
        End Get
        Set(ByVal value As String)
            Me._ability = value
        End Set
    End Property

    Public Property Personality() As String
        Get
            Return Me._personality
        End Get
        Set(ByVal value As String)
            Me._personality = value
        End Set
    End Property

    Public Property HoldItem() As String
        Get
            Return Me._holditem
        End Get
        Set(ByVal value As String)
            Me._holditem = value
        End Set
    End Property

    Public Property Level() As Integer
        Get
            Return Me._level
        End Get
        Set(ByVal value As Integer)
            Me._level = value
        End Set
    End Property

    Public Property HP() As Integer
        Get
            Return Me._HP
        End Get
        Set(ByVal value As Integer)
            Me._HP = value
        End Set
    End Property

    Public Property Att() As Integer
        Get
            Return Me._att
        End Get
        Set(ByVal value As Integer)
            Me._att = value
        End Set
    End Property

    Public Property Def() As Integer
        Get
            Return Me._def
        End Get
        Set(ByVal value As Integer)
            Me._def = value
        End Set
    End Property

    Public Property SpA() As Integer
        Get
            Return Me._spa
        End Get
        Set(ByVal value As Integer)
            Me._spa = value
        End Set
    End Property

    Public Property SpD() As Integer
        Get
            Return Me._spd
        End Get
        Set(ByVal value As Integer)
            Me._spd = value
        End Set
    End Property

    Public Property Speed() As Integer
        Get
            Return Me._speed
        End Get
        Set(ByVal value As Integer)
            Me._speed = value
        End Set
    End Property

    Public Property EVHP() As Integer
        Get
            Return Me._EVHP
        End Get
        Set(ByVal value As Integer)
            Me._EVHP = value
        End Set
    End Property

    Public Property EVAtt() As Integer
        Get
            Return Me._EVatt
        End Get
        Set(ByVal value As Integer)
            Me._EVatt = value
        End Set
    End Property

    Public Property EVDef() As Integer
        Get
            Return Me._EVdef
        End Get
        Set(ByVal value As Integer)
            Me._EVdef = value
        End Set
    End Property

    Public Property EVSpA() As Integer
        Get
            Return Me._EVspa
        End Get
        Set(ByVal value As Integer)
            Me._EVspa = value
        End Set
    End Property

    Public Property EVSpD() As Integer
        Get
            Return Me._EVspd
        End Get
        Set(ByVal value As Integer)
            Me._EVspd = value
        End Set
    End Property

    Public Property EVSpeed() As Integer
        Get
            Return Me._EVspeed
        End Get
        Set(ByVal value As Integer)
            Me._EVspeed = value
        End Set
    End Property

#End Region

End Class
