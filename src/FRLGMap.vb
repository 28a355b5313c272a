''' <summary>
''' A form whose load handler does nothing but call SetupForm.
''' </summary>
Public Class FRLGMap
    Inherits Pokemon3._0.BaseForm

    Private Sub FRLGMap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetupForm()
    End Sub
End Class
