<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alarm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Alarm))
        Me.TB_AlarmTime = New System.Windows.Forms.TextBox()
        Me.TB_AlarmActivity = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PB_Mdown = New System.Windows.Forms.Button()
        Me.PB_Mup = New System.Windows.Forms.Button()
        Me.PB_Hdown = New System.Windows.Forms.Button()
        Me.PB_Hup = New System.Windows.Forms.Button()
        Me.CB_AlarmOn = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'TB_AlarmTime
        '
        Me.TB_AlarmTime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TB_AlarmTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_AlarmTime.Font = New System.Drawing.Font("Verdana", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_AlarmTime.ForeColor = System.Drawing.Color.SlateGray
        Me.TB_AlarmTime.Location = New System.Drawing.Point(65, 73)
        Me.TB_AlarmTime.Name = "TB_AlarmTime"
        Me.TB_AlarmTime.Size = New System.Drawing.Size(196, 65)
        Me.TB_AlarmTime.TabIndex = 6
        Me.TB_AlarmTime.Text = "14:00"
        Me.TB_AlarmTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_AlarmActivity
        '
        Me.TB_AlarmActivity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_AlarmActivity.BackColor = System.Drawing.Color.White
        Me.TB_AlarmActivity.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_AlarmActivity.ForeColor = System.Drawing.Color.DimGray
        Me.TB_AlarmActivity.Location = New System.Drawing.Point(12, 159)
        Me.TB_AlarmActivity.Multiline = True
        Me.TB_AlarmActivity.Name = "TB_AlarmActivity"
        Me.TB_AlarmActivity.Size = New System.Drawing.Size(303, 98)
        Me.TB_AlarmActivity.TabIndex = 9
        Me.TB_AlarmActivity.Text = "Message..."
        Me.TB_AlarmActivity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_Mdown
        '
        Me.PB_Mdown.BackColor = System.Drawing.Color.Gainsboro
        Me.PB_Mdown.BackgroundImage = CType(resources.GetObject("PB_Mdown.BackgroundImage"), System.Drawing.Image)
        Me.PB_Mdown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Mdown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Mdown.Location = New System.Drawing.Point(267, 105)
        Me.PB_Mdown.Name = "PB_Mdown"
        Me.PB_Mdown.Size = New System.Drawing.Size(47, 40)
        Me.PB_Mdown.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.PB_Mdown, "Minutes Down")
        Me.PB_Mdown.UseVisualStyleBackColor = False
        '
        'PB_Mup
        '
        Me.PB_Mup.BackColor = System.Drawing.Color.Gainsboro
        Me.PB_Mup.BackgroundImage = My.Resources.Resources.arrowup
        Me.PB_Mup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Mup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Mup.Location = New System.Drawing.Point(267, 67)
        Me.PB_Mup.Name = "PB_Mup"
        Me.PB_Mup.Size = New System.Drawing.Size(47, 40)
        Me.PB_Mup.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.PB_Mup, "Minutes Up")
        Me.PB_Mup.UseVisualStyleBackColor = False
        '
        'PB_Hdown
        '
        Me.PB_Hdown.BackColor = System.Drawing.Color.LightGray
        Me.PB_Hdown.BackgroundImage = CType(resources.GetObject("PB_Hdown.BackgroundImage"), System.Drawing.Image)
        Me.PB_Hdown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Hdown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Hdown.Location = New System.Drawing.Point(12, 105)
        Me.PB_Hdown.Name = "PB_Hdown"
        Me.PB_Hdown.Size = New System.Drawing.Size(47, 40)
        Me.PB_Hdown.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.PB_Hdown, "Hours Down")
        Me.PB_Hdown.UseVisualStyleBackColor = False
        '
        'PB_Hup
        '
        Me.PB_Hup.BackColor = System.Drawing.Color.LightGray
        Me.PB_Hup.BackgroundImage = My.Resources.Resources.arrowup
        Me.PB_Hup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Hup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Hup.Location = New System.Drawing.Point(12, 67)
        Me.PB_Hup.Name = "PB_Hup"
        Me.PB_Hup.Size = New System.Drawing.Size(47, 40)
        Me.PB_Hup.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.PB_Hup, "Hours Up")
        Me.PB_Hup.UseVisualStyleBackColor = False
        '
        'CB_AlarmOn
        '
        Me.CB_AlarmOn.Appearance = System.Windows.Forms.Appearance.Button
        Me.CB_AlarmOn.AutoSize = True
        Me.CB_AlarmOn.BackgroundImage = My.Resources.Resources.FireAlarmIcon
        Me.CB_AlarmOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CB_AlarmOn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CB_AlarmOn.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CB_AlarmOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CB_AlarmOn.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_AlarmOn.ForeColor = System.Drawing.Color.SlateGray
        Me.CB_AlarmOn.Location = New System.Drawing.Point(11, 12)
        Me.CB_AlarmOn.Name = "CB_AlarmOn"
        Me.CB_AlarmOn.Size = New System.Drawing.Size(305, 42)
        Me.CB_AlarmOn.TabIndex = 8
        Me.CB_AlarmOn.Text = "                            "
        Me.ToolTip1.SetToolTip(Me.CB_AlarmOn, "Alarm ON / OFF")
        Me.CB_AlarmOn.UseVisualStyleBackColor = True
        '
        'Alarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(327, 269)
        Me.Controls.Add(Me.PB_Mdown)
        Me.Controls.Add(Me.PB_Mup)
        Me.Controls.Add(Me.PB_Hdown)
        Me.Controls.Add(Me.PB_Hup)
        Me.Controls.Add(Me.TB_AlarmActivity)
        Me.Controls.Add(Me.CB_AlarmOn)
        Me.Controls.Add(Me.TB_AlarmTime)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Alarm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alarm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TB_AlarmTime As TextBox
    Friend WithEvents CB_AlarmOn As CheckBox
    Friend WithEvents TB_AlarmActivity As TextBox
    Friend WithEvents PB_Hup As Button
    Friend WithEvents PB_Hdown As Button
    Friend WithEvents PB_Mdown As Button
    Friend WithEvents PB_Mup As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
