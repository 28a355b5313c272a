Partial Class Plan_Chain_Choose

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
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
    Friend WithEvents cmdNone As System.Windows.Forms.Button
    Friend WithEvents cmdChoose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.numPokemon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPokemon = New System.Windows.Forms.ComboBox()
        Me.txtPokemon = New System.Windows.Forms.TextBox()
        Me.cmdNone = New System.Windows.Forms.Button()
        Me.cmdChoose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'numPokemon
        '
        Me.numPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPokemon.Location = New System.Drawing.Point(172, 72)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 22)
        Me.numPokemon.TabIndex = 162
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(172, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(84, 48)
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
        Me.cboPokemon.Location = New System.Drawing.Point(84, 96)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 24)
        Me.cboPokemon.TabIndex = 163
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(84, 72)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 22)
        Me.txtPokemon.TabIndex = 161
        Me.txtPokemon.Text = ""
        '
        'cmdNone
        '
        Me.cmdNone.Location = New System.Drawing.Point(79, 136)
        Me.cmdNone.Name = "cmdNone"
        Me.cmdNone.TabIndex = 167
        Me.cmdNone.Text = "&None"
        '
        'cmdChoose
        '
        Me.cmdChoose.Location = New System.Drawing.Point(159, 136)
        Me.cmdChoose.Name = "cmdChoose"
        Me.cmdChoose.TabIndex = 168
        Me.cmdChoose.Text = "&Choose"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 32)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "If you used TM #Move#, which Pokemon did you use it on?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Plan_Chain_Choose
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 173)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdChoose)
        Me.Controls.Add(Me.cmdNone)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Name = "Plan_Chain_Choose"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Used TM on a Pokemon?"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
