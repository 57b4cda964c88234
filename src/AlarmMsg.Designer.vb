<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlarmMsg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lab_AlarmMsg = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Lab_AlarmMsg
        '
        Me.Lab_AlarmMsg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_AlarmMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lab_AlarmMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_AlarmMsg.Enabled = False
        Me.Lab_AlarmMsg.Font = New System.Drawing.Font("Verdana", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AlarmMsg.ForeColor = System.Drawing.Color.SlateGray
        Me.Lab_AlarmMsg.Location = New System.Drawing.Point(12, 12)
        Me.Lab_AlarmMsg.Multiline = True
        Me.Lab_AlarmMsg.Name = "Lab_AlarmMsg"
        Me.Lab_AlarmMsg.Size = New System.Drawing.Size(745, 393)
        Me.Lab_AlarmMsg.TabIndex = 10
        Me.Lab_AlarmMsg.Text = "Activity?"
        Me.Lab_AlarmMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AlarmMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaGreen
        Me.ClientSize = New System.Drawing.Size(769, 417)
        Me.Controls.Add(Me.Lab_AlarmMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AlarmMsg"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AlarmMsg"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lab_AlarmMsg As TextBox
End Class
