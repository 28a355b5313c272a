Partial Class Search_Trainers
    Inherits Pokemon3._0.BaseForm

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cbInclude As System.Windows.Forms.CheckBox
    Friend WithEvents txtPoke As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstName As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstLoc As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbName As System.Windows.Forms.RadioButton
    Friend WithEvents rbLoc As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbFRLG As System.Windows.Forms.RadioButton
    Friend WithEvents rbRS As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cbInclude = New System.Windows.Forms.CheckBox
        Me.txtPoke = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lstName = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstLoc = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbName = New System.Windows.Forms.RadioButton
        Me.rbLoc = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbFRLG = New System.Windows.Forms.RadioButton
        Me.rbRS = New System.Windows.Forms.RadioButton
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbInclude
        '
        Me.cbInclude.Checked = True
        Me.cbInclude.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbInclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbInclude.Location = New System.Drawing.Point(488, 32)
        Me.cbInclude.Name = "cbInclude"
        Me.cbInclude.TabIndex = 15
        Me.cbInclude.Text = "Include #s"
        '
        'txtPoke
        '
        Me.txtPoke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoke.Location = New System.Drawing.Point(8, 216)
        Me.txtPoke.Multiline = True
        Me.txtPoke.Name = "txtPoke"
        Me.txtPoke.ReadOnly = True
        Me.txtPoke.Size = New System.Drawing.Size(584, 80)
        Me.txtPoke.TabIndex = 14
        Me.txtPoke.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(288, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 23)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstName
        '
        Me.lstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstName.ItemHeight = 16
        Me.lstName.Location = New System.Drawing.Point(288, 80)
        Me.lstName.Name = "lstName"
        Me.lstName.Size = New System.Drawing.Size(304, 132)
        Me.lstName.Sorted = True
        Me.lstName.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 23)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Location"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstLoc
        '
        Me.lstLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLoc.ItemHeight = 16
        Me.lstLoc.Location = New System.Drawing.Point(8, 80)
        Me.lstLoc.Name = "lstLoc"
        Me.lstLoc.Size = New System.Drawing.Size(272, 132)
        Me.lstLoc.Sorted = True
        Me.lstLoc.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbName)
        Me.GroupBox2.Controls.Add(Me.rbLoc)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(288, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 48)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Display By"
        '
        'rbName
        '
        Me.rbName.Location = New System.Drawing.Point(88, 16)
        Me.rbName.Name = "rbName"
        Me.rbName.Size = New System.Drawing.Size(72, 24)
        Me.rbName.TabIndex = 1
        Me.rbName.Text = "Name"
        '
        'rbLoc
        '
        Me.rbLoc.Checked = True
        Me.rbLoc.Location = New System.Drawing.Point(3, 16)
        Me.rbLoc.Name = "rbLoc"
        Me.rbLoc.Size = New System.Drawing.Size(77, 24)
        Me.rbLoc.TabIndex = 0
        Me.rbLoc.TabStop = True
        Me.rbLoc.Text = "Location"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbFRLG)
        Me.GroupBox1.Controls.Add(Me.rbRS)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(144, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 48)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Game"
        '
        'rbFRLG
        '
        Me.rbFRLG.Location = New System.Drawing.Point(72, 16)
        Me.rbFRLG.Name = "rbFRLG"
        Me.rbFRLG.Size = New System.Drawing.Size(62, 24)
        Me.rbFRLG.TabIndex = 1
        Me.rbFRLG.Text = "FR/LG"
        '
        'rbRS
        '
        Me.rbRS.Checked = True
        Me.rbRS.Location = New System.Drawing.Point(3, 16)
        Me.rbRS.Name = "rbRS"
        Me.rbRS.Size = New System.Drawing.Size(61, 24)
        Me.rbRS.TabIndex = 0
        Me.rbRS.TabStop = True
        Me.rbRS.Text = "R/S"
        '
        'Search_Trainers
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 301)
        Me.Controls.Add(Me.cbInclude)
        Me.Controls.Add(Me.txtPoke)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstLoc)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Search_Trainers"
        Me.Text = "Trainers"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
