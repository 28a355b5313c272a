<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbPokemon As System.Windows.Forms.RadioButton
    Friend WithEvents rbNumber As System.Windows.Forms.RadioButton
    Friend WithEvents rbOldNumber As System.Windows.Forms.RadioButton
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents gbOrderPokemon As System.Windows.Forms.GroupBox
    Friend WithEvents gbNumber As System.Windows.Forms.GroupBox
    Friend WithEvents rbNewNumber As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLoggingOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbLoggingON As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLogOpenYes As System.Windows.Forms.RadioButton
    Friend WithEvents rbLogOpenNo As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbOrderPokemon = New System.Windows.Forms.GroupBox
        Me.rbNumber = New System.Windows.Forms.RadioButton
        Me.rbPokemon = New System.Windows.Forms.RadioButton
        Me.rbOldNumber = New System.Windows.Forms.RadioButton
        Me.cmdSave = New System.Windows.Forms.Button
        Me.gbNumber = New System.Windows.Forms.GroupBox
        Me.rbNewNumber = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbLoggingON = New System.Windows.Forms.RadioButton
        Me.rbLoggingOff = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbLogOpenYes = New System.Windows.Forms.RadioButton
        Me.rbLogOpenNo = New System.Windows.Forms.RadioButton
        Me.gbOrderPokemon.SuspendLayout()
        Me.gbNumber.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbOrderPokemon
        '
        Me.gbOrderPokemon.Controls.Add(Me.rbNumber)
        Me.gbOrderPokemon.Controls.Add(Me.rbPokemon)
        Me.gbOrderPokemon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOrderPokemon.Location = New System.Drawing.Point(8, 8)
        Me.gbOrderPokemon.Name = "gbOrderPokemon"
        Me.gbOrderPokemon.Size = New System.Drawing.Size(136, 72)
        Me.gbOrderPokemon.TabIndex = 0
        Me.gbOrderPokemon.TabStop = False
        Me.gbOrderPokemon.Text = "Order Pokemon By"
        '
        'rbNumber
        '
        Me.rbNumber.Location = New System.Drawing.Point(16, 40)
        Me.rbNumber.Name = "rbNumber"
        Me.rbNumber.TabIndex = 1
        Me.rbNumber.Text = "Number"
        '
        'rbPokemon
        '
        Me.rbPokemon.Location = New System.Drawing.Point(16, 16)
        Me.rbPokemon.Name = "rbPokemon"
        Me.rbPokemon.TabIndex = 0
        Me.rbPokemon.Text = "Pokemon"
        '
        'rbOldNumber
        '
        Me.rbOldNumber.Location = New System.Drawing.Point(16, 40)
        Me.rbOldNumber.Name = "rbOldNumber"
        Me.rbOldNumber.Size = New System.Drawing.Size(96, 24)
        Me.rbOldNumber.TabIndex = 2
        Me.rbOldNumber.Text = "Old Number"
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Location = New System.Drawing.Point(111, 176)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "&Save"
        '
        'gbNumber
        '
        Me.gbNumber.Controls.Add(Me.rbNewNumber)
        Me.gbNumber.Controls.Add(Me.rbOldNumber)
        Me.gbNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbNumber.Location = New System.Drawing.Point(152, 8)
        Me.gbNumber.Name = "gbNumber"
        Me.gbNumber.Size = New System.Drawing.Size(136, 72)
        Me.gbNumber.TabIndex = 3
        Me.gbNumber.TabStop = False
        Me.gbNumber.Text = "Show Pokemon"
        '
        'rbNewNumber
        '
        Me.rbNewNumber.Location = New System.Drawing.Point(16, 16)
        Me.rbNewNumber.Name = "rbNewNumber"
        Me.rbNewNumber.TabIndex = 3
        Me.rbNewNumber.Text = "New Number"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbLoggingON)
        Me.GroupBox1.Controls.Add(Me.rbLoggingOff)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 72)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Turn Logging"
        '
        'rbLoggingON
        '
        Me.rbLoggingON.Location = New System.Drawing.Point(16, 16)
        Me.rbLoggingON.Name = "rbLoggingON"
        Me.rbLoggingON.Size = New System.Drawing.Size(64, 24)
        Me.rbLoggingON.TabIndex = 5
        Me.rbLoggingON.Text = "On"
        '
        'rbLoggingOff
        '
        Me.rbLoggingOff.Location = New System.Drawing.Point(16, 40)
        Me.rbLoggingOff.Name = "rbLoggingOff"
        Me.rbLoggingOff.Size = New System.Drawing.Size(64, 24)
        Me.rbLoggingOff.TabIndex = 6
        Me.rbLoggingOff.Text = "Off"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbLogOpenYes)
        Me.GroupBox2.Controls.Add(Me.rbLogOpenNo)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(152, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(136, 72)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Open Log On Error"
        '
        'rbLogOpenYes
        '
        Me.rbLogOpenYes.Location = New System.Drawing.Point(16, 16)
        Me.rbLogOpenYes.Name = "rbLogOpenYes"
        Me.rbLogOpenYes.Size = New System.Drawing.Size(64, 24)
        Me.rbLogOpenYes.TabIndex = 5
        Me.rbLogOpenYes.Text = "Yes"
        '
        'rbLogOpenNo
        '
        Me.rbLogOpenNo.Location = New System.Drawing.Point(16, 40)
        Me.rbLogOpenNo.Name = "rbLogOpenNo"
        Me.rbLogOpenNo.Size = New System.Drawing.Size(64, 24)
        Me.rbLogOpenNo.TabIndex = 6
        Me.rbLogOpenNo.Text = "No"
        '
        'Settings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(296, 213)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbNumber)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.gbOrderPokemon)
        Me.Name = "Settings"
        Me.Text = "Settings"
        Me.gbOrderPokemon.ResumeLayout(False)
        Me.gbNumber.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
