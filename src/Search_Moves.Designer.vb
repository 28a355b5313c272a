<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Search_Moves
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtContestDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents lvBasicData As System.Windows.Forms.ListView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAP As System.Windows.Forms.TextBox
    Friend WithEvents lstMovesSelected As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeselectAll2 As System.Windows.Forms.Button
    Friend WithEvents cmdDeselect2 As System.Windows.Forms.Button
    Friend WithEvents cmdSelect2 As System.Windows.Forms.Button
    Friend WithEvents txtMove As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lstMoves As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtJam As System.Windows.Forms.TextBox
    Friend WithEvents txtAppeal As System.Windows.Forms.TextBox
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents cboContest As System.Windows.Forms.ComboBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtContestDesc = New System.Windows.Forms.TextBox
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.lvBasicData = New System.Windows.Forms.ListView
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAP = New System.Windows.Forms.TextBox
        Me.lstMovesSelected = New System.Windows.Forms.ListBox
        Me.cmdDeselectAll2 = New System.Windows.Forms.Button
        Me.cmdDeselect2 = New System.Windows.Forms.Button
        Me.cmdSelect2 = New System.Windows.Forms.Button
        Me.txtMove = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lstMoves = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtJam = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAppeal = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboContest = New System.Windows.Forms.ComboBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 448)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(552, 23)
        Me.Label5.TabIndex = 178
        Me.Label5.Text = "Contest Description"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(552, 23)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "Battle Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtContestDesc
        '
        Me.txtContestDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContestDesc.Location = New System.Drawing.Point(8, 472)
        Me.txtContestDesc.Multiline = True
        Me.txtContestDesc.Name = "txtContestDesc"
        Me.txtContestDesc.ReadOnly = True
        Me.txtContestDesc.Size = New System.Drawing.Size(552, 48)
        Me.txtContestDesc.TabIndex = 176
        Me.txtContestDesc.Text = ""
        '
        'txtDesc
        '
        Me.txtDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc.Location = New System.Drawing.Point(8, 400)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.ReadOnly = True
        Me.txtDesc.Size = New System.Drawing.Size(552, 48)
        Me.txtDesc.TabIndex = 175
        Me.txtDesc.Text = ""
        '
        'lvBasicData
        '
        Me.lvBasicData.BackColor = System.Drawing.Color.Black
        Me.lvBasicData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvBasicData.ForeColor = System.Drawing.Color.Yellow
        Me.lvBasicData.Location = New System.Drawing.Point(8, 192)
        Me.lvBasicData.Name = "lvBasicData"
        Me.lvBasicData.Size = New System.Drawing.Size(560, 176)
        Me.lvBasicData.TabIndex = 173
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(320, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 23)
        Me.Label9.TabIndex = 180
        Me.Label9.Text = "Move Type"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Location = New System.Drawing.Point(320, 72)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(120, 21)
        Me.cboType.TabIndex = 179
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(320, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "Min AP"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAP
        '
        Me.txtAP.Location = New System.Drawing.Point(320, 128)
        Me.txtAP.MaxLength = 3
        Me.txtAP.Name = "txtAP"
        Me.txtAP.Size = New System.Drawing.Size(64, 20)
        Me.txtAP.TabIndex = 182
        Me.txtAP.Text = ""
        Me.txtAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lstMovesSelected
        '
        Me.lstMovesSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMovesSelected.ItemHeight = 16
        Me.lstMovesSelected.Location = New System.Drawing.Point(184, 48)
        Me.lstMovesSelected.Name = "lstMovesSelected"
        Me.lstMovesSelected.Size = New System.Drawing.Size(128, 132)
        Me.lstMovesSelected.Sorted = True
        Me.lstMovesSelected.TabIndex = 189
        '
        'cmdDeselectAll2
        '
        Me.cmdDeselectAll2.Location = New System.Drawing.Point(144, 136)
        Me.cmdDeselectAll2.Name = "cmdDeselectAll2"
        Me.cmdDeselectAll2.Size = New System.Drawing.Size(32, 23)
        Me.cmdDeselectAll2.TabIndex = 188
        Me.cmdDeselectAll2.Text = "<<<"
        '
        'cmdDeselect2
        '
        Me.cmdDeselect2.Location = New System.Drawing.Point(144, 96)
        Me.cmdDeselect2.Name = "cmdDeselect2"
        Me.cmdDeselect2.Size = New System.Drawing.Size(32, 23)
        Me.cmdDeselect2.TabIndex = 187
        Me.cmdDeselect2.Text = "<"
        '
        'cmdSelect2
        '
        Me.cmdSelect2.Location = New System.Drawing.Point(144, 56)
        Me.cmdSelect2.Name = "cmdSelect2"
        Me.cmdSelect2.Size = New System.Drawing.Size(32, 23)
        Me.cmdSelect2.TabIndex = 186
        Me.cmdSelect2.Text = ">"
        '
        'txtMove
        '
        Me.txtMove.Location = New System.Drawing.Point(8, 24)
        Me.txtMove.Name = "txtMove"
        Me.txtMove.Size = New System.Drawing.Size(128, 20)
        Me.txtMove.TabIndex = 183
        Me.txtMove.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "Moves"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstMoves
        '
        Me.lstMoves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMoves.ItemHeight = 16
        Me.lstMoves.Location = New System.Drawing.Point(8, 48)
        Me.lstMoves.Name = "lstMoves"
        Me.lstMoves.Size = New System.Drawing.Size(128, 132)
        Me.lstMoves.Sorted = True
        Me.lstMoves.TabIndex = 184
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(184, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 190
        Me.Label4.Text = "Selected Moves"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJam
        '
        Me.txtJam.Location = New System.Drawing.Point(392, 128)
        Me.txtJam.MaxLength = 2
        Me.txtJam.Name = "txtJam"
        Me.txtJam.Size = New System.Drawing.Size(72, 20)
        Me.txtJam.TabIndex = 192
        Me.txtJam.Text = ""
        Me.txtJam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(392, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 191
        Me.Label6.Text = "Min Jam"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAppeal
        '
        Me.txtAppeal.Location = New System.Drawing.Point(472, 128)
        Me.txtAppeal.MaxLength = 2
        Me.txtAppeal.Name = "txtAppeal"
        Me.txtAppeal.Size = New System.Drawing.Size(96, 20)
        Me.txtAppeal.TabIndex = 194
        Me.txtAppeal.Text = ""
        Me.txtAppeal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(472, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 23)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "Min Appeal"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(448, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 196
        Me.Label8.Text = "Contest Type"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboContest
        '
        Me.cboContest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContest.Location = New System.Drawing.Point(448, 72)
        Me.cboContest.Name = "cboContest"
        Me.cboContest.Size = New System.Drawing.Size(120, 21)
        Me.cboContest.TabIndex = 195
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(488, 160)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.TabIndex = 197
        Me.cmdSearch.Text = "&Search"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(320, 160)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(152, 23)
        Me.lblCount.TabIndex = 198
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(320, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 16)
        Me.Label10.TabIndex = 199
        Me.Label10.Text = "*Acc of -1 means it never misses"
        '
        'Label11
        '
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(320, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(216, 16)
        Me.Label11.TabIndex = 200
        Me.Label11.Text = "*AP of -1 means it is a non-offense move"
        '
        'Search_Moves
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 525)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboContest)
        Me.Controls.Add(Me.txtAppeal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtJam)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lstMovesSelected)
        Me.Controls.Add(Me.cmdDeselectAll2)
        Me.Controls.Add(Me.cmdDeselect2)
        Me.Controls.Add(Me.cmdSelect2)
        Me.Controls.Add(Me.txtMove)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lstMoves)
        Me.Controls.Add(Me.txtAP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtContestDesc)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.lvBasicData)
        Me.Name = "Search_Moves"
        Me.Text = "Search Moves"
        Me.ResumeLayout(False)

    End Sub

End Class
