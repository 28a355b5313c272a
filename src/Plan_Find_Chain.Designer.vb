<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Plan_Find_Chain
    Inherits Pokemon3._0.BaseForm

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

    Friend WithEvents txtResults As System.Windows.Forms.TextBox
    Friend WithEvents cbSmeargle As System.Windows.Forms.CheckBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents cbMT As System.Windows.Forms.CheckBox
    Friend WithEvents sbUpdate As System.Windows.Forms.StatusBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTwo As System.Windows.Forms.RadioButton
    Friend WithEvents rbThree As System.Windows.Forms.RadioButton
    Friend WithEvents rbFive As System.Windows.Forms.RadioButton
    Friend WithEvents rbFour As System.Windows.Forms.RadioButton
    Friend WithEvents rbSeven As System.Windows.Forms.RadioButton
    Friend WithEvents rbSix As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtResults = New System.Windows.Forms.TextBox
        Me.cbSmeargle = New System.Windows.Forms.CheckBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdFind = New System.Windows.Forms.Button
        Me.cbMT = New System.Windows.Forms.CheckBox
        Me.sbUpdate = New System.Windows.Forms.StatusBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbSeven = New System.Windows.Forms.RadioButton
        Me.rbSix = New System.Windows.Forms.RadioButton
        Me.rbFive = New System.Windows.Forms.RadioButton
        Me.rbFour = New System.Windows.Forms.RadioButton
        Me.rbThree = New System.Windows.Forms.RadioButton
        Me.rbTwo = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtResults
        '
        Me.txtResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResults.Location = New System.Drawing.Point(8, 8)
        Me.txtResults.MaxLength = 100000
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(728, 240)
        Me.txtResults.TabIndex = 0
        Me.txtResults.Text = "Check whatever boxes you want to check.  I recommend starting with a max chain le" & _
            "ngth of 3 and working your way up if you don't get any results.  The 5 or 6 mark" & _
            " will be where the biggest time jumps occurs."
        '
        'cbSmeargle
        '
        Me.cbSmeargle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSmeargle.Location = New System.Drawing.Point(328, 280)
        Me.cbSmeargle.Name = "cbSmeargle"
        Me.cbSmeargle.Size = New System.Drawing.Size(128, 24)
        Me.cbSmeargle.TabIndex = 1
        Me.cbSmeargle.Text = "Include Smeargle"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(656, 288)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Close"
        '
        'cmdFind
        '
        Me.cmdFind.Location = New System.Drawing.Point(656, 256)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.TabIndex = 3
        Me.cmdFind.Text = "&Find Chain"
        '
        'cbMT
        '
        Me.cbMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMT.Location = New System.Drawing.Point(328, 256)
        Me.cbMT.Name = "cbMT"
        Me.cbMT.Size = New System.Drawing.Size(320, 24)
        Me.cbMT.TabIndex = 4
        Me.cbMT.Text = "Treat FR/LG/Em Move Tutors as valid start points"
        '
        'sbUpdate
        '
        Me.sbUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbUpdate.Location = New System.Drawing.Point(0, 337)
        Me.sbUpdate.Name = "sbUpdate"
        Me.sbUpdate.SizingGrip = False
        Me.sbUpdate.Size = New System.Drawing.Size(744, 22)
        Me.sbUpdate.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSeven)
        Me.GroupBox1.Controls.Add(Me.rbSix)
        Me.GroupBox1.Controls.Add(Me.rbFive)
        Me.GroupBox1.Controls.Add(Me.rbFour)
        Me.GroupBox1.Controls.Add(Me.rbThree)
        Me.GroupBox1.Controls.Add(Me.rbTwo)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 80)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Show Chains with Max Length:"
        '
        'rbSeven
        '
        Me.rbSeven.Location = New System.Drawing.Point(208, 48)
        Me.rbSeven.Name = "rbSeven"
        Me.rbSeven.Size = New System.Drawing.Size(88, 24)
        Me.rbSeven.TabIndex = 5
        Me.rbSeven.Text = "Seven (7)"
        '
        'rbSix
        '
        Me.rbSix.Location = New System.Drawing.Point(208, 24)
        Me.rbSix.Name = "rbSix"
        Me.rbSix.Size = New System.Drawing.Size(64, 24)
        Me.rbSix.TabIndex = 4
        Me.rbSix.Text = "Six (6)"
        '
        'rbFive
        '
        Me.rbFive.Location = New System.Drawing.Point(112, 48)
        Me.rbFive.Name = "rbFive"
        Me.rbFive.Size = New System.Drawing.Size(72, 24)
        Me.rbFive.TabIndex = 3
        Me.rbFive.Text = "Five (5)"
        '
        'rbFour
        '
        Me.rbFour.Location = New System.Drawing.Point(112, 24)
        Me.rbFour.Name = "rbFour"
        Me.rbFour.Size = New System.Drawing.Size(72, 24)
        Me.rbFour.TabIndex = 2
        Me.rbFour.Text = "Four (4)"
        '
        'rbThree
        '
        Me.rbThree.Checked = True
        Me.rbThree.Location = New System.Drawing.Point(8, 48)
        Me.rbThree.Name = "rbThree"
        Me.rbThree.Size = New System.Drawing.Size(80, 24)
        Me.rbThree.TabIndex = 1
        Me.rbThree.TabStop = True
        Me.rbThree.Text = "Three (3)"
        '
        'rbTwo
        '
        Me.rbTwo.Location = New System.Drawing.Point(8, 24)
        Me.rbTwo.Name = "rbTwo"
        Me.rbTwo.Size = New System.Drawing.Size(72, 24)
        Me.rbTwo.TabIndex = 0
        Me.rbTwo.Text = "Two (2)"
        '
        'Plan_Find_Chain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 359)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.sbUpdate)
        Me.Controls.Add(Me.cbMT)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cbSmeargle)
        Me.Controls.Add(Me.txtResults)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Plan_Find_Chain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find Breeding Chain"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
