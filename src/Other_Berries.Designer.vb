Partial Class Other_Berries
    Inherits BaseForm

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

    Friend WithEvents lvBerry As System.Windows.Forms.ListView
    Friend WithEvents cmdWater As System.Windows.Forms.Button
    Friend WithEvents picLoc As System.Windows.Forms.PictureBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdPick As System.Windows.Forms.Button
    Friend WithEvents picMap As System.Windows.Forms.PictureBox
    Friend WithEvents tmrBerry As System.Windows.Forms.Timer
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lvBerry = New System.Windows.Forms.ListView
        Me.cmdWater = New System.Windows.Forms.Button
        Me.picLoc = New System.Windows.Forms.PictureBox
        Me.picMap = New System.Windows.Forms.PictureBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdPick = New System.Windows.Forms.Button
        Me.tmrBerry = New System.Windows.Forms.Timer(Me.components)
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lvBerry
        '
        Me.lvBerry.BackColor = System.Drawing.Color.Black
        Me.lvBerry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvBerry.ForeColor = System.Drawing.Color.Yellow
        Me.lvBerry.Location = New System.Drawing.Point(8, 24)
        Me.lvBerry.MultiSelect = False
        Me.lvBerry.Name = "lvBerry"
        Me.lvBerry.Size = New System.Drawing.Size(550, 206)
        Me.lvBerry.TabIndex = 106
        Me.lvBerry.View = System.Windows.Forms.View.Details
        '
        'cmdWater
        '
        Me.cmdWater.Enabled = False
        Me.cmdWater.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWater.Location = New System.Drawing.Point(206, 240)
        Me.cmdWater.Name = "cmdWater"
        Me.cmdWater.Size = New System.Drawing.Size(72, 23)
        Me.cmdWater.TabIndex = 107
        Me.cmdWater.Text = "&Water"
        '
        'picLoc
        '
        Me.picLoc.Location = New System.Drawing.Point(40, 272)
        Me.picLoc.Name = "picLoc"
        Me.picLoc.Size = New System.Drawing.Size(240, 160)
        Me.picLoc.TabIndex = 108
        Me.picLoc.TabStop = False
        '
        'picMap
        '
        Me.picMap.Location = New System.Drawing.Point(288, 272)
        Me.picMap.Name = "picMap"
        Me.picMap.Size = New System.Drawing.Size(240, 160)
        Me.picMap.TabIndex = 109
        Me.picMap.TabStop = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(123, 240)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.TabIndex = 110
        Me.cmdAdd.Text = "Plant"
        '
        'cmdPick
        '
        Me.cmdPick.Enabled = False
        Me.cmdPick.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPick.Location = New System.Drawing.Point(286, 240)
        Me.cmdPick.Name = "cmdPick"
        Me.cmdPick.TabIndex = 111
        Me.cmdPick.Text = "&Pick"
        '
        'tmrBerry
        '
        Me.tmrBerry.Interval = 1000
        '
        'cmdRemove
        '
        Me.cmdRemove.Enabled = False
        Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.Location = New System.Drawing.Point(370, 240)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.TabIndex = 112
        Me.cmdRemove.Text = "&Remove"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(550, 23)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Thanks to Sam for the idea and http://www.berryshots.example for the screenshots!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Other_Berries
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 445)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdPick)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.picMap)
        Me.Controls.Add(Me.picLoc)
        Me.Controls.Add(Me.cmdWater)
        Me.Controls.Add(Me.lvBerry)
        Me.Name = "Other_Berries"
        Me.Text = "Berry Calendar"
        Me.ResumeLayout(False)

    End Sub

End Class
