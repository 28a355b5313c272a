''' <summary>
''' A form that calls SetupForm when it loads, and nothing else.
''' </summary>
Public Class RSMap
    Inherits Pokemon3._0.BaseForm

    Private Sub Map_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetupForm()
    End Sub
End Class
