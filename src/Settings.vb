''' <summary>
''' Shows four stored settings as pairs of radio buttons and writes the chosen values back to the
''' Settings table. On load, each Show method reads the "Value" column from row positions 0 to 3 of
''' dsSettings and checks the matching button. Save runs the four Update methods, which write to the
''' rows whose [Index] is 0 to 3, so row position n and [Index] n are treated as the same setting.
''' After saving, the form reloads dsSettings and calls LoadPokemonNames. The Save button is enabled
''' only after some radio button has changed.
''' </summary>
Public Class Settings
    Inherits BaseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


#End Region

    Private Sub Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupForm()
        ShowPokemonBy()
        ShowPokemon()
        ShowLogging()
        ShowOpenLog()
        ' Checking buttons in the Show methods raises CheckedChanged, which enables Save through
        ' Data_Changed, so Save is disabled again only after all four settings are shown.
        cmdSave.Enabled = False

    End Sub
    Private Sub ShowOpenLog()
        ' A value other than "Y" or "N" matches no case and leaves both buttons unchecked; the
        ' other Show methods behave the same way.
        Select Case dsSettings.Tables(0).Rows(3)("Value")
            Case "Y" : rbLogOpenYes.Checked = True
            Case "N" : rbLogOpenNo.Checked = True
        End Select

    End Sub
    Private Sub ShowLogging()
        Select Case dsSettings.Tables(0).Rows(2)("Value")
            Case "Y" : rbLoggingON.Checked = True
            Case "N" : rbLoggingOff.Checked = True
        End Select

    End Sub
    Private Sub ShowPokemon()
        Select Case dsSettings.Tables(0).Rows(1)("Value")
            Case "O" : rbOldNumber.Checked = True
            Case "N" : rbNewNumber.Checked = True
        End Select

    End Sub
    Private Sub ShowPokemonBy()
        Select Case dsSettings.Tables(0).Rows(0)("Value")
            Case "P" : rbPokemon.Checked = True
            Case "N" : rbNumber.Checked = True
        End Select

    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        UpdatePokemonOrder()
        UpdateShowPokemoN()
        UpdateLogging()
        UpdateShowLog()
        ' Reloading keeps the in-memory settings equal to what was just written, so later reads of
        ' dsSettings see the new values.
        dsSettings = SelectData("Select * From Settings")
        LoadPokemonNames()
        cmdSave.Enabled = False
    End Sub
    Private Sub UpdateShowLog()
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        ' "Y" or "N" is taken from whichever button is checked and bound as the @Value parameter,
        ' not joined into the SQL text.
        If rbLogOpenYes.Checked = True Then
            SQL = "Y"
        ElseIf rbLogOpenNo.Checked = True Then
            SQL = "N"
        End If
        cmd = New OleDb.OleDbCommand
        cmd.CommandText = "Update Settings Set [Value] = @Value Where [Index] = 3"
        cmd.Parameters.Add("@Value", OleDb.OleDbType.VarChar).Value = SQL
        UpdateData(cmd)

    End Sub
    Private Sub UpdateLogging()
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        If rbLoggingON.Checked = True Then
            SQL = "Y"
        ElseIf rbLoggingOff.Checked = True Then
            SQL = "N"
        End If
        cmd = New OleDb.OleDbCommand
        cmd.CommandText = "Update Settings Set [Value] = @Value Where [Index] = 2"
        cmd.Parameters.Add("@Value", OleDb.OleDbType.VarChar).Value = SQL
        UpdateData(cmd)

    End Sub
    Private Sub UpdateShowPokemoN()
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        If rbOldNumber.Checked = True Then
            SQL = "O"
        ElseIf rbNewNumber.Checked = True Then
            SQL = "N"
        End If
        cmd = New OleDb.OleDbCommand
        cmd.CommandText = "Update Settings Set [Value] = @Value Where [Index] = 1"
        cmd.Parameters.Add("@Value", OleDb.OleDbType.VarChar).Value = SQL
        UpdateData(cmd)

    End Sub
    Private Sub UpdatePokemonOrder()
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        If rbPokemon.Checked = True Then
            SQL = "P"
        ElseIf rbNumber.Checked = True Then
            SQL = "N"
        End If
        cmd = New OleDb.OleDbCommand
        cmd.CommandText = "Update Settings Set [Value] = @Value Where [Index] = 0"
        cmd.Parameters.Add("@Value", OleDb.OleDbType.VarChar).Value = SQL
        UpdateData(cmd)

    End Sub
    ''' <summary>
    ''' Switching a pair raises CheckedChanged on both buttons, one unchecking and one checking.
    ''' That is harmless here because the handler only enables Save.
    ''' </summary>
    Private Sub Data_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPokemon.CheckedChanged, rbNumber.CheckedChanged, _
        rbOldNumber.CheckedChanged, rbNewNumber.CheckedChanged, rbLoggingON.CheckedChanged, rbLoggingOff.CheckedChanged, rbLogOpenYes.CheckedChanged, _
        rbLogOpenNo.CheckedChanged

        cmdSave.Enabled = True

    End Sub
End Class
