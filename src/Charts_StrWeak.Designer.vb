<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Charts_StrWeak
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

    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst8xS As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstNormal As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstImmune As System.Windows.Forms.ListBox
    Friend WithEvents lst4xS As System.Windows.Forms.ListBox
    Friend WithEvents lst2xS As System.Windows.Forms.ListBox
    Friend WithEvents lst2xW As System.Windows.Forms.ListBox
    Friend WithEvents lst4xW As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pbRSS As System.Windows.Forms.PictureBox
    Friend WithEvents pbRS As System.Windows.Forms.PictureBox
    Friend WithEvents pbFRLGS As System.Windows.Forms.PictureBox
    Friend WithEvents pbFRLG As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboAbility As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lst8xS = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lstNormal = New System.Windows.Forms.ListBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lstImmune = New System.Windows.Forms.ListBox
        Me.lst4xS = New System.Windows.Forms.ListBox
        Me.lst2xS = New System.Windows.Forms.ListBox
        Me.lst2xW = New System.Windows.Forms.ListBox
        Me.lst4xW = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pbRSS = New System.Windows.Forms.PictureBox
        Me.pbRS = New System.Windows.Forms.PictureBox
        Me.pbFRLGS = New System.Windows.Forms.PictureBox
        Me.pbFRLG = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboAbility = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'numPokemon
        '
        Me.numPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPokemon.Location = New System.Drawing.Point(252, 56)
        Me.numPokemon.Name = "numPokemon"
        Me.numPokemon.Size = New System.Drawing.Size(56, 22)
        Me.numPokemon.TabIndex = 162
        Me.numPokemon.Text = ""
        Me.numPokemon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(252, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(172, 32)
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
        Me.cboPokemon.Location = New System.Drawing.Point(172, 80)
        Me.cboPokemon.Name = "cboPokemon"
        Me.cboPokemon.Size = New System.Drawing.Size(144, 24)
        Me.cboPokemon.TabIndex = 163
        '
        'txtPokemon
        '
        Me.txtPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPokemon.Location = New System.Drawing.Point(172, 56)
        Me.txtPokemon.Name = "txtPokemon"
        Me.txtPokemon.Size = New System.Drawing.Size(80, 22)
        Me.txtPokemon.TabIndex = 161
        Me.txtPokemon.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(172, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 164
        Me.Label1.Text = "Set Pokemon"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lst8xS
        '
        Me.lst8xS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst8xS.ItemHeight = 16
        Me.lst8xS.Location = New System.Drawing.Point(250, 336)
        Me.lst8xS.Name = "lst8xS"
        Me.lst8xS.Size = New System.Drawing.Size(112, 100)
        Me.lst8xS.TabIndex = 180
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(250, 312)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 179
        Me.Label4.Text = "8x Strong"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstNormal
        '
        Me.lstNormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNormal.ItemHeight = 16
        Me.lstNormal.Location = New System.Drawing.Point(312, 192)
        Me.lstNormal.Name = "lstNormal"
        Me.lstNormal.Size = New System.Drawing.Size(112, 100)
        Me.lstNormal.TabIndex = 178
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(312, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 177
        Me.Label5.Text = "Normal"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstImmune
        '
        Me.lstImmune.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstImmune.ItemHeight = 16
        Me.lstImmune.Location = New System.Drawing.Point(370, 336)
        Me.lstImmune.Name = "lstImmune"
        Me.lstImmune.Size = New System.Drawing.Size(112, 100)
        Me.lstImmune.TabIndex = 176
        '
        'lst4xS
        '
        Me.lst4xS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst4xS.ItemHeight = 16
        Me.lst4xS.Location = New System.Drawing.Point(130, 336)
        Me.lst4xS.Name = "lst4xS"
        Me.lst4xS.Size = New System.Drawing.Size(112, 100)
        Me.lst4xS.TabIndex = 175
        '
        'lst2xS
        '
        Me.lst2xS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst2xS.ItemHeight = 16
        Me.lst2xS.Location = New System.Drawing.Point(10, 336)
        Me.lst2xS.Name = "lst2xS"
        Me.lst2xS.Size = New System.Drawing.Size(112, 100)
        Me.lst2xS.TabIndex = 174
        '
        'lst2xW
        '
        Me.lst2xW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst2xW.ItemHeight = 16
        Me.lst2xW.Location = New System.Drawing.Point(192, 192)
        Me.lst2xW.Name = "lst2xW"
        Me.lst2xW.Size = New System.Drawing.Size(112, 100)
        Me.lst2xW.TabIndex = 173
        '
        'lst4xW
        '
        Me.lst4xW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst4xW.ItemHeight = 16
        Me.lst4xW.Location = New System.Drawing.Point(68, 192)
        Me.lst4xW.Name = "lst4xW"
        Me.lst4xW.Size = New System.Drawing.Size(112, 100)
        Me.lst4xW.TabIndex = 172
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(370, 312)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 171
        Me.Label7.Text = "Immune"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(130, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 170
        Me.Label6.Text = "4x Strong"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 23)
        Me.Label8.TabIndex = 169
        Me.Label8.Text = "2x Strong"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(192, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 23)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "2x Weak"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(68, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 23)
        Me.Label10.TabIndex = 167
        Me.Label10.Text = "4x Weak"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbRSS
        '
        Me.pbRSS.Location = New System.Drawing.Point(96, 24)
        Me.pbRSS.Name = "pbRSS"
        Me.pbRSS.Size = New System.Drawing.Size(64, 64)
        Me.pbRSS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRSS.TabIndex = 267
        Me.pbRSS.TabStop = False
        '
        'pbRS
        '
        Me.pbRS.Location = New System.Drawing.Point(16, 24)
        Me.pbRS.Name = "pbRS"
        Me.pbRS.Size = New System.Drawing.Size(64, 64)
        Me.pbRS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbRS.TabIndex = 266
        Me.pbRS.TabStop = False
        '
        'pbFRLGS
        '
        Me.pbFRLGS.Location = New System.Drawing.Point(416, 24)
        Me.pbFRLGS.Name = "pbFRLGS"
        Me.pbFRLGS.Size = New System.Drawing.Size(64, 64)
        Me.pbFRLGS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLGS.TabIndex = 269
        Me.pbFRLGS.TabStop = False
        '
        'pbFRLG
        '
        Me.pbFRLG.Location = New System.Drawing.Point(336, 24)
        Me.pbFRLG.Name = "pbFRLG"
        Me.pbFRLG.Size = New System.Drawing.Size(64, 64)
        Me.pbFRLG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbFRLG.TabIndex = 268
        Me.pbFRLG.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(173, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 24)
        Me.Label11.TabIndex = 270
        Me.Label11.Text = "Set Ability"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboAbility
        '
        Me.cboAbility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAbility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAbility.Location = New System.Drawing.Point(175, 128)
        Me.cboAbility.Name = "cboAbility"
        Me.cboAbility.Size = New System.Drawing.Size(144, 24)
        Me.cboAbility.TabIndex = 271
        '
        'Charts_StrWeak
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(492, 445)
        Me.Controls.Add(Me.cboAbility)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.pbFRLGS)
        Me.Controls.Add(Me.pbFRLG)
        Me.Controls.Add(Me.pbRSS)
        Me.Controls.Add(Me.pbRS)
        Me.Controls.Add(Me.lst8xS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lstNormal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstImmune)
        Me.Controls.Add(Me.lst4xS)
        Me.Controls.Add(Me.lst2xS)
        Me.Controls.Add(Me.lst2xW)
        Me.Controls.Add(Me.lst4xW)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Charts_StrWeak"
        Me.Text = "Strength/Weakness Chart"
        Me.ResumeLayout(False)

    End Sub

End Class
