' Lets the user pick one Pokemon for the move held in themove and passes the choice back through
' Session("PokeTM"). The caller must set themove before the form loads, because Load puts it in
' place of the #Move# marker in Label1. The number and name boxes only move the combo selection
' through TypeFind. Choose stores the Number column of the selected row, and None stores an empty
' string, so the caller can tell the two apart.
Option Explicit On
Imports System.Math
Imports System.Data.SqlClient
Imports System.data.OleDb
Public Class Plan_Chain_Choose
    Inherits Pokemon3._0.BaseForm

    Public themove As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Plan_Chain_Choose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadPokemonComboData(cboPokemon)
        ' Setting index 0 needs LoadPokemonComboData to have added at least one item; on an empty
        ' combo this assignment throws.
        cboPokemon.SelectedIndex = 0
        Label1.Text = Label1.Text.Replace("#Move#", themove)
    End Sub

    Private Sub numPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPokemon.TextChanged
        ' Clamps the typed number to 1..389: "500" becomes "389" and "0" becomes "1". An empty box
        ' is left empty so the user can clear it while typing. Writing Text raises this handler
        ' again, but the new value is in range, so it doesn't loop.
        If GetIntDefault(numPokemon.Text) > 389 Then
            numPokemon.Text = CStr(389)
        ElseIf GetIntDefault(numPokemon.Text) < 1 AndAlso numPokemon.Text <> "" Then
            numPokemon.Text = CStr(1)
        End If
        Call TypeFind(cboPokemon, GetIntDefault(numPokemon.Text))
    End Sub

    Private Sub txtPokemon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPokemon.TextChanged
        Call TypeFind(cboPokemon, txtPokemon.Text)
    End Sub

    Private Sub cmdChoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChoose.Click
        ' The combo's selected position is used as a row index into table 0 of dsPokemon, so both
        ' must list Pokemon in the same order.
        Session("PokeTM") = dsPokemon.Tables(0).Rows(cboPokemon.SelectedIndex)("Number")
        Me.Close()
    End Sub

    Private Sub cmdNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNone.Click
        Session("PokeTM") = ""
        Me.Close()
    End Sub
End Class
