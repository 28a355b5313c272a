' Loads the Items table into a list of item names, narrows that list as the user types, and shows
' the chosen item's description, three location fields and hold status. The dsItems data set is
' filled on load and read again on every selection. The chosen row is found by matching the list's
' text against each row's Item column.
Partial Public Class Search_Items
    Inherits BaseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Items_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()
        'Db Pulls
        If CheckLoad(dsItems) = True Then
            ' The Items table is queried only when CheckLoad returns True; otherwise the dsItems
            ' already held is used.
            dsItems = SelectData("Select * From Items")
        End If

        'Loadings
        Common.LoadListData(lstItems, dsItems.Tables(0), "Item")

    End Sub

    Private Sub txtItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.TextChanged
        TypeFind(lstItems, txtItem.Text)
    End Sub

    Private Sub lstItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstItems.SelectedIndexChanged
        ' A SelectedIndex of -1 means nothing is selected, so the fields keep their previous
        ' values.
        If lstItems.SelectedIndex >= 0 Then
            Dim row As System.Data.DataRow = SelectedItemRow()
            txtDesc.Text = row("Description")
            txtRS.Text = row("RS_Location")
            txtFL.Text = row("RG_Location")
            txtEmerald.Text = row("Em_Location")
            ' Only the exact value "Y" counts as a hold item; any other value gets the
            ' not-a-hold-item text.
            If row("HoldItem") = "Y" Then
                lblHold.Text = "Pokemon can utilize this item in some way. (Hold Item)"
            Else
                lblHold.Text = "Pokemon cannot utilize this item in any way. (Not a Hold Item)"
            End If
        End If
    End Sub

    Private Function SelectedItemRow() As System.Data.DataRow
        ' The scan runs through the rows in order and returns the first one whose Item text
        ' matches, so if two items share a name, the first one's details are shown.
        For Each row As System.Data.DataRow In dsItems.Tables(0).Rows
            If row("Item").ToString() = lstItems.Text Then
                Return row
            End If
        Next
        Return Nothing
    End Function
End Class
