<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSatellite
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblCentreName = New System.Windows.Forms.Label()
        Me.txtCentreName = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblCentreName
        '
        Me.lblCentreName.AutoSize = True
        Me.lblCentreName.Location = New System.Drawing.Point(12, 15)
        Me.lblCentreName.Name = "lblCentreName"
        Me.lblCentreName.Size = New System.Drawing.Size(68, 13)
        Me.lblCentreName.TabIndex = 0
        Me.lblCentreName.Text = "Centre name"
        '
        'txtCentreName
        '
        Me.txtCentreName.Location = New System.Drawing.Point(100, 12)
        Me.txtCentreName.Name = "txtCentreName"
        Me.txtCentreName.Size = New System.Drawing.Size(300, 20)
        Me.txtCentreName.TabIndex = 1
        '
        'frmSatellite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 50)
        Me.Controls.Add(Me.lblCentreName)
        Me.Controls.Add(Me.txtCentreName)
        Me.Name = "frmSatellite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Satellite(s)"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lblCentreName As System.Windows.Forms.Label
    Friend WithEvents txtCentreName As System.Windows.Forms.TextBox
End Class
