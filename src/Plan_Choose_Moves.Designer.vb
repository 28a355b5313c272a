Partial Class Plan_Choose_Moves
    Inherits BaseForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lstLearned As System.Windows.Forms.ListBox
    Friend WithEvents lstTMHM As System.Windows.Forms.ListBox
    Friend WithEvents lstEgg As System.Windows.Forms.ListBox
    Friend WithEvents lstFRLGMT As System.Windows.Forms.ListBox
    Friend WithEvents lstEmMT As System.Windows.Forms.ListBox
    Friend WithEvents cmdLearned As System.Windows.Forms.Button
    Friend WithEvents cmdTMHM As System.Windows.Forms.Button
    Friend WithEvents cmdEgg As System.Windows.Forms.Button
    Friend WithEvents cmdEmMT As System.Windows.Forms.Button
    Friend WithEvents cmdFRLGMT As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMove4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMove3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMove2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMove1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdmove1 As System.Windows.Forms.Button
    Friend WithEvents cmdmove2 As System.Windows.Forms.Button
    Friend WithEvents cmdmove3 As System.Windows.Forms.Button
    Friend WithEvents cmdmove4 As System.Windows.Forms.Button
    Friend WithEvents lvMoves As System.Windows.Forms.ListView
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtContest As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lvPokeMoves As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lstLearned = New System.Windows.Forms.ListBox()
        Me.lstTMHM = New System.Windows.Forms.ListBox()
        Me.lstEgg = New System.Windows.Forms.ListBox()
        Me.lstEmMT = New System.Windows.Forms.ListBox()
        Me.lstFRLGMT = New System.Windows.Forms.ListBox()
        Me.cmdLearned = New System.Windows.Forms.Button()
        Me.cmdTMHM = New System.Windows.Forms.Button()
        Me.cmdEgg = New System.Windows.Forms.Button()
        Me.cmdEmMT = New System.Windows.Forms.Button()
        Me.cmdFRLGMT = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMove4 = New System.Windows.Forms.TextBox()
        Me.txtMove3 = New System.Windows.Forms.TextBox()
        Me.txtMove2 = New System.Windows.Forms.TextBox()
        Me.txtMove1 = New System.Windows.Forms.TextBox()
        Me.cmdmove1 = New System.Windows.Forms.Button()
        Me.cmdmove2 = New System.Windows.Forms.Button()
        Me.cmdmove3 = New System.Windows.Forms.Button()
        Me.cmdmove4 = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lvMoves = New System.Windows.Forms.ListView()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.txtContest = New System.Windows.Forms.TextBox()
        Me.lvPokeMoves = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 24)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "Learned"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(200, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 24)
        Me.Label3.TabIndex = 150
        Me.Label3.Text = "Egg Move"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(472, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 24)
        Me.Label4.TabIndex = 152
        Me.Label4.Text = "FR/LG MT"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(608, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 24)
        Me.Label5.TabIndex = 154
        Me.Label5.Text = "Emerald MT"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(336, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 156
        Me.Label6.Text = "TM/HM"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstLearned
        '
        Me.lstLearned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLearned.ItemHeight = 16
        Me.lstLearned.Location = New System.Drawing.Point(8, 24)
        Me.lstLearned.Name = "lstLearned"
        Me.lstLearned.Size = New System.Drawing.Size(184, 180)
        Me.lstLearned.Sorted = True
        Me.lstLearned.TabIndex = 157
        '
        'lstTMHM
        '
        Me.lstTMHM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTMHM.ItemHeight = 16
        Me.lstTMHM.Location = New System.Drawing.Point(336, 24)
        Me.lstTMHM.Name = "lstTMHM"
        Me.lstTMHM.Size = New System.Drawing.Size(128, 180)
        Me.lstTMHM.Sorted = True
        Me.lstTMHM.TabIndex = 160
        '
        'lstEgg
        '
        Me.lstEgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEgg.ItemHeight = 16
        Me.lstEgg.Location = New System.Drawing.Point(200, 24)
        Me.lstEgg.Name = "lstEgg"
        Me.lstEgg.Size = New System.Drawing.Size(128, 180)
        Me.lstEgg.Sorted = True
        Me.lstEgg.TabIndex = 159
        '
        'lstEmMT
        '
        Me.lstEmMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmMT.ItemHeight = 16
        Me.lstEmMT.Location = New System.Drawing.Point(608, 24)
        Me.lstEmMT.Name = "lstEmMT"
        Me.lstEmMT.Size = New System.Drawing.Size(128, 180)
        Me.lstEmMT.Sorted = True
        Me.lstEmMT.TabIndex = 162
        '
        'lstFRLGMT
        '
        Me.lstFRLGMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFRLGMT.ItemHeight = 16
        Me.lstFRLGMT.Location = New System.Drawing.Point(472, 24)
        Me.lstFRLGMT.Name = "lstFRLGMT"
        Me.lstFRLGMT.Size = New System.Drawing.Size(128, 180)
        Me.lstFRLGMT.Sorted = True
        Me.lstFRLGMT.TabIndex = 161
        '
        'cmdLearned
        '
        Me.cmdLearned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLearned.Location = New System.Drawing.Point(8, 208)
        Me.cmdLearned.Name = "cmdLearned"
        Me.cmdLearned.Size = New System.Drawing.Size(184, 23)
        Me.cmdLearned.TabIndex = 163
        Me.cmdLearned.Text = "Add"
        '
        'cmdTMHM
        '
        Me.cmdTMHM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTMHM.Location = New System.Drawing.Point(336, 208)
        Me.cmdTMHM.Name = "cmdTMHM"
        Me.cmdTMHM.Size = New System.Drawing.Size(128, 23)
        Me.cmdTMHM.TabIndex = 166
        Me.cmdTMHM.Text = "Add"
        '
        'cmdEgg
        '
        Me.cmdEgg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEgg.Location = New System.Drawing.Point(200, 208)
        Me.cmdEgg.Name = "cmdEgg"
        Me.cmdEgg.Size = New System.Drawing.Size(128, 23)
        Me.cmdEgg.TabIndex = 165
        Me.cmdEgg.Text = "Add"
        '
        'cmdEmMT
        '
        Me.cmdEmMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEmMT.Location = New System.Drawing.Point(608, 208)
        Me.cmdEmMT.Name = "cmdEmMT"
        Me.cmdEmMT.Size = New System.Drawing.Size(128, 23)
        Me.cmdEmMT.TabIndex = 168
        Me.cmdEmMT.Text = "Add"
        '
        'cmdFRLGMT
        '
        Me.cmdFRLGMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFRLGMT.Location = New System.Drawing.Point(472, 208)
        Me.cmdFRLGMT.Name = "cmdFRLGMT"
        Me.cmdFRLGMT.Size = New System.Drawing.Size(128, 23)
        Me.cmdFRLGMT.TabIndex = 167
        Me.cmdFRLGMT.Text = "Add"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(73, 456)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(600, 23)
        Me.Label8.TabIndex = 287
        Me.Label8.Text = "Moves"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMove4
        '
        Me.txtMove4.Location = New System.Drawing.Point(529, 480)
        Me.txtMove4.Name = "txtMove4"
        Me.txtMove4.ReadOnly = True
        Me.txtMove4.Size = New System.Drawing.Size(144, 20)
        Me.txtMove4.TabIndex = 286
        Me.txtMove4.Text = ""
        '
        'txtMove3
        '
        Me.txtMove3.Location = New System.Drawing.Point(377, 480)
        Me.txtMove3.Name = "txtMove3"
        Me.txtMove3.ReadOnly = True
        Me.txtMove3.Size = New System.Drawing.Size(144, 20)
        Me.txtMove3.TabIndex = 285
        Me.txtMove3.Text = ""
        '
        'txtMove2
        '
        Me.txtMove2.Location = New System.Drawing.Point(225, 480)
        Me.txtMove2.Name = "txtMove2"
        Me.txtMove2.ReadOnly = True
        Me.txtMove2.Size = New System.Drawing.Size(144, 20)
        Me.txtMove2.TabIndex = 284
        Me.txtMove2.Text = ""
        '
        'txtMove1
        '
        Me.txtMove1.Location = New System.Drawing.Point(73, 480)
        Me.txtMove1.Name = "txtMove1"
        Me.txtMove1.ReadOnly = True
        Me.txtMove1.Size = New System.Drawing.Size(144, 20)
        Me.txtMove1.TabIndex = 283
        Me.txtMove1.Text = ""
        '
        'cmdmove1
        '
        Me.cmdmove1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmove1.Location = New System.Drawing.Point(73, 504)
        Me.cmdmove1.Name = "cmdmove1"
        Me.cmdmove1.Size = New System.Drawing.Size(144, 23)
        Me.cmdmove1.TabIndex = 288
        Me.cmdmove1.Text = "Remove"
        '
        'cmdmove2
        '
        Me.cmdmove2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmove2.Location = New System.Drawing.Point(225, 504)
        Me.cmdmove2.Name = "cmdmove2"
        Me.cmdmove2.Size = New System.Drawing.Size(144, 23)
        Me.cmdmove2.TabIndex = 289
        Me.cmdmove2.Text = "Remove"
        '
        'cmdmove3
        '
        Me.cmdmove3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmove3.Location = New System.Drawing.Point(377, 504)
        Me.cmdmove3.Name = "cmdmove3"
        Me.cmdmove3.Size = New System.Drawing.Size(144, 23)
        Me.cmdmove3.TabIndex = 290
        Me.cmdmove3.Text = "Remove"
        '
        'cmdmove4
        '
        Me.cmdmove4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdmove4.Location = New System.Drawing.Point(529, 504)
        Me.cmdmove4.Name = "cmdmove4"
        Me.cmdmove4.Size = New System.Drawing.Size(144, 23)
        Me.cmdmove4.TabIndex = 291
        Me.cmdmove4.Text = "Remove"
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(377, 536)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(144, 23)
        Me.cmdOK.TabIndex = 292
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(225, 536)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(144, 23)
        Me.cmdCancel.TabIndex = 293
        Me.cmdCancel.Text = "Cancel"
        '
        'lvMoves
        '
        Me.lvMoves.BackColor = System.Drawing.Color.Black
        Me.lvMoves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvMoves.ForeColor = System.Drawing.Color.Yellow
        Me.lvMoves.Location = New System.Drawing.Point(8, 288)
        Me.lvMoves.MultiSelect = False
        Me.lvMoves.Name = "lvMoves"
        Me.lvMoves.Scrollable = False
        Me.lvMoves.Size = New System.Drawing.Size(728, 48)
        Me.lvMoves.TabIndex = 295
        Me.lvMoves.View = System.Windows.Forms.View.Details
        '
        'txtDesc
        '
        Me.txtDesc.AutoSize = False
        Me.txtDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc.Location = New System.Drawing.Point(8, 352)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.ReadOnly = True
        Me.txtDesc.Size = New System.Drawing.Size(728, 40)
        Me.txtDesc.TabIndex = 296
        Me.txtDesc.Text = ""
        '
        'txtContest
        '
        Me.txtContest.AutoSize = False
        Me.txtContest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContest.Location = New System.Drawing.Point(8, 408)
        Me.txtContest.Multiline = True
        Me.txtContest.Name = "txtContest"
        Me.txtContest.ReadOnly = True
        Me.txtContest.Size = New System.Drawing.Size(728, 40)
        Me.txtContest.TabIndex = 297
        Me.txtContest.Text = ""
        '
        'lvPokeMoves
        '
        Me.lvPokeMoves.BackColor = System.Drawing.Color.Black
        Me.lvPokeMoves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPokeMoves.ForeColor = System.Drawing.Color.Yellow
        Me.lvPokeMoves.Location = New System.Drawing.Point(8, 240)
        Me.lvPokeMoves.MultiSelect = False
        Me.lvPokeMoves.Name = "lvPokeMoves"
        Me.lvPokeMoves.Scrollable = False
        Me.lvPokeMoves.Size = New System.Drawing.Size(728, 48)
        Me.lvPokeMoves.TabIndex = 294
        Me.lvPokeMoves.View = System.Windows.Forms.View.Details
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 336)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(728, 16)
        Me.Label2.TabIndex = 298
        Me.Label2.Text = "Move Description"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 392)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(728, 16)
        Me.Label7.TabIndex = 299
        Me.Label7.Text = "Contest Description"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Plan_Choose_Moves
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(746, 565)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtContest)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.lvMoves)
        Me.Controls.Add(Me.lvPokeMoves)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdmove4)
        Me.Controls.Add(Me.cmdmove3)
        Me.Controls.Add(Me.cmdmove2)
        Me.Controls.Add(Me.cmdmove1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtMove4)
        Me.Controls.Add(Me.txtMove3)
        Me.Controls.Add(Me.txtMove2)
        Me.Controls.Add(Me.txtMove1)
        Me.Controls.Add(Me.cmdEmMT)
        Me.Controls.Add(Me.cmdFRLGMT)
        Me.Controls.Add(Me.cmdTMHM)
        Me.Controls.Add(Me.cmdEgg)
        Me.Controls.Add(Me.cmdLearned)
        Me.Controls.Add(Me.lstEmMT)
        Me.Controls.Add(Me.lstFRLGMT)
        Me.Controls.Add(Me.lstTMHM)
        Me.Controls.Add(Me.lstEgg)
        Me.Controls.Add(Me.lstLearned)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Plan_Choose_Moves"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose Moves"
        Me.ResumeLayout(False)

    End Sub

End Class
