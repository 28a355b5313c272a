<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Plan_TrackEVs
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtChooseName As System.Windows.Forms.TextBox
    Friend WithEvents lstPokemon As System.Windows.Forms.ListBox
    Friend WithEvents lblTypeName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstDefeated As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeselectAll As System.Windows.Forms.Button
    Friend WithEvents cmdDeselect As System.Windows.Forms.Button
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEVTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtEVSpD As System.Windows.Forms.TextBox
    Friend WithEvents txtEVSpA As System.Windows.Forms.TextBox
    Friend WithEvents txtEVSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtEVHP As System.Windows.Forms.TextBox
    Friend WithEvents txtEVAtt As System.Windows.Forms.TextBox
    Friend WithEvents txtEVDef As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdSet As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cbSingle As System.Windows.Forms.CheckBox
    Friend WithEvents cbBoth As System.Windows.Forms.CheckBox
    
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtChooseName = New System.Windows.Forms.TextBox
        Me.lstPokemon = New System.Windows.Forms.ListBox
        Me.lblTypeName = New System.Windows.Forms.Label
        Me.lstDefeated = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdDeselectAll = New System.Windows.Forms.Button
        Me.cmdDeselect = New System.Windows.Forms.Button
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEVTotal = New System.Windows.Forms.TextBox
        Me.txtEVSpD = New System.Windows.Forms.TextBox
        Me.txtEVSpA = New System.Windows.Forms.TextBox
        Me.txtEVSpeed = New System.Windows.Forms.TextBox
        Me.txtEVHP = New System.Windows.Forms.TextBox
        Me.txtEVAtt = New System.Windows.Forms.TextBox
        Me.txtEVDef = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdSet = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.cbSingle = New System.Windows.Forms.CheckBox
        Me.cbBoth = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtChooseName
        '
        Me.txtChooseName.Location = New System.Drawing.Point(24, 24)
        Me.txtChooseName.Name = "txtChooseName"
        Me.txtChooseName.Size = New System.Drawing.Size(144, 20)
        Me.txtChooseName.TabIndex = 11
        Me.txtChooseName.Text = ""
        '
        'lstPokemon
        '
        Me.lstPokemon.Location = New System.Drawing.Point(24, 48)
        Me.lstPokemon.Name = "lstPokemon"
        Me.lstPokemon.Size = New System.Drawing.Size(144, 160)
        Me.lstPokemon.TabIndex = 12
        '
        'lblTypeName
        '
        Me.lblTypeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeName.Location = New System.Drawing.Point(24, 0)
        Me.lblTypeName.Name = "lblTypeName"
        Me.lblTypeName.Size = New System.Drawing.Size(144, 23)
        Me.lblTypeName.TabIndex = 13
        Me.lblTypeName.Text = "Opponent"
        Me.lblTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDefeated
        '
        Me.lstDefeated.Location = New System.Drawing.Point(240, 48)
        Me.lstDefeated.Name = "lstDefeated"
        Me.lstDefeated.Size = New System.Drawing.Size(144, 160)
        Me.lstDefeated.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(240, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 23)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Recently Defeated"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdDeselectAll
        '
        Me.cmdDeselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeselectAll.Location = New System.Drawing.Point(184, 160)
        Me.cmdDeselectAll.Name = "cmdDeselectAll"
        Me.cmdDeselectAll.Size = New System.Drawing.Size(40, 23)
        Me.cmdDeselectAll.TabIndex = 92
        Me.cmdDeselectAll.Text = "<<<"
        '
        'cmdDeselect
        '
        Me.cmdDeselect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeselect.Location = New System.Drawing.Point(184, 112)
        Me.cmdDeselect.Name = "cmdDeselect"
        Me.cmdDeselect.Size = New System.Drawing.Size(40, 23)
        Me.cmdDeselect.TabIndex = 91
        Me.cmdDeselect.Text = "<"
        '
        'cmdSelect
        '
        Me.cmdSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelect.Location = New System.Drawing.Point(184, 64)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(40, 23)
        Me.cmdSelect.TabIndex = 90
        Me.cmdSelect.Text = ">"
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(167, 216)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.TabIndex = 93
        Me.cmdAdd.Text = "&Add"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(392, 23)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "Current EVs"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEVTotal
        '
        Me.txtEVTotal.Location = New System.Drawing.Point(344, 320)
        Me.txtEVTotal.Name = "txtEVTotal"
        Me.txtEVTotal.ReadOnly = True
        Me.txtEVTotal.Size = New System.Drawing.Size(50, 20)
        Me.txtEVTotal.TabIndex = 148
        Me.txtEVTotal.TabStop = False
        Me.txtEVTotal.Text = ""
        Me.txtEVTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEVSpD
        '
        Me.txtEVSpD.Location = New System.Drawing.Point(232, 320)
        Me.txtEVSpD.Name = "txtEVSpD"
        Me.txtEVSpD.Size = New System.Drawing.Size(50, 20)
        Me.txtEVSpD.TabIndex = 145
        Me.txtEVSpD.Text = ""
        Me.txtEVSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEVSpA
        '
        Me.txtEVSpA.Location = New System.Drawing.Point(176, 320)
        Me.txtEVSpA.Name = "txtEVSpA"
        Me.txtEVSpA.Size = New System.Drawing.Size(50, 20)
        Me.txtEVSpA.TabIndex = 144
        Me.txtEVSpA.Text = ""
        Me.txtEVSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEVSpeed
        '
        Me.txtEVSpeed.Location = New System.Drawing.Point(288, 320)
        Me.txtEVSpeed.Name = "txtEVSpeed"
        Me.txtEVSpeed.Size = New System.Drawing.Size(50, 20)
        Me.txtEVSpeed.TabIndex = 146
        Me.txtEVSpeed.Text = ""
        Me.txtEVSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEVHP
        '
        Me.txtEVHP.Location = New System.Drawing.Point(8, 320)
        Me.txtEVHP.Name = "txtEVHP"
        Me.txtEVHP.Size = New System.Drawing.Size(50, 20)
        Me.txtEVHP.TabIndex = 141
        Me.txtEVHP.Text = ""
        Me.txtEVHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEVAtt
        '
        Me.txtEVAtt.Location = New System.Drawing.Point(64, 320)
        Me.txtEVAtt.Name = "txtEVAtt"
        Me.txtEVAtt.Size = New System.Drawing.Size(50, 20)
        Me.txtEVAtt.TabIndex = 142
        Me.txtEVAtt.Text = ""
        Me.txtEVAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEVDef
        '
        Me.txtEVDef.Location = New System.Drawing.Point(120, 320)
        Me.txtEVDef.Name = "txtEVDef"
        Me.txtEVDef.Size = New System.Drawing.Size(50, 20)
        Me.txtEVDef.TabIndex = 143
        Me.txtEVDef.Text = ""
        Me.txtEVDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(176, 296)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 23)
        Me.Label12.TabIndex = 153
        Me.Label12.Text = "Sp. Att"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(120, 296)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "Def"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(64, 296)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 23)
        Me.Label15.TabIndex = 150
        Me.Label15.Text = "Att"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 296)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 23)
        Me.Label16.TabIndex = 149
        Me.Label16.Text = "HP"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(288, 296)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 23)
        Me.Label13.TabIndex = 152
        Me.Label13.Text = "Speed"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(344, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "Total"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(232, 296)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 23)
        Me.Label11.TabIndex = 154
        Me.Label11.Text = "Sp. Def"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSet
        '
        Me.cmdSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSet.Location = New System.Drawing.Point(167, 360)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.TabIndex = 156
        Me.cmdSet.Text = "&Set"
        '
        'cmdDone
        '
        Me.cmdDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDone.Location = New System.Drawing.Point(328, 360)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.TabIndex = 157
        Me.cmdDone.Text = "&Done"
        '
        'cbSingle
        '
        Me.cbSingle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSingle.Location = New System.Drawing.Point(8, 248)
        Me.cbSingle.Name = "cbSingle"
        Me.cbSingle.Size = New System.Drawing.Size(160, 24)
        Me.cbSingle.TabIndex = 158
        Me.cbSingle.Text = "Pokerus/Macho Brace"
        '
        'cbBoth
        '
        Me.cbBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBoth.Location = New System.Drawing.Point(216, 248)
        Me.cbBoth.Name = "cbBoth"
        Me.cbBoth.Size = New System.Drawing.Size(184, 24)
        Me.cbBoth.TabIndex = 159
        Me.cbBoth.Text = "Pokerus and Macho Brace"
        '
        'Plan_TrackEVs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 389)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbBoth)
        Me.Controls.Add(Me.cbSingle)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtEVTotal)
        Me.Controls.Add(Me.txtEVSpD)
        Me.Controls.Add(Me.txtEVSpA)
        Me.Controls.Add(Me.txtEVSpeed)
        Me.Controls.Add(Me.txtEVHP)
        Me.Controls.Add(Me.txtEVAtt)
        Me.Controls.Add(Me.txtEVDef)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdDeselectAll)
        Me.Controls.Add(Me.cmdDeselect)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstDefeated)
        Me.Controls.Add(Me.txtChooseName)
        Me.Controls.Add(Me.lstPokemon)
        Me.Controls.Add(Me.lblTypeName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Plan_TrackEVs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Track EVs"
        Me.ResumeLayout(False)

    End Sub

End Class
