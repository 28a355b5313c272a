''' <summary>
''' Progress window whose bar and status strip come from InitializeComponent.
''' </summary>
Public Class LoadingBar

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

End Class
