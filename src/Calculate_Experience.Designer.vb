Partial Class Calculate_Experience
    Inherits BaseForm

    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbegg As System.Windows.Forms.CheckBox
    Friend WithEvents cbpoke As System.Windows.Forms.CheckBox
    Friend WithEvents cbtrain As System.Windows.Forms.CheckBox
    Friend WithEvents tbLevel As System.Windows.Forms.TrackBar
    Friend WithEvents numLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents lblCalc As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbegg = New System.Windows.Forms.CheckBox
        Me.cbpoke = New System.Windows.Forms.CheckBox
        Me.cbtrain = New System.Windows.Forms.CheckBox
        Me.tbLevel = New System.Windows.Forms.TrackBar
        Me.numLevel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdCalc = New System.Windows.Forms.Button
        Me.lblCalc = New System.Windows.Forms.Label
        CType(Me.tbLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numPokemon
        '
        Me.numPokemon.Location = New System.Drawing.Point(96, 48)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 20)
        Me.numPokemon.TabIndex = 9
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Pokemon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPokemon
        '
        Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPokemon.Location = New System.Drawing.Point(8, 72)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 21)
        Me.cboPokemon.TabIndex = 10
        '
        'txtPokemon
        '
        Me.txtPokemon.Location = New System.Drawing.Point(8, 48)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 20)
        Me.txtPokemon.TabIndex = 8
        Me.txtPokemon.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbegg
        '
        Me.cbegg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbegg.Location = New System.Drawing.Point(168, 56)
        Me.cbegg.Name = "cbegg"
        Me.cbegg.Size = New System.Drawing.Size(208, 24)
        Me.cbegg.TabIndex = 100
        Me.cbegg.Text = "Pokemon holding a Lucky Egg"
        '
        'cbpoke
        '
        Me.cbpoke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbpoke.Location = New System.Drawing.Point(168, 32)
        Me.cbpoke.Name = "cbpoke"
        Me.cbpoke.Size = New System.Drawing.Size(208, 24)
        Me.cbpoke.TabIndex = 99
        Me.cbpoke.Text = "Your Pokemon is traded"
        '
        'cbtrain
        '
        Me.cbtrain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbtrain.Location = New System.Drawing.Point(168, 8)
        Me.cbtrain.Name = "cbtrain"
        Me.cbtrain.Size = New System.Drawing.Size(184, 24)
        Me.cbtrain.TabIndex = 98
        Me.cbtrain.Text = "Battling Trainer"
        '
        'tbLevel
        '
        Me.tbLevel.AutoSize = False
        Me.tbLevel.Location = New System.Drawing.Point(0, 144)
        Me.tbLevel.Maximum = 100
        Me.tbLevel.Minimum = 1
        Me.tbLevel.Name = "tbLevel"
        Me.tbLevel.Size = New System.Drawing.Size(160, 24)
        Me.tbLevel.TabIndex = 102
        Me.tbLevel.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbLevel.Value = 1
        '
        'numLevel
        '
        Me.numLevel.Location = New System.Drawing.Point(8, 120)
        Me.numLevel.Name = "numLevel"
        Me.numLevel.Size = New System.Drawing.Size(144, 20)
        Me.numLevel.TabIndex = 101
        Me.numLevel.Text = "1"
        Me.numLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 24)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Set Level"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCalc
        '
        Me.cmdCalc.Location = New System.Drawing.Point(232, 144)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(75, 24)
        Me.cmdCalc.TabIndex = 105
        Me.cmdCalc.Text = "&Calculate"
        '
        'lblCalc
        '
        Me.lblCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalc.Location = New System.Drawing.Point(168, 96)
        Me.lblCalc.Name = "lblCalc"
        Me.lblCalc.Size = New System.Drawing.Size(208, 24)
        Me.lblCalc.TabIndex = 104
        Me.lblCalc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Calculate_Experience
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 181)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.lblCalc)
        Me.Controls.Add(Me.tbLevel)
        Me.Controls.Add(Me.numLevel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbegg)
        Me.Controls.Add(Me.cbpoke)
        Me.Controls.Add(Me.cbtrain)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Calculate_Experience"
        Me.Text = "Calculate Experience"
        CType(Me.tbLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
