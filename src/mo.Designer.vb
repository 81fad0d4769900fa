<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.l1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.ForeColor = System.Drawing.Color.Blue
        Me.l1.Location = New System.Drawing.Point(40, 40)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(139, 23)
        Me.l1.TabIndex = 0
        Me.l1.Text = "Organizador"
        '
        'mo
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(260, 100)
        Me.Controls.Add(Me.l1)
        Me.Name = "mo"
        Me.Text = "Organizador"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l1 As System.Windows.Forms.Label

End Class
