Partial Class Calculate_Hidden_Power
    Inherits BaseForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numHP As System.Windows.Forms.TextBox
    Friend WithEvents numAtt As System.Windows.Forms.TextBox
    Friend WithEvents numDef As System.Windows.Forms.TextBox
    Friend WithEvents numSpA As System.Windows.Forms.TextBox
    Friend WithEvents numSpD As System.Windows.Forms.TextBox
    Friend WithEvents numSpeed As System.Windows.Forms.TextBox
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblPower As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.numHP = New System.Windows.Forms.TextBox
        Me.numAtt = New System.Windows.Forms.TextBox
        Me.numDef = New System.Windows.Forms.TextBox
        Me.numSpA = New System.Windows.Forms.TextBox
        Me.numSpD = New System.Windows.Forms.TextBox
        Me.numSpeed = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.lblType = New System.Windows.Forms.Label
        Me.lblPower = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Set IVs"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "HP"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numHP
        '
        Me.numHP.Location = New System.Drawing.Point(80, 40)
        Me.numHP.Name = "numHP"
        Me.numHP.Size = New System.Drawing.Size(48, 20)
        Me.numHP.TabIndex = 2
        Me.numHP.Text = ""
        Me.numHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Att"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numAtt
        '
        Me.numAtt.Location = New System.Drawing.Point(80, 64)
        Me.numAtt.Name = "numAtt"
        Me.numAtt.Size = New System.Drawing.Size(48, 20)
        Me.numAtt.TabIndex = 4
        Me.numAtt.Text = ""
        Me.numAtt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Def"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numDef
        '
        Me.numDef.Location = New System.Drawing.Point(80, 88)
        Me.numDef.Name = "numDef"
        Me.numDef.Size = New System.Drawing.Size(48, 20)
        Me.numDef.TabIndex = 6
        Me.numDef.Text = ""
        Me.numDef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Sp Att"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numSpA
        '
        Me.numSpA.Location = New System.Drawing.Point(80, 112)
        Me.numSpA.Name = "numSpA"
        Me.numSpA.Size = New System.Drawing.Size(48, 20)
        Me.numSpA.TabIndex = 8
        Me.numSpA.Text = ""
        Me.numSpA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Sp Def"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numSpD
        '
        Me.numSpD.Location = New System.Drawing.Point(80, 136)
        Me.numSpD.Name = "numSpD"
        Me.numSpD.Size = New System.Drawing.Size(48, 20)
        Me.numSpD.TabIndex = 10
        Me.numSpD.Text = ""
        Me.numSpD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Speed"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numSpeed
        '
        Me.numSpeed.Location = New System.Drawing.Point(80, 160)
        Me.numSpeed.Name = "numSpeed"
        Me.numSpeed.Size = New System.Drawing.Size(48, 20)
        Me.numSpeed.TabIndex = 12
        Me.numSpeed.Text = ""
        Me.numSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(160, 40)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(75, 24)
        Me.cmdCalculate.TabIndex = 13
        Me.cmdCalculate.Text = "&Calculate"
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Location = New System.Drawing.Point(160, 88)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(136, 24)
        Me.lblType.TabIndex = 14
        '
        'lblPower
        '
        Me.lblPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower.Location = New System.Drawing.Point(160, 112)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.Size = New System.Drawing.Size(136, 24)
        Me.lblPower.TabIndex = 15
        '
        'Calculate_Hidden_Power
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(304, 193)
        Me.Controls.Add(Me.lblPower)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.numSpeed)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.numSpD)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.numSpA)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.numDef)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.numAtt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numHP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Calculate_Hidden_Power"
        Me.Text = "Calculate Hidden Power"
        Me.ResumeLayout(False)

    End Sub

End Class
