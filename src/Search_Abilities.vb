' Lists every ability from the shared dsAbilities dataset and shows the selected ability's
' description. Typing in txtMove passes the text to TypeFind for the ability list.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Public Class Search_Abilities
    Inherits Pokemon3._0.BaseForm

    Private Sub Ability_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call SetupForm()


            ' The Abilities query runs only when CheckLoad returns True; otherwise the existing
            ' dataset is listed.
            If CheckLoad(dsAbilities) Then dsAbilities = Database.SelectData("Select * From Abilities")

            Call LoadListData(lstAbility, dsAbilities.Tables(0), "Ability")

        Catch ex As Exception
            LogError(ex)
        End Try

    End Sub

    Private Sub lstAbility_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAbility.SelectedIndexChanged
        If lstAbility.SelectedIndex >= 0 Then
            ' The list index is used as the row index, so list order must match row order.
            txtDesc.Text = dsAbilities.Tables(0).Rows(lstAbility.SelectedIndex).Item("Description")
        Else
            ' No selection (index -1) clears the text.
            txtDesc.Text = ""
        End If
    End Sub

    Private Sub txtMove_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMove.TextChanged
        Call TypeFind(lstAbility, txtMove.Text)
    End Sub

End Class
