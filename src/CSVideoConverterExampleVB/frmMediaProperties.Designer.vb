Partial Class frmMediaProperties
    Inherits System.Windows.Forms.Form

    Private WithEvents propertyGrid1 As System.Windows.Forms.PropertyGrid

    Private Sub InitializeComponent()
        Me.propertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.SuspendLayout()
        '
        'propertyGrid1
        '
        propertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        propertyGrid1.Location = New System.Drawing.Point(0, 0)
        propertyGrid1.Name = "propertyGrid1"
        propertyGrid1.Size = New System.Drawing.Size(800, 450)
        propertyGrid1.TabIndex = 87
        '
        'frmMediaProperties
        '
        ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(propertyGrid1)
        Name = "frmMediaProperties"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Media File Properties"
        Me.ResumeLayout(False)
    End Sub

End Class
