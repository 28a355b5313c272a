' A help form with two link labels. Each link runs a browser from a fixed executable path and
' passes it a fixed web address. Loading the form only calls the shared form setup.
Option Strict On

Option Explicit On 

Imports System.Math
Imports System.Diagnostics.Process

Public Class Help_Links
    Inherits Pokemon3._0.BaseForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Bored_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()
    End Sub


    Private Sub llSubspace_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSubspace.LinkClicked
        ' If the process can't start, for example because no executable is at that path, the empty
        ' Catch swallows the error and the click does nothing.
        Try
            Call Process.Start("C:\Program Files\Internet Explorer\IExplore.exe", "www.trenchwars.org/Trench/")
        Catch
        End Try
    End Sub

    Private Sub llMetalKnights_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llMetalKnights.LinkClicked
        ' This link handles a failed start the same silent way.
        Try
            Call Process.Start("C:\Program Files\Internet Explorer\IExplore.exe", "www.metalknights.com")
        Catch
        End Try
    End Sub
End Class
