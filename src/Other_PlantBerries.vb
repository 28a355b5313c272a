''' <summary>
''' Lets the player plant a berry on a numbered spot of a route and saves it as a row in the
''' MyBerries table. On load, the berry and route lists are filled from the shared berry datasets,
''' and typing in either text box moves its list through TypeFind. Picking a route fills cboLoc with
''' the spot numbers from 1 to that route's Amount that no MyBerries row for the route already uses.
''' Planting inserts the row, reloads dsMyBerries and selects the route again, so the spot list is
''' rebuilt without the spot just used.
''' </summary>
Public Class Other_PlantBerries
    Inherits Pokemon3._0.BaseForm

    Private Sub PlantBerries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            LoadListData(lstBerry, dsBerryInfo.Tables(0), "Berry")
            LoadListData(lstRoute, dsBerryRoutes.Tables(0), "Route")
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub


    Private Sub txtChooseName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBerry.TextChanged
        TypeFind(lstBerry, txtBerry.Text)
    End Sub
    Private Sub txtRoute_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRoute.TextChanged
        TypeFind(lstRoute, txtRoute.Text)
    End Sub

    Private Sub lstRoute_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRoute.SelectedIndexChanged
        Try
            Dim Amount As Integer
            Dim rt As Integer
            If lstRoute.SelectedIndex <> -1 Then
                Dim RouteName As String = CStr(lstRoute.SelectedItem)
                RouteName = RouteName.Replace("-", "_")
                ' Errors from the route pictures are ignored, so the spot list is still built when
                ' pictures cannot be shown.
                Try
                    ShowRoutePictures(RouteName, picLoc, picMap)
                Catch exx As Exception
                End Try

                cboLoc.Items.Clear()
                ' If the route has no row here, Amount stays 0, no spots are listed and the
                ' maximum message is shown.
                For rt = 0 To dsBerryRoutes.Tables(0).Rows.Count - 1
                    If lstRoute.SelectedItem = dsBerryRoutes.Tables(0).Rows(rt)("Route") Then
                        Amount = dsBerryRoutes.Tables(0).Rows(rt)("Amount")
                        Exit For
                    End If
                Next

                Dim Numbers As New ArrayList
                For rt = 0 To dsMyBerries.Tables(0).Rows.Count - 1
                    If dsMyBerries.Tables(0).Rows(rt)("Route") = lstRoute.SelectedItem Then
                        Numbers.Add(dsMyBerries.Tables(0).Rows(rt)("Number"))
                    End If
                Next

                For rt = 1 To Amount
                    ' A spot is listed only if no stored Number equals its string form. For
                    ' example, Amount 3 with stored numbers "1" and "3" leaves only 2 in cboLoc.
                    If Numbers.Contains(CStr(rt) & "") = False Then
                        cboLoc.Items.Add(rt)
                    End If
                Next
                If cboLoc.Items.Count > 0 Then
                    cboLoc.SelectedIndex = 0
                Else
                    MsgBox("You have already planted the maximum allowed!", MsgBoxStyle.Critical)
                End If
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub

    Private Sub cmdPlant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlant.Click
        Try
            If lstBerry.SelectedIndex < 0 Then
                MsgBox("Please select a berry to plant!", MsgBoxStyle.Critical)
            ElseIf lstRoute.SelectedIndex < 0 Then
                MsgBox("Please select a route to plant on!", MsgBoxStyle.Critical)
            ElseIf cboLoc.SelectedIndex < 0 Then
                ' An empty cboLoc means every spot on this route is already used.
                MsgBox("You have already planted the maximum allowed!", MsgBoxStyle.Critical)
            Else
                Dim newComm As New OleDb.OleDbCommand
                newComm.CommandText = "Insert Into MyBerries Values (@Route, @Loc, @Berry, @Plant, @Water)"
                newComm.Parameters.Add("@Route", OleDb.OleDbType.VarChar).Value = lstRoute.SelectedItem
                newComm.Parameters.Add("@Loc", OleDb.OleDbType.VarChar).Value = cboLoc.SelectedItem
                newComm.Parameters.Add("@Berry", OleDb.OleDbType.VarChar).Value = lstBerry.SelectedItem
                newComm.Parameters.Add("@Plant", OleDb.OleDbType.VarChar).Value = Now
                ' A watered planting stores a water time ten seconds from now; otherwise a fixed
                ' literal date is stored instead.
                If cbWater.Checked Then
                    newComm.Parameters.Add("@Water", OleDb.OleDbType.VarChar).Value = DateAdd(DateInterval.Second, 10, Now)
                Else
                    newComm.Parameters.Add("@Water", OleDb.OleDbType.VarChar).Value = #1/1/1970#
                End If
                InsertData(newComm)

                MsgBox("Planted " & lstBerry.SelectedItem & " on Route " & lstRoute.SelectedItem & " at location " & cboLoc.SelectedItem & ".", MsgBoxStyle.Information)
                cbWater.Checked = False

                ' The route index is saved before the selections are cleared. Setting the route to
                ' -1 and then back to this index after dsMyBerries is reloaded makes
                ' SelectedIndexChanged run again, so cboLoc leaves out the spot just planted.
                Dim RoutePos As Integer = lstRoute.SelectedIndex

                lstBerry.SelectedIndex = -1
                lstRoute.SelectedIndex = -1
                cboLoc.SelectedIndex = -1

                dsMyBerries = SelectData("Select * From MyBerries")
                lstRoute.SelectedIndex = RoutePos
            End If
        Catch ex As Exception
            LogError(ex)
        End Try
    End Sub
End Class
