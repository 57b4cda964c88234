<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeApp
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeApp))
        Me.TB_Comment = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Link_Website = New System.Windows.Forms.LinkLabel()
        Me.PB_Alarm = New System.Windows.Forms.Button()
        Me.Lab_Time = New System.Windows.Forms.Label()
        Me.Lab_Date = New System.Windows.Forms.Label()
        Me.Lab_Weekday_2 = New System.Windows.Forms.Label()
        Me.Lab_KW = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TB_Comment
        '
        Me.TB_Comment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Comment.BackColor = System.Drawing.Color.White
        Me.TB_Comment.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Comment.ForeColor = System.Drawing.Color.Black
        Me.TB_Comment.Location = New System.Drawing.Point(12, 323)
        Me.TB_Comment.Multiline = True
        Me.TB_Comment.Name = "TB_Comment"
        Me.TB_Comment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Comment.Size = New System.Drawing.Size(292, 216)
        Me.TB_Comment.TabIndex = 1
        Me.TB_Comment.Text = "Notes..."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 30000
        '
        'Link_Website
        '
        Me.Link_Website.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Link_Website.AutoSize = True
        Me.Link_Website.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_Website.ForeColor = System.Drawing.Color.Silver
        Me.Link_Website.LinkColor = System.Drawing.Color.SlateGray
        Me.Link_Website.Location = New System.Drawing.Point(25, 562)
        Me.Link_Website.Name = "Link_Website"
        Me.Link_Website.Size = New System.Drawing.Size(213, 18)
        Me.Link_Website.TabIndex = 5
        Me.Link_Website.TabStop = True
        Me.Link_Website.Text = "www.desk-clock.example"
        '
        'PB_Alarm
        '
        Me.PB_Alarm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB_Alarm.BackgroundImage = Global.TimeApp.My.Resources.Resources.AlarmOffIcon
        Me.PB_Alarm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Alarm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Alarm.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.PB_Alarm.FlatAppearance.BorderSize = 0
        Me.PB_Alarm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
        Me.PB_Alarm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.PB_Alarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PB_Alarm.Location = New System.Drawing.Point(12, 12)
        Me.PB_Alarm.Name = "PB_Alarm"
        Me.PB_Alarm.Size = New System.Drawing.Size(292, 41)
        Me.PB_Alarm.TabIndex = 8
        Me.PB_Alarm.UseVisualStyleBackColor = True
        '
        'Lab_Time
        '
        Me.Lab_Time.AutoSize = True
        Me.Lab_Time.Font = New System.Drawing.Font("Verdana", 54.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Time.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Lab_Time.Location = New System.Drawing.Point(23, 56)
        Me.Lab_Time.Name = "Lab_Time"
        Me.Lab_Time.Size = New System.Drawing.Size(275, 88)
        Me.Lab_Time.TabIndex = 9
        Me.Lab_Time.Text = "12:00"
        '
        'Lab_Date
        '
        Me.Lab_Date.AutoSize = True
        Me.Lab_Date.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Date.ForeColor = System.Drawing.Color.SlateGray
        Me.Lab_Date.Location = New System.Drawing.Point(82, 159)
        Me.Lab_Date.Name = "Lab_Date"
        Me.Lab_Date.Size = New System.Drawing.Size(161, 39)
        Me.Lab_Date.TabIndex = 10
        Me.Lab_Date.Text = "19.08.2021"
        '
        'Lab_Weekday_2
        '
        Me.Lab_Weekday_2.AutoSize = True
        Me.Lab_Weekday_2.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Weekday_2.ForeColor = System.Drawing.Color.SlateGray
        Me.Lab_Weekday_2.Location = New System.Drawing.Point(91, 218)
        Me.Lab_Weekday_2.Name = "Lab_Weekday_2"
        Me.Lab_Weekday_2.Size = New System.Drawing.Size(135, 39)
        Me.Lab_Weekday_2.TabIndex = 11
        Me.Lab_Weekday_2.Text = "Thursday"
        '
        'Lab_KW
        '
        Me.Lab_KW.AutoSize = True
        Me.Lab_KW.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KW.ForeColor = System.Drawing.Color.SlateGray
        Me.Lab_KW.Location = New System.Drawing.Point(128, 276)
        Me.Lab_KW.Name = "Lab_KW"
        Me.Lab_KW.Size = New System.Drawing.Size(51, 24)
        Me.Lab_KW.TabIndex = 12
        Me.Lab_KW.Text = "CW: "
        '
        'TimeApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(316, 589)
        Me.Controls.Add(Me.Lab_KW)
        Me.Controls.Add(Me.Lab_Weekday_2)
        Me.Controls.Add(Me.Lab_Date)
        Me.Controls.Add(Me.Lab_Time)
        Me.Controls.Add(Me.PB_Alarm)
        Me.Controls.Add(Me.Link_Website)
        Me.Controls.Add(Me.TB_Comment)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(250, 500)
        Me.Name = "TimeApp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TIME / ALARM - DESK-TIME Version 2021"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TB_Comment As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Link_Website As LinkLabel
    Friend WithEvents PB_Alarm As Button
    Friend WithEvents Lab_Time As Label
    Friend WithEvents Lab_Date As Label
    Friend WithEvents Lab_Weekday_2 As Label
    Friend WithEvents Lab_KW As Label
End Class
