Partial Public Class Search_Items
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
    Friend WithEvents txtItem As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstItems As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFL As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRS As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEmerald As System.Windows.Forms.TextBox
    Friend WithEvents lblHold As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtItem = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstItems = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFL = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRS = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEmerald = New System.Windows.Forms.TextBox()
        Me.lblHold = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtItem
        '
        Me.txtItem.Location = New System.Drawing.Point(8, 24)
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Size = New System.Drawing.Size(136, 20)
        Me.txtItem.TabIndex = 62
        Me.txtItem.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 23)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Set Item"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstItems
        '
        Me.lstItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstItems.ItemHeight = 16
        Me.lstItems.Location = New System.Drawing.Point(8, 48)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(136, 308)
        Me.lstItems.Sorted = True
        Me.lstItems.TabIndex = 63
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(160, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(416, 23)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "FR/LG Location"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFL
        '
        Me.txtFL.Location = New System.Drawing.Point(160, 200)
        Me.txtFL.Multiline = True
        Me.txtFL.Name = "txtFL"
        Me.txtFL.ReadOnly = True
        Me.txtFL.Size = New System.Drawing.Size(416, 56)
        Me.txtFL.TabIndex = 69
        Me.txtFL.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(160, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(416, 23)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "R/S Location"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRS
        '
        Me.txtRS.Location = New System.Drawing.Point(160, 120)
        Me.txtRS.Multiline = True
        Me.txtRS.Name = "txtRS"
        Me.txtRS.ReadOnly = True
        Me.txtRS.Size = New System.Drawing.Size(416, 56)
        Me.txtRS.TabIndex = 67
        Me.txtRS.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(416, 23)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Description"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(160, 24)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.ReadOnly = True
        Me.txtDesc.Size = New System.Drawing.Size(416, 72)
        Me.txtDesc.TabIndex = 65
        Me.txtDesc.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(160, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(416, 23)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Emerald Location"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEmerald
        '
        Me.txtEmerald.Location = New System.Drawing.Point(160, 280)
        Me.txtEmerald.Multiline = True
        Me.txtEmerald.Name = "txtEmerald"
        Me.txtEmerald.ReadOnly = True
        Me.txtEmerald.Size = New System.Drawing.Size(416, 56)
        Me.txtEmerald.TabIndex = 71
        Me.txtEmerald.Text = ""
        '
        'lblHold
        '
        Me.lblHold.Location = New System.Drawing.Point(160, 336)
        Me.lblHold.Name = "lblHold"
        Me.lblHold.Size = New System.Drawing.Size(416, 23)
        Me.lblHold.TabIndex = 73
        Me.lblHold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Items
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(586, 367)
        Me.Controls.Add(Me.lblHold)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtEmerald)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtFL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtRS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.txtItem)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstItems)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Items"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Items"
        Me.ResumeLayout(False)

    End Sub

End Class
