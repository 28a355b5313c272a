<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help_FAQ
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
    Friend WithEvents cboFAQ As System.Windows.Forms.ComboBox
    Friend WithEvents lblFAQ As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboFAQ = New System.Windows.Forms.ComboBox
        Me.lblFAQ = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cboFAQ
        '
        Me.cboFAQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFAQ.Items.AddRange(New Object() {"Choose A Question", "What is IV?", "What is HP (insert type here)?", "What is STAB?", "What is EV?", "Do rare candies do damage?", "What is so good about shiny pokemon?", "What are base stats?", "What are phyisical/special attacks?", "When should I evolve my pokemon?"})
        Me.cboFAQ.Location = New System.Drawing.Point(132, 8)
        Me.cboFAQ.Name = "cboFAQ"
        Me.cboFAQ.Size = New System.Drawing.Size(312, 21)
        Me.cboFAQ.TabIndex = 12
        '
        'lblFAQ
        '
        Me.lblFAQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFAQ.Location = New System.Drawing.Point(8, 40)
        Me.lblFAQ.Multiline = True
        Me.lblFAQ.Name = "lblFAQ"
        Me.lblFAQ.ReadOnly = True
        Me.lblFAQ.Size = New System.Drawing.Size(560, 320)
        Me.lblFAQ.TabIndex = 13
        Me.lblFAQ.Text = ""
        '
        'Help_FAQ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 365)
        Me.Controls.Add(Me.lblFAQ)
        Me.Controls.Add(Me.cboFAQ)
        Me.Name = "Help_FAQ"
        Me.Text = "FAQ"
        Me.ResumeLayout(False)

    End Sub

End Class
