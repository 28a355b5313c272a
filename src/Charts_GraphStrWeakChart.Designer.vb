<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Charts_GraphStrWeakChart
    Inherits BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstGraph As System.Windows.Forms.ListView
    Friend WithEvents cbGrid As System.Windows.Forms.CheckBox
    Friend WithEvents lblPhysical As System.Windows.Forms.Label
    Friend WithEvents lblSpecial As System.Windows.Forms.Label
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.lstGraph = New System.Windows.Forms.ListView
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.cbGrid = New System.Windows.Forms.CheckBox
		Me.lblPhysical = New System.Windows.Forms.Label
		Me.lblSpecial = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'lstGraph
		'
		Me.lstGraph.AllowColumnReorder = True
		Me.lstGraph.BackColor = System.Drawing.Color.Black
		Me.lstGraph.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstGraph.ForeColor = System.Drawing.Color.Yellow
		Me.lstGraph.FullRowSelect = True
		Me.lstGraph.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lstGraph.Location = New System.Drawing.Point(8, 0)
		Me.lstGraph.Name = "lstGraph"
		Me.lstGraph.Size = New System.Drawing.Size(904, 279)
		Me.lstGraph.TabIndex = 18
		Me.lstGraph.View = System.Windows.Forms.View.Details
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(0, 304)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(928, 23)
		Me.Label4.TabIndex = 25
		Me.Label4.Text = "Table is read as Left is attacking Top.  For example, Bug is at the left and Dark" & _
			" is on the top.   Their intersection has an O, so Bug is super effective vs Dark" & _
			"."
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(560, 280)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(112, 24)
		Me.Label3.TabIndex = 24
		Me.Label3.Text = "# = No Damage"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(392, 280)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(144, 24)
		Me.Label2.TabIndex = 23
		Me.Label2.Text = "X = Not Very Effective"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(232, 280)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(136, 24)
		Me.Label1.TabIndex = 22
		Me.Label1.Text = "O = Super Effective"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cbGrid
		'
		Me.cbGrid.Location = New System.Drawing.Point(792, 280)
		Me.cbGrid.Name = "cbGrid"
		Me.cbGrid.Size = New System.Drawing.Size(120, 24)
		Me.cbGrid.TabIndex = 26
		Me.cbGrid.Text = "Show Gridlines"
		'
		'lblPhysical
		'
		Me.lblPhysical.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblPhysical.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPhysical.Location = New System.Drawing.Point(348, 328)
		Me.lblPhysical.Name = "lblPhysical"
		Me.lblPhysical.Size = New System.Drawing.Size(108, 23)
		Me.lblPhysical.TabIndex = 28
		Me.lblPhysical.Text = "Physical Attack"
		Me.lblPhysical.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblSpecial
		'
		Me.lblSpecial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblSpecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSpecial.Location = New System.Drawing.Point(464, 328)
		Me.lblSpecial.Name = "lblSpecial"
		Me.lblSpecial.Size = New System.Drawing.Size(108, 23)
		Me.lblSpecial.TabIndex = 29
		Me.lblSpecial.Text = "Special Attack"
		Me.lblSpecial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Charts_GraphStrWeakChart
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(920, 359)
		Me.Controls.Add(Me.lblSpecial)
		Me.Controls.Add(Me.lblPhysical)
		Me.Controls.Add(Me.cbGrid)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lstGraph)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "Charts_GraphStrWeakChart"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Graphical Strength/Weakness Chart"
		Me.ResumeLayout(False)

	End Sub

End Class
