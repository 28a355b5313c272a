Partial Class Search_EV
    Inherits BaseForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBest As System.Windows.Forms.TextBox
    Friend WithEvents cmdSpeed As System.Windows.Forms.Button
    Friend WithEvents cmdSpD As System.Windows.Forms.Button
    Friend WithEvents cmdSpA As System.Windows.Forms.Button
    Friend WithEvents cmdDef As System.Windows.Forms.Button
    Friend WithEvents cmdAtt As System.Windows.Forms.Button
    Friend WithEvents cmdHP As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lvStats As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBest = New System.Windows.Forms.TextBox
        Me.cmdSpeed = New System.Windows.Forms.Button
        Me.cmdSpD = New System.Windows.Forms.Button
        Me.cmdSpA = New System.Windows.Forms.Button
        Me.cmdDef = New System.Windows.Forms.Button
        Me.cmdAtt = New System.Windows.Forms.Button
        Me.cmdHP = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lvStats = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'numPokemon
        '
        Me.numPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPokemon.Location = New System.Drawing.Point(96, 48)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 22)
        Me.numPokemon.TabIndex = 162
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Pokemon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPokemon
        '
        Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPokemon.Location = New System.Drawing.Point(8, 72)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 24)
        Me.cboPokemon.TabIndex = 163
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(8, 48)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 22)
        Me.txtPokemon.TabIndex = 161
        Me.txtPokemon.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 164
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBest
        '
        Me.txtBest.Location = New System.Drawing.Point(8, 168)
        Me.txtBest.Multiline = True
        Me.txtBest.Name = "txtBest"
        Me.txtBest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBest.Size = New System.Drawing.Size(488, 168)
        Me.txtBest.TabIndex = 176
        Me.txtBest.Text = ""
        '
        'cmdSpeed
        '
        Me.cmdSpeed.Location = New System.Drawing.Point(423, 136)
        Me.cmdSpeed.Name = "cmdSpeed"
        Me.cmdSpeed.TabIndex = 175
        Me.cmdSpeed.Text = "Speed"
        '
        'cmdSpD
        '
        Me.cmdSpD.Location = New System.Drawing.Point(340, 136)
        Me.cmdSpD.Name = "cmdSpD"
        Me.cmdSpD.TabIndex = 174
        Me.cmdSpD.Text = "Special D"
        '
        'cmdSpA
        '
        Me.cmdSpA.Location = New System.Drawing.Point(257, 136)
        Me.cmdSpA.Name = "cmdSpA"
        Me.cmdSpA.TabIndex = 173
        Me.cmdSpA.Text = "Special A"
        '
        'cmdDef
        '
        Me.cmdDef.Location = New System.Drawing.Point(174, 136)
        Me.cmdDef.Name = "cmdDef"
        Me.cmdDef.TabIndex = 172
        Me.cmdDef.Text = "Defense"
        '
        'cmdAtt
        '
        Me.cmdAtt.Location = New System.Drawing.Point(91, 136)
        Me.cmdAtt.Name = "cmdAtt"
        Me.cmdAtt.TabIndex = 171
        Me.cmdAtt.Text = "Attack"
        '
        'cmdHP
        '
        Me.cmdHP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHP.Location = New System.Drawing.Point(8, 136)
        Me.cmdHP.Name = "cmdHP"
        Me.cmdHP.TabIndex = 170
        Me.cmdHP.Text = "HP"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(480, 23)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "Best EV Locations for"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(160, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(336, 16)
        Me.Label5.TabIndex = 168
        Me.Label5.Text = "Pokemon EV Worth"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvStats
        '
        Me.lvStats.BackColor = System.Drawing.Color.Black
        Me.lvStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvStats.ForeColor = System.Drawing.Color.Yellow
        Me.lvStats.Location = New System.Drawing.Point(160, 24)
        Me.lvStats.Name = "lvStats"
        Me.lvStats.Size = New System.Drawing.Size(336, 48)
        Me.lvStats.TabIndex = 167
        '
        'Search_EV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 341)
        Me.Controls.Add(Me.txtBest)
        Me.Controls.Add(Me.cmdSpeed)
        Me.Controls.Add(Me.cmdSpD)
        Me.Controls.Add(Me.cmdSpA)
        Me.Controls.Add(Me.cmdDef)
        Me.Controls.Add(Me.cmdAtt)
        Me.Controls.Add(Me.cmdHP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lvStats)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Search_EV"
        Me.Text = "Search By EVs"
        Me.ResumeLayout(False)

    End Sub

End Class
