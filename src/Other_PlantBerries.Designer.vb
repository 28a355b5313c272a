<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Other_PlantBerries
    Inherits Pokemon3._0.BaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblTypeName As System.Windows.Forms.Label
    Friend WithEvents txtBerry As System.Windows.Forms.TextBox
    Friend WithEvents lstBerry As System.Windows.Forms.ListBox
    Friend WithEvents picMap As System.Windows.Forms.PictureBox
    Friend WithEvents picLoc As System.Windows.Forms.PictureBox
    Friend WithEvents txtRoute As System.Windows.Forms.TextBox
    Friend WithEvents lstRoute As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdPlant As System.Windows.Forms.Button
    Friend WithEvents cbWater As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtBerry = New System.Windows.Forms.TextBox
        Me.lstBerry = New System.Windows.Forms.ListBox
        Me.lblTypeName = New System.Windows.Forms.Label
        Me.picMap = New System.Windows.Forms.PictureBox
        Me.picLoc = New System.Windows.Forms.PictureBox
        Me.txtRoute = New System.Windows.Forms.TextBox
        Me.lstRoute = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboLoc = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbWater = New System.Windows.Forms.CheckBox
        Me.cmdPlant = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtBerry
        '
        Me.txtBerry.Location = New System.Drawing.Point(168, 32)
        Me.txtBerry.Name = "txtBerry"
        Me.txtBerry.Size = New System.Drawing.Size(152, 20)
        Me.txtBerry.TabIndex = 14
        Me.txtBerry.Text = ""
        '
        'lstBerry
        '
        Me.lstBerry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBerry.ItemHeight = 16
        Me.lstBerry.Location = New System.Drawing.Point(168, 56)
        Me.lstBerry.Name = "lstBerry"
        Me.lstBerry.Size = New System.Drawing.Size(152, 212)
        Me.lstBerry.Sorted = True
        Me.lstBerry.TabIndex = 15
        '
        'lblTypeName
        '
        Me.lblTypeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeName.Location = New System.Drawing.Point(168, 8)
        Me.lblTypeName.Name = "lblTypeName"
        Me.lblTypeName.Size = New System.Drawing.Size(152, 23)
        Me.lblTypeName.TabIndex = 16
        Me.lblTypeName.Text = "Choose Berry"
        Me.lblTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picMap
        '
        Me.picMap.Location = New System.Drawing.Point(336, 176)
        Me.picMap.Name = "picMap"
        Me.picMap.Size = New System.Drawing.Size(240, 160)
        Me.picMap.TabIndex = 111
        Me.picMap.TabStop = False
        '
        'picLoc
        '
        Me.picLoc.Location = New System.Drawing.Point(336, 8)
        Me.picLoc.Name = "picLoc"
        Me.picLoc.Size = New System.Drawing.Size(240, 160)
        Me.picLoc.TabIndex = 110
        Me.picLoc.TabStop = False
        '
        'txtRoute
        '
        Me.txtRoute.Location = New System.Drawing.Point(8, 32)
        Me.txtRoute.Name = "txtRoute"
        Me.txtRoute.Size = New System.Drawing.Size(152, 20)
        Me.txtRoute.TabIndex = 112
        Me.txtRoute.Text = ""
        '
        'lstRoute
        '
        Me.lstRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRoute.ItemHeight = 16
        Me.lstRoute.Location = New System.Drawing.Point(8, 56)
        Me.lstRoute.Name = "lstRoute"
        Me.lstRoute.Size = New System.Drawing.Size(152, 212)
        Me.lstRoute.Sorted = True
        Me.lstRoute.TabIndex = 113
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 23)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Choose Route"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboLoc
        '
        Me.cboLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLoc.Location = New System.Drawing.Point(272, 280)
        Me.cboLoc.Name = "cboLoc"
        Me.cboLoc.Size = New System.Drawing.Size(48, 24)
        Me.cboLoc.TabIndex = 115
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(176, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Choose Spot"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbWater
        '
        Me.cbWater.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWater.Location = New System.Drawing.Point(8, 280)
        Me.cbWater.Name = "cbWater"
        Me.cbWater.Size = New System.Drawing.Size(152, 24)
        Me.cbWater.TabIndex = 117
        Me.cbWater.Text = "Already Watered"
        '
        'cmdPlant
        '
        Me.cmdPlant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlant.Location = New System.Drawing.Point(120, 312)
        Me.cmdPlant.Name = "cmdPlant"
        Me.cmdPlant.TabIndex = 118
        Me.cmdPlant.Text = "&Plant"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(568, 23)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Note: The patch on Route 130 is Mirage Island and you should not plant berries th" & _
            "ere."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 368)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(568, 23)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "NOTE: Do not change the system clock, or the data will be inaccurate."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PlantBerries
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(586, 391)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdPlant)
        Me.Controls.Add(Me.cbWater)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboLoc)
        Me.Controls.Add(Me.txtRoute)
        Me.Controls.Add(Me.txtBerry)
        Me.Controls.Add(Me.lstRoute)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picMap)
        Me.Controls.Add(Me.picLoc)
        Me.Controls.Add(Me.lstBerry)
        Me.Controls.Add(Me.lblTypeName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "PlantBerries"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plant Berries"
        Me.ResumeLayout(False)

    End Sub

End Class
