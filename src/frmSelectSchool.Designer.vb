<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectSchool
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblEmis = New System.Windows.Forms.Label()
        Me.txtEmis = New System.Windows.Forms.TextBox()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblEmis
        '
        Me.lblEmis.AutoSize = True
        Me.lblEmis.Location = New System.Drawing.Point(12, 15)
        Me.lblEmis.Name = "lblEmis"
        Me.lblEmis.Size = New System.Drawing.Size(145, 13)
        Me.lblEmis.TabIndex = 0
        Me.lblEmis.Text = "EMIS number of the centre"
        '
        'txtEmis
        '
        Me.txtEmis.Location = New System.Drawing.Point(170, 12)
        Me.txtEmis.Name = "txtEmis"
        Me.txtEmis.Size = New System.Drawing.Size(120, 20)
        Me.txtEmis.TabIndex = 1
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(170, 45)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(120, 24)
        Me.cmdOpen.TabIndex = 2
        Me.cmdOpen.Text = "General Information"
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'frmSelectSchool
        '
        Me.AcceptButton = Me.cmdOpen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 85)
        Me.Controls.Add(Me.lblEmis)
        Me.Controls.Add(Me.txtEmis)
        Me.Controls.Add(Me.cmdOpen)
        Me.Name = "frmSelectSchool"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Centre"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lblEmis As System.Windows.Forms.Label
    Friend WithEvents txtEmis As System.Windows.Forms.TextBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
End Class
