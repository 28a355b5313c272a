Partial Class Help_Links

#Region " Windows Form Designer generated code "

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
    Friend WithEvents llMetalKnights As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents llSubspace As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.llMetalKnights = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.llSubspace = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'llMetalKnights
        '
        Me.llMetalKnights.Location = New System.Drawing.Point(8, 96)
        Me.llMetalKnights.Name = "llMetalKnights"
        Me.llMetalKnights.Size = New System.Drawing.Size(256, 23)
        Me.llMetalKnights.TabIndex = 5
        Me.llMetalKnights.TabStop = True
        Me.llMetalKnights.Text = "MetalKnights"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(424, 56)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "If you are bored, you may want to try out some of these games.  Subspace is a fre" & _
        "e online-only 2d-top-down shooting game that is very addictive, while MetalKnig" & _
        "hts is an online turn-based strategy game that is like an advanced version of ch" & _
        "ess.  It has an unregistered version and a pay-once registered version."
        '
        'llSubspace
        '
        Me.llSubspace.Location = New System.Drawing.Point(8, 72)
        Me.llSubspace.Name = "llSubspace"
        Me.llSubspace.Size = New System.Drawing.Size(256, 23)
        Me.llSubspace.TabIndex = 3
        Me.llSubspace.TabStop = True
        Me.llSubspace.Text = "Subspace/Continuum (Trench Wars)"
        '
        'Bored
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 125)
        Me.Controls.Add(Me.llMetalKnights)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.llSubspace)
        Me.Name = "Bored"
        Me.Text = "Bored?"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
