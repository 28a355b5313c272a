Partial Class LoadingBar
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbLoad As System.Windows.Forms.ProgressBar

    Friend WithEvents sbVar As System.Windows.Forms.StatusBar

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pbLoad = New System.Windows.Forms.ProgressBar
        Me.sbVar = New System.Windows.Forms.StatusBar
        Me.SuspendLayout()
        '
        'pbLoad
        '
        Me.pbLoad.Location = New System.Drawing.Point(0, 0)
        Me.pbLoad.Name = "pbLoad"
        Me.pbLoad.Size = New System.Drawing.Size(664, 23)
        Me.pbLoad.Step = 1
        Me.pbLoad.TabIndex = 0
        '
        'sbVar
        '
        Me.sbVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbVar.Location = New System.Drawing.Point(0, 30)
        Me.sbVar.Name = "sbVar"
        Me.sbVar.Size = New System.Drawing.Size(662, 16)
        Me.sbVar.SizingGrip = False
        Me.sbVar.TabIndex = 1
        '
        'LoadingBar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(662, 46)
        Me.ControlBox = False
        Me.Controls.Add(Me.sbVar)
        Me.Controls.Add(Me.pbLoad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "LoadingBar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
