' Shows the user's planted berries with a growth stage, a watering countdown and whether each is
' ready to pick. On load, shared datasets are filled from MyBerries, BerryInfo and BerryRoutes.
' LoadBerryData then turns each planting into a display row, using hours since planting, the stage
' hour limits in BerryInfo and the last watering time, and starts the timer. Each tick takes one
' second off the shown countdowns by reparsing their text. The water, pick, remove and add buttons
' stop the timer, change MyBerries, and rebuild every row through LoadBerryData, which starts the
' timer again.
Imports System.Data.OleDb

Public Class Other_Berries

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Staging table for the list view, with columns added once in Berries_Load. The column order
    ''' fixes the sub-item indexes the handlers read: 0 Route, 1 Number, 3 When To Water, 4 Time
    ''' Left, 5 Pick.
    ''' </summary>
    Dim tblData As New DataTable

    Private Sub Berries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()

            ' Headers and widths are parallel comma-separated lists and must keep the same count
            ' as the tblData columns.
            SetupListView(lvBerry, "Route,No,Berry,When To Water,Time Left,Pick", "60,35,90,150,150,45")
            tblData.Columns.Add("Route")
            tblData.Columns.Add("Number")
            tblData.Columns.Add("Berry")
            tblData.Columns.Add("WhenToWater")
            tblData.Columns.Add("TimeLeft")
            tblData.Columns.Add("Pick")

            ' Each shared dataset is queried only when CheckLoad returns True for it; otherwise
            ' the one already held in Common is kept.
            If Common.CheckLoad(Common.dsMyBerries) Then _
            Common.dsMyBerries = SelectData("Select * From MyBerries")

            If Common.CheckLoad(Common.dsBerryInfo) Then _
            Common.dsBerryInfo = SelectData("Select * From BerryInfo")

            If Common.CheckLoad(Common.dsBerryRoutes) Then _
            Common.dsBerryRoutes = SelectData("Select * From BerryRoutes")

            ' Must follow the three loads, because LoadBerryData reads dsMyBerries and
            ' dsBerryInfo.
            LoadBerryData()
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sprout, Grow, Bloom and Complete are read as hour limits from planting, and each stage runs
    ''' from the previous limit to its own. With limits 4, 8, 12 and 16, a berry planted 5.5 hours
    ''' ago is in the Grow window. If it was last watered at hour 3, that is outside the window, so
    ''' When shows Now and Left shows 2.5 hours to Planted plus 8, as "02 HH 30 MM 00 SS".
    ''' </summary>
    Private Sub LoadBerryData()
        'Sprout - 1
        'Grow - 2
        'Bloom - 3
        'Comple

        Dim i As Integer, MyBerry As String
        Dim Sprout As Integer

        Dim Grow As Integer, Bloom As Integer, Complete As Integer

        'Date Planted
        Dim Planted As Date
        Dim LastWatered As Date
        Dim Route As String, Num As String, [When] As String, Left As String, Pick As String
        tblData.Rows.Clear()

        For i = 0 To dsMyBerries.Tables(0).Rows.Count - 1
            Route = dsMyBerries.Tables(0).Rows(i).Item("Route")
            Num = dsMyBerries.Tables(0).Rows(i).Item("Number")
            MyBerry = dsMyBerries.Tables(0).Rows(i).Item("Berry")
            [When] = ""
            Left = ""
            Pick = "No"
            Planted = dsMyBerries.Tables(0).Rows(i).Item("Planted")
            ' Nothing gives Date.MinValue, so when LastWatered cannot be read as a date,
            ' LastWateredHours is hugely negative and lies in no stage window, and the row shows
            ' as needing water.
            LastWatered = Nothing
            Try
                LastWatered = dsMyBerries.Tables(0).Rows(i).Item("LastWatered")
            Catch
            End Try

            Dim dvBerryInfo As New DataView(dsBerryInfo.Tables(0))
            dvBerryInfo.RowFilter = "Berry ='" & MyBerry & "'"

            ' Takes the first BerryInfo row for this berry; if none matches, Item(0) throws, and
            ' when called from Berries_Load that error is logged there.
            Sprout = CType(dvBerryInfo.Item(0).Item("Sprout"), Integer)
            Grow = CType(dvBerryInfo.Item(0).Item("Grow"), Integer)
            Bloom = CType(dvBerryInfo.Item(0).Item("Bloom"), Integer)
            Complete = CType(dvBerryInfo.Item(0).Item("Complete"), Integer)

            ' Ticks are 100 nanoseconds, so dividing by 10,000,000 gives seconds, which CInt
            ' rounds to a whole number.
            Dim myDiff As Integer = CInt((Now.Ticks - Planted.Ticks) / 10000000)

            Dim myDiffHours As Double = myDiff / 3600
            Dim LastWateredHours As Double = (LastWatered.Ticks - Planted.Ticks) / 10000000 / 3600

            ' Each outer test finds the stage window the elapsed hours fall in; the inner test
            ' asks whether the last watering fell in that same window.
            If (myDiffHours >= 0 And myDiffHours < Sprout) Then
                'Sprout has begun
                If (LastWateredHours >= 0 And LastWateredHours < Sprout) Then
                    Dim myNewDate As Date = Planted
                    myNewDate = DateAdd(DateInterval.Hour, Sprout, myNewDate)
                    ' Already watered in this stage: When counts down to the end of the stage and
                    ' Left is blanked.
                    [When] = CovertSecToHHMMSS(CInt((myNewDate.Ticks - Now.Ticks) / 10000000))
                    Left = "- - -"
                Else
                    [When] = "Now"
                    ' Not yet watered in this stage: Left counts down to the end of the stage.
                    Left = CovertSecToHHMMSS(CInt((DateAdd(DateInterval.Hour, Sprout, Planted).Ticks - Now.Ticks) / 10000000))
                End If
            ElseIf (myDiffHours >= Sprout And myDiffHours < Grow) Then
                'grow has begun 
                If (LastWateredHours >= Sprout And LastWateredHours < Grow) Then
                    Dim myNewDate As Date = Planted
                    myNewDate = DateAdd(DateInterval.Hour, Grow, myNewDate)
                    [When] = CovertSecToHHMMSS(CInt((myNewDate.Ticks - Now.Ticks) / 10000000))
                    Left = "- - -"
                Else
                    [When] = "Now"
                    Left = CovertSecToHHMMSS(CInt((DateAdd(DateInterval.Hour, Grow, Planted).Ticks - Now.Ticks) / 10000000))
                End If
            ElseIf (myDiffHours >= Grow And myDiffHours < Bloom) Then
                'Bloom has begun
                If (LastWateredHours >= Grow And LastWateredHours < Bloom) Then
                    Dim myNewDate As Date = Planted
                    myNewDate = DateAdd(DateInterval.Hour, Bloom, myNewDate)
                    [When] = CovertSecToHHMMSS(CInt((myNewDate.Ticks - Now.Ticks) / 10000000))
                    Left = "- - -"
                Else
                    [When] = "Now"
                    Left = CovertSecToHHMMSS(CInt((DateAdd(DateInterval.Hour, Bloom, Planted).Ticks - Now.Ticks) / 10000000))
                End If
            ElseIf (myDiffHours >= Bloom And myDiffHours < Complete) Then
                'Complete has begun
                If (LastWateredHours >= Bloom And LastWateredHours < Complete) Then
                    Dim myNewDate As Date = Planted
                    myNewDate = DateAdd(DateInterval.Hour, Bloom, myNewDate)
                    ' Watered in the last stage: the timer keeps counting Left down to Complete
                    ' while When stays Finished.
                    [When] = "Finished"
                    Left = CovertSecToHHMMSS(CInt((DateAdd(DateInterval.Hour, Complete, Planted).Ticks - Now.Ticks) / 10000000))
                Else
                    [When] = "Now"
                    Left = CovertSecToHHMMSS(CInt((DateAdd(DateInterval.Hour, Complete, Planted).Ticks - Now.Ticks) / 10000000))
                End If
            Else
                'finished
                [When] = "Finished"
                Left = "- - -"
                Pick = "Yes"
            End If

            Dim r As DataRow = tblData.NewRow
            r(0) = Route
            r(1) = Num
            r(2) = MyBerry
            r(3) = [When]
            r(4) = Left
            r(5) = Pick
            tblData.Rows.Add(r)
        Next
        ' With no plantings, the last index passed is -1.
        LoadListViewData(lvBerry, tblData, "Route,Number,Berry,WhenToWater,TimeLeft,Pick", 0, tblData.Rows.Count - 1)

        ' Every handler that rebuilds rows stops the timer first and relies on this line to start
        ' it again.
        tmrBerry.Start()
    End Sub

    ''' <summary>
    ''' 3725 seconds gives 1 hour, 2 minutes, 5 seconds, shown as "01 HH 02 MM 05 SS". Split on
    ''' spaces, numeric tokens sit at 0, 2 and 4, the layout Sub1Sec relies on.
    ''' </summary>
    Private Function CovertSecToHHMMSS(ByVal val As Integer) As String
        Dim Hours As Integer = CInt(Math.Floor(val / 3600))
        Dim Min As Integer = CInt(Math.Floor((val - Hours * 3600) / 60))
        Dim Second As Integer = val - Hours * 3600 - Min * 60
        Dim myStr As String = ""
        If Hours < 10 Then myStr &= "0"
        myStr &= Hours & " HH "
        If Min < 10 Then myStr &= "0"
        myStr &= Min & " MM "
        If Second < 10 Then myStr &= "0"
        myStr &= Second & " SS"
        Return myStr
    End Function

    ''' <summary>
    ''' Collects characters up to the first space and converts them, so "12 HH 00 MM 00 SS" gives
    ''' 12; the text must contain a space.
    ''' </summary>
    Private Function GetNum(ByVal val As String) As Integer
        Dim MyPos As Integer = 0
        Dim res As String = ""
        While val.Chars(MyPos) <> " "
            res &= val.Chars(MyPos)
            MyPos += 1
        End While
        Return CInt(res)
    End Function

    Private Sub lvBerry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvBerry.SelectedIndexChanged
        Dim selItems As New ListView.SelectedListViewItemCollection(lvBerry)

        ' Buttons start disabled, so a selection of zero or several rows leaves all three off.
        cmdWater.Enabled = False
        cmdPick.Enabled = False
        cmdRemove.Enabled = False
        If selItems.Count = 1 Then
            cmdRemove.Enabled = True
            If selItems(0).SubItems(5).Text = "Yes" Then
                'Ready to pick
                cmdPick.Enabled = True
            End If

            If selItems(0).SubItems(3).Text = "Now" Then
                cmdWater.Enabled = True
            End If

            Dim r As String = selItems(0).SubItems(0).Text

            ' Hyphens in the route name become underscores before the pictures are looked up;
            ' picture errors are ignored once the buttons are set.
            r = r.Replace("-", "_")
            Try
                ShowRoutePictures(r, picLoc, picMap)
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Expects the "HH HH MM MM SS SS" text, with numbers at tokens 0, 2 and 4, and converts them
    ''' through late-bound arithmetic. Seconds borrow from minutes and minutes from hours: "01 HH 00
    ''' MM 00 SS" becomes "00 HH 59 MM 59 SS". Stepping below zero from "00 HH 00 MM 00 SS" returns
    ''' an empty string, which tells the tick handler the countdown ended.
    ''' </summary>
    Private Function Sub1Sec(ByVal val As String) As String
        Dim tmp As Array = val.Split(CType(" ", Char))
        tmp(4) = tmp(4) - 1
        If tmp(4) = -1 Then
            tmp(4) = 59
            tmp(2) = tmp(2) - 1
            If tmp(2) = -1 Then
                tmp(2) = 59
                tmp(0) = tmp(0) - 1
                If tmp(0) = -1 Then
                    Return ""
                End If
            End If
        End If
        Return CovertSecToHHMMSS(tmp(0) * 3600 + tmp(2) * 60 + tmp(4))
    End Function

    ''' <summary>
    ''' "Now" rows, and "Finished" rows still growing, count down Time Left. Rows already watered
    ''' ("- - -" in Time Left) count down When To Water instead. When a countdown runs out, the
    ''' stage has changed, so every row is rebuilt. Exit For is needed because the items were just
    ''' cleared.
    ''' </summary>
    Private Sub tmrBerry_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBerry.Tick
        Dim i As Integer, res As String, res2 As String
        For i = 0 To lvBerry.Items.Count - 1
            ' Only countdown text reaches Sub1Sec; "Now", "Finished" and "- - -" would not split
            ' into six tokens.
            If lvBerry.Items(i).SubItems(3).Text = "Now" Or (lvBerry.Items(i).SubItems(3).Text = "Finished" And lvBerry.Items(i).SubItems(4).Text <> "- - -") Then
                'Way from when to water to be updated
                res = Sub1Sec(lvBerry.Items(i).SubItems(4).Text)
                If res = "" Then
                    ' The timer is stopped before the rebuild; LoadBerryData starts it again.
                    tmrBerry.Stop()
                    lvBerry.Items.Clear()
                    LoadBerryData()
                    Exit For
                End If

                lvBerry.Items(i).SubItems(4).Text = res
            ElseIf lvBerry.Items(i).SubItems(4).Text = "- - -" And lvBerry.Items(i).SubItems(3).Text <> "Finished" Then
                res2 = Sub1Sec(lvBerry.Items(i).SubItems(3).Text)
                If res2 = "" Then
                    tmrBerry.Stop()
                    lvBerry.Items.Clear()
                    LoadBerryData()
                    Exit For
                End If
                lvBerry.Items(i).SubItems(3).Text = res2
            End If
        Next
    End Sub

    Private Sub cmdWater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWater.Click
        tmrBerry.Stop()
        Dim i As Integer, sqCmd As OleDb.OleDbCommand, Num As String, Route As String

        ' Water is only enabled with exactly one row selected, so item 0 is that row.
        Dim selItems As New ListView.SelectedListViewItemCollection(lvBerry)
        Route = selItems(0).SubItems(0).Text
        Num = selItems(0).SubItems(1).Text

        'We need to get the Index
        For i = 0 To lvBerry.Items.Count - 1
            If lvBerry.Items(i).SubItems(0).Text = Route And _
            lvBerry.Items(i).SubItems(1).Text = Num Then
                i = i + 4
                Exit For
            End If
        Next

        sqCmd = New OleDb.OleDbCommand()
        ' OLE DB binds parameters by position, so the Add calls must follow the order the
        ' placeholders appear in the SQL.
        sqCmd.CommandText = "Update MyBerries Set LastWatered = @DateTime Where [Route] = @Route and [Number] = @Num"
        sqCmd.Parameters.Add("@DateTime", OleDb.OleDbType.Date).Value = Now
        sqCmd.Parameters.Add("@Route", OleDb.OleDbType.VarChar).Value = Route
        sqCmd.Parameters.Add("@Num", OleDb.OleDbType.VarChar).Value = Num

        UpdateData(sqCmd)

        ' Re-querying is needed so LoadBerryData sees the new LastWatered; otherwise the row would
        ' still show Now.
        dsMyBerries = Database.SelectData("Select * From MyBerries")

        cmdWater.Enabled = False

        lvBerry.Items.Clear()
        LoadBerryData()

        ' Keeps the scroll target inside the rebuilt list.
        If i > lvBerry.Items.Count - 1 Then i = lvBerry.Items.Count - 1
        lvBerry.Items(i).EnsureVisible()
    End Sub

    Private Sub cmdPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPick.Click
        tmrBerry.Stop()
        Dim sqcmd As OleDb.OleDbCommand, Num As String, Route As String

        Dim selItems As New ListView.SelectedListViewItemCollection(lvBerry)
        Route = selItems(0).SubItems(0).Text
        Num = selItems(0).SubItems(1).Text
        cmdPick.Enabled = False
        sqcmd = New OleDb.OleDbCommand()
        ' Picking deletes the planting by Route and Number, so the row disappears on rebuild.
        sqcmd.CommandText = "Delete From MyBerries Where Route = @Route and [Number] = @Num"
        sqcmd.Parameters.Add("@Route", OleDb.OleDbType.VarChar).Value = Route
        sqcmd.Parameters.Add("@Num", OleDb.OleDbType.VarChar).Value = Num

        DeleteData(sqcmd)
        dsMyBerries = SelectData("Select * From MyBerries")

        lvBerry.Items.Clear()
        LoadBerryData()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim frmMyBerries As New Other_PlantBerries

        tmrBerry.Stop()
        ' Modal, so the rows are rebuilt only after the planting dialog closes. This handler does
        ' not query MyBerries itself; it rebuilds from dsMyBerries as it stands.
        frmMyBerries.ShowDialog()

        lvBerry.Items.Clear()
        LoadBerryData()
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Dim res As MsgBoxResult = MsgBox("Only use this if you made a mistake.  Are you sure?", MsgBoxStyle.YesNo)
        ' Declining returns before the timer is stopped, so the countdowns keep running.
        If res <> MsgBoxResult.Yes Then Exit Sub

        Dim sqcmd As OleDb.OleDbCommand, Num As String, Route As String
        tmrBerry.Stop()
        Dim selItems As New ListView.SelectedListViewItemCollection(lvBerry)
        Route = selItems(0).SubItems(0).Text
        Num = selItems(0).SubItems(1).Text
        cmdPick.Enabled = False
        sqcmd = New OleDb.OleDbCommand()
        sqcmd.CommandText = "Delete From MyBerries Where Route = @Route and [Number] = @Num"
        sqcmd.Parameters.Add("@Route", OleDb.OleDbType.VarChar).Value = Route
        sqcmd.Parameters.Add("@Num", OleDb.OleDbType.VarChar).Value = Num

        ' Same delete as picking, but allowed for any selected row whatever its stage.
        Database.DeleteData(sqcmd)
        dsMyBerries = Database.SelectData("Select * From MyBerries")

        lvBerry.Items.Clear()
        LoadBerryData()
    End Sub
End Class
