Partial Class Other_ExpChart
    Inherits BaseForm

    ''' <summary>
    ''' The container's components are disposed only on an explicit Dispose, not from finalization.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Read-only. Holds the level-100 total that ReEvaluate uses as an ExperienceChart column name.
    ''' </summary>
    Friend WithEvents txtLvl100 As System.Windows.Forms.TextBox
    Friend WithEvents txtDifference As System.Windows.Forms.TextBox
    Friend WithEvents txtLevel2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DropDownList, like the other combos, so selection is by index only, and that index doubles
    ''' as the data row index.
    ''' </summary>
    Friend WithEvents cboLevel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLevel1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtLevel1 As System.Windows.Forms.TextBox
    Friend WithEvents cbExpEgg As System.Windows.Forms.CheckBox
    Friend WithEvents cbTrade As System.Windows.Forms.CheckBox
    Friend WithEvents cbLuckyEgg As System.Windows.Forms.CheckBox
    Friend WithEvents txtcustr As System.Windows.Forms.TextBox
    Friend WithEvents txtvrr As System.Windows.Forms.TextBox
    Friend WithEvents txtelite4R As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength 5 caps the custom XP/sec rate at five characters.
    ''' </summary>
    Friend WithEvents txtCust As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Read-only. Starts at 43 and changes only through the trade and egg multipliers.
    ''' </summary>
    Friend WithEvents txtVR As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Read-only. Starts at 79 and is scaled the same way as txtVR.
    ''' </summary>
    Friend WithEvents txtElite4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Kept within 1..389 by its TextChanged handler.
    ''' </summary>
    Friend WithEvents numPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboPokemon As System.Windows.Forms.ComboBox
    Friend WithEvents txtPokemon As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pbPokemon As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDifference = New System.Windows.Forms.TextBox
        Me.txtLevel2 = New System.Windows.Forms.TextBox
        Me.cboLevel2 = New System.Windows.Forms.ComboBox
        Me.txtLvl100 = New System.Windows.Forms.TextBox
        Me.cboLevel1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtLevel1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbExpEgg = New System.Windows.Forms.CheckBox
        Me.cbTrade = New System.Windows.Forms.CheckBox
        Me.cbLuckyEgg = New System.Windows.Forms.CheckBox
        Me.txtcustr = New System.Windows.Forms.TextBox
        Me.txtvrr = New System.Windows.Forms.TextBox
        Me.txtelite4R = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtCust = New System.Windows.Forms.TextBox
        Me.txtVR = New System.Windows.Forms.TextBox
        Me.txtElite4 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.numPokemon = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboPokemon = New System.Windows.Forms.ComboBox
        Me.txtPokemon = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.pbPokemon = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(248, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 23)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Difference:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDifference
        '
        Me.txtDifference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDifference.Location = New System.Drawing.Point(352, 88)
        Me.txtDifference.Name = "txtDifference"
        Me.txtDifference.ReadOnly = True
        Me.txtDifference.TabIndex = 26
        Me.txtDifference.Text = ""
        Me.txtDifference.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLevel2
        '
        Me.txtLevel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLevel2.Location = New System.Drawing.Point(352, 56)
        Me.txtLevel2.Name = "txtLevel2"
        Me.txtLevel2.ReadOnly = True
        Me.txtLevel2.TabIndex = 25
        Me.txtLevel2.Text = ""
        Me.txtLevel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLevel2
        '
        Me.cboLevel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLevel2.ItemHeight = 16
        Me.cboLevel2.Location = New System.Drawing.Point(288, 56)
        Me.cboLevel2.Name = "cboLevel2"
        Me.cboLevel2.Size = New System.Drawing.Size(56, 24)
        Me.cboLevel2.TabIndex = 24
        '
        'txtLvl100
        '
        Me.txtLvl100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLvl100.Location = New System.Drawing.Point(160, 24)
        Me.txtLvl100.Name = "txtLvl100"
        Me.txtLvl100.ReadOnly = True
        Me.txtLvl100.Size = New System.Drawing.Size(120, 22)
        Me.txtLvl100.TabIndex = 19
        Me.txtLvl100.Text = ""
        Me.txtLvl100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLevel1
        '
        Me.cboLevel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLevel1.ItemHeight = 16
        Me.cboLevel1.Location = New System.Drawing.Point(288, 24)
        Me.cboLevel1.Name = "cboLevel1"
        Me.cboLevel1.Size = New System.Drawing.Size(56, 24)
        Me.cboLevel1.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(288, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Level"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(352, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Experience"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLevel1
        '
        Me.txtLevel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLevel1.Location = New System.Drawing.Point(352, 24)
        Me.txtLevel1.Name = "txtLevel1"
        Me.txtLevel1.ReadOnly = True
        Me.txtLevel1.TabIndex = 23
        Me.txtLevel1.Text = ""
        Me.txtLevel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Level 100 Exp"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbExpEgg
        '
        Me.cbExpEgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbExpEgg.Location = New System.Drawing.Point(172, 120)
        Me.cbExpEgg.Name = "cbExpEgg"
        Me.cbExpEgg.Size = New System.Drawing.Size(128, 24)
        Me.cbExpEgg.TabIndex = 35
        Me.cbExpEgg.Text = "Using Exp. Share"
        '
        'cbTrade
        '
        Me.cbTrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTrade.Location = New System.Drawing.Point(8, 120)
        Me.cbTrade.Name = "cbTrade"
        Me.cbTrade.Size = New System.Drawing.Size(136, 24)
        Me.cbTrade.TabIndex = 34
        Me.cbTrade.Text = "Pokemon Traded"
        '
        'cbLuckyEgg
        '
        Me.cbLuckyEgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLuckyEgg.Location = New System.Drawing.Point(328, 120)
        Me.cbLuckyEgg.Name = "cbLuckyEgg"
        Me.cbLuckyEgg.Size = New System.Drawing.Size(128, 24)
        Me.cbLuckyEgg.TabIndex = 36
        Me.cbLuckyEgg.Text = "Using Lucky Egg"
        '
        'txtcustr
        '
        Me.txtcustr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcustr.Location = New System.Drawing.Point(312, 224)
        Me.txtcustr.Name = "txtcustr"
        Me.txtcustr.ReadOnly = True
        Me.txtcustr.Size = New System.Drawing.Size(144, 22)
        Me.txtcustr.TabIndex = 47
        Me.txtcustr.Text = ""
        '
        'txtvrr
        '
        Me.txtvrr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvrr.Location = New System.Drawing.Point(312, 200)
        Me.txtvrr.Name = "txtvrr"
        Me.txtvrr.ReadOnly = True
        Me.txtvrr.Size = New System.Drawing.Size(144, 22)
        Me.txtvrr.TabIndex = 46
        Me.txtvrr.Text = ""
        '
        'txtelite4R
        '
        Me.txtelite4R.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtelite4R.Location = New System.Drawing.Point(312, 176)
        Me.txtelite4R.Name = "txtelite4R"
        Me.txtelite4R.ReadOnly = True
        Me.txtelite4R.Size = New System.Drawing.Size(144, 22)
        Me.txtelite4R.TabIndex = 45
        Me.txtelite4R.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(312, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 23)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Estimated Time"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCust
        '
        Me.txtCust.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCust.Location = New System.Drawing.Point(208, 224)
        Me.txtCust.MaxLength = 5
        Me.txtCust.Name = "txtCust"
        Me.txtCust.Size = New System.Drawing.Size(40, 22)
        Me.txtCust.TabIndex = 43
        Me.txtCust.Text = ""
        Me.txtCust.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVR
        '
        Me.txtVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVR.Location = New System.Drawing.Point(208, 200)
        Me.txtVR.Name = "txtVR"
        Me.txtVR.ReadOnly = True
        Me.txtVR.Size = New System.Drawing.Size(40, 22)
        Me.txtVR.TabIndex = 42
        Me.txtVR.Text = "43"
        Me.txtVR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtElite4
        '
        Me.txtElite4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElite4.Location = New System.Drawing.Point(208, 176)
        Me.txtElite4.Name = "txtElite4"
        Me.txtElite4.ReadOnly = True
        Me.txtElite4.Size = New System.Drawing.Size(40, 22)
        Me.txtElite4.TabIndex = 41
        Me.txtElite4.Text = "79"
        Me.txtElite4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(200, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 23)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "XP/Sec"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 23)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Your own estimate"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 23)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Time via Victory Road"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 23)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Time via Elite 4"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(448, 64)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "Note: The use of rare candies is the best way to level.  If you fight via Elite 4" & _
            ", you will get 5 chances to pick up rare candies.  However, you get 27 chances on" & _
            " Victory Road.  On average, you will get 25 rare candies by the time you hatch y" & _
            "our Pokemon to level 75 on Victory Road."
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 264)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(448, 56)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Elite 4 estimate came from fighting with an Alakazam that 1 Hit KOed everything a" & _
            "nd went first every time.  Victory Road estimate came from the same Alakazam. (Th" & _
            "is was only tested for R/S)"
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(96, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 24)
        Me.Label13.TabIndex = 165
        Me.Label13.Text = "Pokemon"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 24)
        Me.Label14.TabIndex = 164
        Me.Label14.Text = "Set Pokemon"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(8, 256)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(440, 1)
        Me.Label15.TabIndex = 167
        '
        'pbPokemon
        '
        Me.pbPokemon.Location = New System.Drawing.Point(176, 48)
        Me.pbPokemon.Name = "pbPokemon"
        Me.pbPokemon.Size = New System.Drawing.Size(64, 64)
        Me.pbPokemon.TabIndex = 168
        Me.pbPokemon.TabStop = False
        '
        'Other_ExpChart
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(464, 397)
        Me.Controls.Add(Me.pbPokemon)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.numPokemon)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cboPokemon)
        Me.Controls.Add(Me.txtPokemon)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtcustr)
        Me.Controls.Add(Me.txtvrr)
        Me.Controls.Add(Me.txtelite4R)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCust)
        Me.Controls.Add(Me.txtVR)
        Me.Controls.Add(Me.txtElite4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbLuckyEgg)
        Me.Controls.Add(Me.cbExpEgg)
        Me.Controls.Add(Me.cbTrade)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDifference)
        Me.Controls.Add(Me.txtLevel2)
        Me.Controls.Add(Me.cboLevel2)
        Me.Controls.Add(Me.txtLvl100)
        Me.Controls.Add(Me.cboLevel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLevel1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Other_ExpChart"
        Me.Text = "Experience Chart/Time Estimator"
        Me.ResumeLayout(False)

    End Sub

End Class
