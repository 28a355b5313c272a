Partial Class MyPokemon_View

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvStats As System.Windows.Forms.ListView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lvMoves As System.Windows.Forms.ListView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lvData As System.Windows.Forms.ListView
    Friend WithEvents cmdSetIV As System.Windows.Forms.Button
    Friend WithEvents cmdTrack As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lvStats = New System.Windows.Forms.ListView
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lvMoves = New System.Windows.Forms.ListView
        Me.Label3 = New System.Windows.Forms.Label
        Me.lvData = New System.Windows.Forms.ListView
        Me.cmdSetIV = New System.Windows.Forms.Button
        Me.cmdTrack = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(546, 23)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Selected Pokemon's Stats"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvStats
        '
        Me.lvStats.BackColor = System.Drawing.Color.Black
        Me.lvStats.ForeColor = System.Drawing.Color.Yellow
        Me.lvStats.Location = New System.Drawing.Point(8, 248)
        Me.lvStats.MultiSelect = False
        Me.lvStats.Name = "lvStats"
        Me.lvStats.Size = New System.Drawing.Size(544, 40)
        Me.lvStats.TabIndex = 96
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 288)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(544, 23)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "Comments"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(8, 312)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.ReadOnly = True
        Me.txtComments.Size = New System.Drawing.Size(544, 56)
        Me.txtComments.TabIndex = 94
        Me.txtComments.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(546, 23)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "Selected Pokemon's Moves"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvMoves
        '
        Me.lvMoves.BackColor = System.Drawing.Color.Black
        Me.lvMoves.ForeColor = System.Drawing.Color.Yellow
        Me.lvMoves.Location = New System.Drawing.Point(8, 184)
        Me.lvMoves.MultiSelect = False
        Me.lvMoves.Name = "lvMoves"
        Me.lvMoves.Size = New System.Drawing.Size(544, 40)
        Me.lvMoves.TabIndex = 92
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(544, 23)
        Me.Label3.TabIndex = 91
        Me.Label3.Text = "Your Pokemon"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvData
        '
        Me.lvData.BackColor = System.Drawing.Color.Black
        Me.lvData.ForeColor = System.Drawing.Color.Yellow
        Me.lvData.Location = New System.Drawing.Point(8, 32)
        Me.lvData.MultiSelect = False
        Me.lvData.Name = "lvData"
        Me.lvData.Size = New System.Drawing.Size(544, 128)
        Me.lvData.TabIndex = 90
        '
        'cmdSetIV
        '
        Me.cmdSetIV.Enabled = False
        Me.cmdSetIV.Location = New System.Drawing.Point(8, 376)
        Me.cmdSetIV.Name = "cmdSetIV"
        Me.cmdSetIV.TabIndex = 101
        Me.cmdSetIV.Text = "&Set IVs"
        '
        'cmdTrack
        '
        Me.cmdTrack.Enabled = False
        Me.cmdTrack.Location = New System.Drawing.Point(168, 376)
        Me.cmdTrack.Name = "cmdTrack"
        Me.cmdTrack.TabIndex = 100
        Me.cmdTrack.Text = "&Track EVs"
        '
        'cmdDelete
        '
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Location = New System.Drawing.Point(472, 376)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.TabIndex = 99
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdEdit
        '
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Location = New System.Drawing.Point(320, 376)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.TabIndex = 98
        Me.cmdEdit.Text = "&Edit"
        '
        'MyPokemon_View
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 405)
        Me.Controls.Add(Me.cmdSetIV)
        Me.Controls.Add(Me.cmdTrack)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvStats)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lvMoves)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lvData)
        Me.Name = "MyPokemon_View"
        Me.Text = "View My Pokemon"
        Me.ResumeLayout(False)

    End Sub

End Class
