''' <summary>
''' Shows an about box with a close button and link labels that each start a browser executable at a
''' fixed path, passing it a web address. Load runs the shared SetupForm routine first.
''' </summary>
Public Class Help_About

#Region "Form Events"

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetupForm()

    End Sub

    Private Sub llGeocities_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llGeocities.LinkClicked
        ' Any exception from Process.Start, such as one for a missing executable at that path, is
        ' swallowed. A click then does nothing instead of crashing the dialog.
        Try
            Dim Process As Process = Process.Start("C:\Program Files\Internet Explorer\IExplore.exe", "www.geocities.com/dralaro007/")
        Catch
        End Try
    End Sub

    Private Sub llUWPlatt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Dim Process As Process = Process.Start("C:\Program Files\Internet Explorer\IExplore.exe", "www.uwplatt.edu/~tortatix/")
        Catch
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Dim Process As Process = Process.Start("C:\Program Files\Internet Explorer\IExplore.exe", "www.elitegurus.com/")
        Catch
        End Try
    End Sub
#End Region

End Class
