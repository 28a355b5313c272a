''' <summary>
''' Fills a drop-down with each distinct type from StrengthWeaknessChart and preselects the first
''' one. OK writes the shown type text to Session("HiddenPower") and closes the form. Cancelling any
''' other way leaves that Session entry unchanged.
''' </summary>
Public Class Plan_Choose_HiddenPower
    Inherits Pokemon3._0.BaseForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Plan_Choose_HiddenPower_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtType As DataTable = Database.SelectData("Select Distinct Type From StrengthWeaknessChart").Tables(0)
        For i As Integer = 0 To dtType.Rows.Count - 1
            cboType.Items.Add(dtType.Rows(i)("Type"))
        Next
        cboType.SelectedIndex = 0
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Session("HiddenPower") = cboType.Text
        Me.Close()
    End Sub
End Class
