<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Search_Location
    Inherits Pokemon3._0.BaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdFRLG As System.Windows.Forms.Button
    Friend WithEvents cmdRS As System.Windows.Forms.Button
    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents pbFRLGS As System.Windows.Forms.PictureBox
    Friend WithEvents pbFRLG As System.Windows.Forms.PictureBox
    Friend WithEvents pbRSS As System.Windows.Forms.PictureBox
    Friend WithEvents pbRS As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdFRLG = New System.Windows.Forms.Button()
        Me.cmdRS = New System.Windows.Forms.Button()
        Me.numPokemon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPokemon = New System.Windows.Forms.ComboBox()
        Me.txtPokemon = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.pbFRLGS = New System.Windows.Forms.PictureBox()
        Me.pbFRLG = New System.Windows.Forms.PictureBox()
        Me.pbRSS = New System.Windows.Forms.PictureBox()
        Me.pbRS = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'cmdFRLG
        '
        Me.cmdFRLG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFRLG.Location = New System.Drawing.Point(416, 80)
        Me.cmdFRLG.Name = "cmdFRLG"
        Me.cmdFRLG.Size = New System.Drawing.Size(128, 23)
        Me.cmdFRLG.TabIndex = 22
        Me.cmdFRLG.Text = "&Show FR/LG Map"
        '
        'cmdRS
        '
        Me.cmdRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRS.Location = New System.Drawing.Point(48, 80)
        Me.cmdRS.Name = "cmdRS"
        Me.cmdRS.Size = New System.Drawing.Size(128, 23)
        Me.cmdRS.TabIndex = 21
        Me.cmdRS.Text = "&Show R/S/Em Map"
        '
        'numPokemon
        '
        Me.numPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPokemon.Location = New System.Drawing.Point(304, 56)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 22)
        Me.numPokemon.TabIndex = 168
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(304, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 172
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(224, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 171
        Me.Label2.Text = "Pokemon"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPokemon
        '
        Me.cboPokemon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPokemon.Location = New System.Drawing.Point(224, 80)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 24)
        Me.cboPokemon.TabIndex = 169
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(224, 56)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 22)
        Me.txtPokemon.TabIndex = 167
        Me.txtPokemon.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(224, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(576, 23)
        Me.Label4.TabIndex = 173
        Me.Label4.Text = "Locations"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.Location = New System.Drawing.Point(8, 136)
        Me.txtLocation.Multiline = True
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.Size = New System.Drawing.Size(576, 168)
        Me.txtLocation.TabIndex = 174
        Me.txtLocation.Text = ""
        '
        'pbFRLGS
        '
        Me.pbFRLGS.Location = New System.Drawing.Point(520, 8)
        Me.pbFRLGS.Name = "pbFRLGS"
        Me.pbFRLGS.Size = New System.Drawing.Size(64, 64)
        Me.pbFRLGS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLGS.TabIndex = 273
        Me.pbFRLGS.TabStop = False
        '
        'pbFRLG
        '
        Me.pbFRLG.Location = New System.Drawing.Point(384, 8)
        Me.pbFRLG.Name = "pbFRLG"
        Me.pbFRLG.Size = New System.Drawing.Size(64, 64)
        Me.pbFRLG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLG.TabIndex = 272
        Me.pbFRLG.TabStop = False
        '
        'pbRSS
        '
        Me.pbRSS.Location = New System.Drawing.Point(144, 8)
        Me.pbRSS.Name = "pbRSS"
        Me.pbRSS.Size = New System.Drawing.Size(64, 64)
        Me.pbRSS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRSS.TabIndex = 271
        Me.pbRSS.TabStop = False
        '
        'pbRS
        '
        Me.pbRS.Location = New System.Drawing.Point(8, 8)
        Me.pbRS.Name = "pbRS"
        Me.pbRS.Size = New System.Drawing.Size(64, 64)
        Me.pbRS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRS.TabIndex = 270
        Me.pbRS.TabStop = False
        '
        'Search_Location
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 317)
        Me.Controls.Add(Me.pbFRLGS)
        Me.Controls.Add(Me.pbFRLG)
        Me.Controls.Add(Me.pbRSS)
        Me.Controls.Add(Me.pbRS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdFRLG)
        Me.Controls.Add(Me.cmdRS)
        Me.Name = "Search_Location"
        Me.Text = "Find Pokemon"
        Me.ResumeLayout(False)

    End Sub

End Class
