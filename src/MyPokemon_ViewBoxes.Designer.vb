<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyPokemon_ViewBoxes
    Inherits Pokemon3._0.BaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pb1 = New System.Windows.Forms.PictureBox
        Me.cboBox = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.pb2 = New System.Windows.Forms.PictureBox
        Me.pb4 = New System.Windows.Forms.PictureBox
        Me.pb3 = New System.Windows.Forms.PictureBox
        Me.pb6 = New System.Windows.Forms.PictureBox
        Me.pb5 = New System.Windows.Forms.PictureBox
        Me.pb12 = New System.Windows.Forms.PictureBox
        Me.pb11 = New System.Windows.Forms.PictureBox
        Me.pb10 = New System.Windows.Forms.PictureBox
        Me.pb9 = New System.Windows.Forms.PictureBox
        Me.pb8 = New System.Windows.Forms.PictureBox
        Me.pb7 = New System.Windows.Forms.PictureBox
        Me.pb18 = New System.Windows.Forms.PictureBox
        Me.pb17 = New System.Windows.Forms.PictureBox
        Me.pb16 = New System.Windows.Forms.PictureBox
        Me.pb15 = New System.Windows.Forms.PictureBox
        Me.pb14 = New System.Windows.Forms.PictureBox
        Me.pb13 = New System.Windows.Forms.PictureBox
        Me.pb24 = New System.Windows.Forms.PictureBox
        Me.pb23 = New System.Windows.Forms.PictureBox
        Me.pb22 = New System.Windows.Forms.PictureBox
        Me.pb21 = New System.Windows.Forms.PictureBox
        Me.pb20 = New System.Windows.Forms.PictureBox
        Me.pb19 = New System.Windows.Forms.PictureBox
        Me.pb30 = New System.Windows.Forms.PictureBox
        Me.pb29 = New System.Windows.Forms.PictureBox
        Me.pb28 = New System.Windows.Forms.PictureBox
        Me.pb27 = New System.Windows.Forms.PictureBox
        Me.pb26 = New System.Windows.Forms.PictureBox
        Me.pb25 = New System.Windows.Forms.PictureBox
        Me.cmdChoose = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdMoveTo = New System.Windows.Forms.Button
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'pb1
        '
        Me.pb1.BackColor = System.Drawing.Color.Transparent
        Me.pb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb1.Location = New System.Drawing.Point(16, 48)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(64, 64)
        Me.pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb1.TabIndex = 0
        Me.pb1.TabStop = False
        '
        'cboBox
        '
        Me.cboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBox.Location = New System.Drawing.Point(120, 8)
        Me.cboBox.Name = "cboBox"
        Me.cboBox.Size = New System.Drawing.Size(56, 24)
        Me.cboBox.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 24)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Choose Box"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb2
        '
        Me.pb2.BackColor = System.Drawing.Color.Transparent
        Me.pb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb2.Location = New System.Drawing.Point(88, 48)
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(64, 64)
        Me.pb2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb2.TabIndex = 31
        Me.pb2.TabStop = False
        '
        'pb4
        '
        Me.pb4.BackColor = System.Drawing.Color.Transparent
        Me.pb4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb4.Location = New System.Drawing.Point(232, 48)
        Me.pb4.Name = "pb4"
        Me.pb4.Size = New System.Drawing.Size(64, 64)
        Me.pb4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb4.TabIndex = 33
        Me.pb4.TabStop = False
        '
        'pb3
        '
        Me.pb3.BackColor = System.Drawing.Color.Transparent
        Me.pb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb3.Location = New System.Drawing.Point(160, 48)
        Me.pb3.Name = "pb3"
        Me.pb3.Size = New System.Drawing.Size(64, 64)
        Me.pb3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb3.TabIndex = 32
        Me.pb3.TabStop = False
        '
        'pb6
        '
        Me.pb6.BackColor = System.Drawing.Color.Transparent
        Me.pb6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb6.Location = New System.Drawing.Point(376, 48)
        Me.pb6.Name = "pb6"
        Me.pb6.Size = New System.Drawing.Size(64, 64)
        Me.pb6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb6.TabIndex = 35
        Me.pb6.TabStop = False
        '
        'pb5
        '
        Me.pb5.BackColor = System.Drawing.Color.Transparent
        Me.pb5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb5.Location = New System.Drawing.Point(304, 48)
        Me.pb5.Name = "pb5"
        Me.pb5.Size = New System.Drawing.Size(64, 64)
        Me.pb5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb5.TabIndex = 34
        Me.pb5.TabStop = False
        '
        'pb12
        '
        Me.pb12.BackColor = System.Drawing.Color.Transparent
        Me.pb12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb12.Location = New System.Drawing.Point(376, 120)
        Me.pb12.Name = "pb12"
        Me.pb12.Size = New System.Drawing.Size(64, 64)
        Me.pb12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb12.TabIndex = 41
        Me.pb12.TabStop = False
        '
        'pb11
        '
        Me.pb11.BackColor = System.Drawing.Color.Transparent
        Me.pb11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb11.Location = New System.Drawing.Point(304, 120)
        Me.pb11.Name = "pb11"
        Me.pb11.Size = New System.Drawing.Size(64, 64)
        Me.pb11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb11.TabIndex = 40
        Me.pb11.TabStop = False
        '
        'pb10
        '
        Me.pb10.BackColor = System.Drawing.Color.Transparent
        Me.pb10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb10.Location = New System.Drawing.Point(232, 120)
        Me.pb10.Name = "pb10"
        Me.pb10.Size = New System.Drawing.Size(64, 64)
        Me.pb10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb10.TabIndex = 39
        Me.pb10.TabStop = False
        '
        'pb9
        '
        Me.pb9.BackColor = System.Drawing.Color.Transparent
        Me.pb9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb9.Location = New System.Drawing.Point(160, 120)
        Me.pb9.Name = "pb9"
        Me.pb9.Size = New System.Drawing.Size(64, 64)
        Me.pb9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb9.TabIndex = 38
        Me.pb9.TabStop = False
        '
        'pb8
        '
        Me.pb8.BackColor = System.Drawing.Color.Transparent
        Me.pb8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb8.Location = New System.Drawing.Point(88, 120)
        Me.pb8.Name = "pb8"
        Me.pb8.Size = New System.Drawing.Size(64, 64)
        Me.pb8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb8.TabIndex = 37
        Me.pb8.TabStop = False
        '
        'pb7
        '
        Me.pb7.BackColor = System.Drawing.Color.Transparent
        Me.pb7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb7.Location = New System.Drawing.Point(16, 120)
        Me.pb7.Name = "pb7"
        Me.pb7.Size = New System.Drawing.Size(64, 64)
        Me.pb7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb7.TabIndex = 36
        Me.pb7.TabStop = False
        '
        'pb18
        '
        Me.pb18.BackColor = System.Drawing.Color.Transparent
        Me.pb18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb18.Location = New System.Drawing.Point(376, 192)
        Me.pb18.Name = "pb18"
        Me.pb18.Size = New System.Drawing.Size(64, 64)
        Me.pb18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb18.TabIndex = 47
        Me.pb18.TabStop = False
        '
        'pb17
        '
        Me.pb17.BackColor = System.Drawing.Color.Transparent
        Me.pb17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb17.Location = New System.Drawing.Point(304, 192)
        Me.pb17.Name = "pb17"
        Me.pb17.Size = New System.Drawing.Size(64, 64)
        Me.pb17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb17.TabIndex = 46
        Me.pb17.TabStop = False
        '
        'pb16
        '
        Me.pb16.BackColor = System.Drawing.Color.Transparent
        Me.pb16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb16.Location = New System.Drawing.Point(232, 192)
        Me.pb16.Name = "pb16"
        Me.pb16.Size = New System.Drawing.Size(64, 64)
        Me.pb16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb16.TabIndex = 45
        Me.pb16.TabStop = False
        '
        'pb15
        '
        Me.pb15.BackColor = System.Drawing.Color.Transparent
        Me.pb15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb15.Location = New System.Drawing.Point(160, 192)
        Me.pb15.Name = "pb15"
        Me.pb15.Size = New System.Drawing.Size(64, 64)
        Me.pb15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb15.TabIndex = 44
        Me.pb15.TabStop = False
        '
        'pb14
        '
        Me.pb14.BackColor = System.Drawing.Color.Transparent
        Me.pb14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb14.Location = New System.Drawing.Point(88, 192)
        Me.pb14.Name = "pb14"
        Me.pb14.Size = New System.Drawing.Size(64, 64)
        Me.pb14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb14.TabIndex = 43
        Me.pb14.TabStop = False
        '
        'pb13
        '
        Me.pb13.BackColor = System.Drawing.Color.Transparent
        Me.pb13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb13.Location = New System.Drawing.Point(16, 192)
        Me.pb13.Name = "pb13"
        Me.pb13.Size = New System.Drawing.Size(64, 64)
        Me.pb13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb13.TabIndex = 42
        Me.pb13.TabStop = False
        '
        'pb24
        '
        Me.pb24.BackColor = System.Drawing.Color.Transparent
        Me.pb24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb24.Location = New System.Drawing.Point(376, 264)
        Me.pb24.Name = "pb24"
        Me.pb24.Size = New System.Drawing.Size(64, 64)
        Me.pb24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb24.TabIndex = 53
        Me.pb24.TabStop = False
        '
        'pb23
        '
        Me.pb23.BackColor = System.Drawing.Color.Transparent
        Me.pb23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb23.Location = New System.Drawing.Point(304, 264)
        Me.pb23.Name = "pb23"
        Me.pb23.Size = New System.Drawing.Size(64, 64)
        Me.pb23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb23.TabIndex = 52
        Me.pb23.TabStop = False
        '
        'pb22
        '
        Me.pb22.BackColor = System.Drawing.Color.Transparent
        Me.pb22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb22.Location = New System.Drawing.Point(232, 264)
        Me.pb22.Name = "pb22"
        Me.pb22.Size = New System.Drawing.Size(64, 64)
        Me.pb22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb22.TabIndex = 51
        Me.pb22.TabStop = False
        '
        'pb21
        '
        Me.pb21.BackColor = System.Drawing.Color.Transparent
        Me.pb21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb21.Location = New System.Drawing.Point(160, 264)
        Me.pb21.Name = "pb21"
        Me.pb21.Size = New System.Drawing.Size(64, 64)
        Me.pb21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb21.TabIndex = 50
        Me.pb21.TabStop = False
        '
        'pb20
        '
        Me.pb20.BackColor = System.Drawing.Color.Transparent
        Me.pb20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb20.Location = New System.Drawing.Point(88, 264)
        Me.pb20.Name = "pb20"
        Me.pb20.Size = New System.Drawing.Size(64, 64)
        Me.pb20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb20.TabIndex = 49
        Me.pb20.TabStop = False
        '
        'pb19
        '
        Me.pb19.BackColor = System.Drawing.Color.Transparent
        Me.pb19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb19.Location = New System.Drawing.Point(16, 264)
        Me.pb19.Name = "pb19"
        Me.pb19.Size = New System.Drawing.Size(64, 64)
        Me.pb19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb19.TabIndex = 48
        Me.pb19.TabStop = False
        '
        'pb30
        '
        Me.pb30.BackColor = System.Drawing.Color.Transparent
        Me.pb30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb30.Location = New System.Drawing.Point(376, 336)
        Me.pb30.Name = "pb30"
        Me.pb30.Size = New System.Drawing.Size(64, 64)
        Me.pb30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb30.TabIndex = 59
        Me.pb30.TabStop = False
        '
        'pb29
        '
        Me.pb29.BackColor = System.Drawing.Color.Transparent
        Me.pb29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb29.Location = New System.Drawing.Point(304, 336)
        Me.pb29.Name = "pb29"
        Me.pb29.Size = New System.Drawing.Size(64, 64)
        Me.pb29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb29.TabIndex = 58
        Me.pb29.TabStop = False
        '
        'pb28
        '
        Me.pb28.BackColor = System.Drawing.Color.Transparent
        Me.pb28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb28.Location = New System.Drawing.Point(232, 336)
        Me.pb28.Name = "pb28"
        Me.pb28.Size = New System.Drawing.Size(64, 64)
        Me.pb28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb28.TabIndex = 57
        Me.pb28.TabStop = False
        '
        'pb27
        '
        Me.pb27.BackColor = System.Drawing.Color.Transparent
        Me.pb27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb27.Location = New System.Drawing.Point(160, 336)
        Me.pb27.Name = "pb27"
        Me.pb27.Size = New System.Drawing.Size(64, 64)
        Me.pb27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb27.TabIndex = 56
        Me.pb27.TabStop = False
        '
        'pb26
        '
        Me.pb26.BackColor = System.Drawing.Color.Transparent
        Me.pb26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb26.Location = New System.Drawing.Point(88, 336)
        Me.pb26.Name = "pb26"
        Me.pb26.Size = New System.Drawing.Size(64, 64)
        Me.pb26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb26.TabIndex = 55
        Me.pb26.TabStop = False
        '
        'pb25
        '
        Me.pb25.BackColor = System.Drawing.Color.Transparent
        Me.pb25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb25.Location = New System.Drawing.Point(16, 336)
        Me.pb25.Name = "pb25"
        Me.pb25.Size = New System.Drawing.Size(64, 64)
        Me.pb25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb25.TabIndex = 54
        Me.pb25.TabStop = False
        '
        'cmdChoose
        '
        Me.cmdChoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChoose.Location = New System.Drawing.Point(320, 8)
        Me.cmdChoose.Name = "cmdChoose"
        Me.cmdChoose.Size = New System.Drawing.Size(120, 23)
        Me.cmdChoose.TabIndex = 60
        Me.cmdChoose.Text = "C&hoose Box/Slot"
        Me.cmdChoose.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(248, 8)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(64, 23)
        Me.cmdCancel.TabIndex = 61
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.Visible = False
        '
        'cmdMoveTo
        '
        Me.cmdMoveTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMoveTo.Location = New System.Drawing.Point(272, 408)
        Me.cmdMoveTo.Name = "cmdMoveTo"
        Me.cmdMoveTo.Size = New System.Drawing.Size(80, 23)
        Me.cmdMoveTo.TabIndex = 62
        Me.cmdMoveTo.Text = "&Move To..."
        '
        'cmdRemove
        '
        Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.Location = New System.Drawing.Point(360, 408)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(80, 23)
        Me.cmdRemove.TabIndex = 63
        Me.cmdRemove.Text = "&Remove"
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Location = New System.Drawing.Point(16, 408)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.TabIndex = 64
        Me.cmdEdit.Text = "&Edit"
        '
        'MyPokemon_ViewBoxes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(456, 439)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdMoveTo)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdChoose)
        Me.Controls.Add(Me.pb30)
        Me.Controls.Add(Me.pb29)
        Me.Controls.Add(Me.pb28)
        Me.Controls.Add(Me.pb27)
        Me.Controls.Add(Me.pb26)
        Me.Controls.Add(Me.pb25)
        Me.Controls.Add(Me.pb24)
        Me.Controls.Add(Me.pb23)
        Me.Controls.Add(Me.pb22)
        Me.Controls.Add(Me.pb21)
        Me.Controls.Add(Me.pb20)
        Me.Controls.Add(Me.pb19)
        Me.Controls.Add(Me.pb18)
        Me.Controls.Add(Me.pb17)
        Me.Controls.Add(Me.pb16)
        Me.Controls.Add(Me.pb15)
        Me.Controls.Add(Me.pb14)
        Me.Controls.Add(Me.pb13)
        Me.Controls.Add(Me.pb12)
        Me.Controls.Add(Me.pb11)
        Me.Controls.Add(Me.pb10)
        Me.Controls.Add(Me.pb9)
        Me.Controls.Add(Me.pb8)
        Me.Controls.Add(Me.pb7)
        Me.Controls.Add(Me.pb6)
        Me.Controls.Add(Me.pb5)
        Me.Controls.Add(Me.pb4)
        Me.Controls.Add(Me.pb3)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.cboBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MyPokemon_ViewBoxes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pokemon Boxes"
        Me.ResumeLayout(False)

    End Sub

#Region "PictureBoxes"
    Friend WithEvents pb30 As PictureBox
    Friend WithEvents pb19 As PictureBox
    Friend WithEvents pb20 As PictureBox
    Friend WithEvents pb21 As PictureBox
    Friend WithEvents pb22 As PictureBox
    Friend WithEvents cmdEdit As Button
    Friend WithEvents pb23 As PictureBox
    Friend WithEvents pb12 As PictureBox
    Friend WithEvents pb10 As PictureBox
    Friend WithEvents pb5 As PictureBox
    Friend WithEvents pb6 As PictureBox
    Friend WithEvents pb24 As PictureBox
    Friend WithEvents pb3 As PictureBox
    Friend WithEvents pb13 As PictureBox
    Friend WithEvents pb14 As PictureBox
    Friend WithEvents pb4 As PictureBox
    Friend WithEvents pb2 As PictureBox
    Friend WithEvents pb1 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents pb9 As PictureBox
    Friend WithEvents cmdRemove As Button
    Friend WithEvents cmdMoveTo As Button
    Friend WithEvents pb25 As PictureBox
    Friend WithEvents pb26 As PictureBox
    Friend WithEvents pb15 As PictureBox
    Friend WithEvents cmdChoose As Button
    Friend WithEvents pb8 As PictureBox
    Friend WithEvents pb7 As PictureBox
    Friend WithEvents pb27 As PictureBox
    Friend WithEvents pb18 As PictureBox
    Friend WithEvents pb11 As PictureBox
    Friend WithEvents pb28 As PictureBox
    Friend WithEvents cboBox As ComboBox
    Friend WithEvents pb29 As PictureBox
    Friend WithEvents cmdCancel As Button
    Friend WithEvents pb17 As PictureBox
    Friend WithEvents pb16 As PictureBox
#End Region

End Class
