<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notifier_Form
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
        Me.Timer_Prayer = New System.Windows.Forms.Timer(Me.components)
        Me.Next_Prayer_Lbl = New System.Windows.Forms.Label()
        Me.Prv_Prayer_Lbl = New System.Windows.Forms.Label()
        Me.Next_Prayer_Left_Lbl = New System.Windows.Forms.Label()
        Me.Prv_Prayer_Left_Lbl = New System.Windows.Forms.Label()
        Me.Hr = New System.Windows.Forms.Label()
        Me.Timer_Notifier = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Settings_Location = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Notification_Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Settings_Other = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hide_Circle = New System.Windows.Forms.ToolStripMenuItem()
        Me.CircleProgressBar = New prayer.CircleProgressBar()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_Prayer
        '
        '
        'Next_Prayer_Lbl
        '
        Me.Next_Prayer_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Next_Prayer_Lbl.BackColor = System.Drawing.Color.White
        Me.Next_Prayer_Lbl.Location = New System.Drawing.Point(41, 48)
        Me.Next_Prayer_Lbl.Name = "Next_Prayer_Lbl"
        Me.Next_Prayer_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Prayer_Lbl.Size = New System.Drawing.Size(66, 26)
        Me.Next_Prayer_Lbl.TabIndex = 1
        Me.Next_Prayer_Lbl.Text = "Next_Prayer_Lbl"
        Me.Next_Prayer_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Prv_Prayer_Lbl
        '
        Me.Prv_Prayer_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Prv_Prayer_Lbl.BackColor = System.Drawing.Color.White
        Me.Prv_Prayer_Lbl.Location = New System.Drawing.Point(28, 113)
        Me.Prv_Prayer_Lbl.Name = "Prv_Prayer_Lbl"
        Me.Prv_Prayer_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prv_Prayer_Lbl.Size = New System.Drawing.Size(96, 19)
        Me.Prv_Prayer_Lbl.TabIndex = 1
        Me.Prv_Prayer_Lbl.Text = "Prv_Prayer_Lbl"
        Me.Prv_Prayer_Lbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Next_Prayer_Left_Lbl
        '
        Me.Next_Prayer_Left_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Next_Prayer_Left_Lbl.BackColor = System.Drawing.Color.White
        Me.Next_Prayer_Left_Lbl.Location = New System.Drawing.Point(28, 77)
        Me.Next_Prayer_Left_Lbl.Name = "Next_Prayer_Left_Lbl"
        Me.Next_Prayer_Left_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Next_Prayer_Left_Lbl.Size = New System.Drawing.Size(96, 17)
        Me.Next_Prayer_Left_Lbl.TabIndex = 1
        Me.Next_Prayer_Left_Lbl.Text = "Next_Prayer_Left_Lbl"
        Me.Next_Prayer_Left_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Prv_Prayer_Left_Lbl
        '
        Me.Prv_Prayer_Left_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Prv_Prayer_Left_Lbl.BackColor = System.Drawing.Color.White
        Me.Prv_Prayer_Left_Lbl.Location = New System.Drawing.Point(44, 132)
        Me.Prv_Prayer_Left_Lbl.Name = "Prv_Prayer_Left_Lbl"
        Me.Prv_Prayer_Left_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prv_Prayer_Left_Lbl.Size = New System.Drawing.Size(63, 13)
        Me.Prv_Prayer_Left_Lbl.TabIndex = 1
        Me.Prv_Prayer_Left_Lbl.Text = "Prv_Prayer_Left_Lbl"
        Me.Prv_Prayer_Left_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Hr
        '
        Me.Hr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Hr.BackColor = System.Drawing.Color.White
        Me.Hr.Location = New System.Drawing.Point(24, 96)
        Me.Hr.Name = "Hr"
        Me.Hr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Hr.Size = New System.Drawing.Size(103, 17)
        Me.Hr.TabIndex = 1
        Me.Hr.Text = "Hr"
        Me.Hr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer_Notifier
        '
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Settings_Location, Me.ToolStripSeparator1, Me.Notification_Settings, Me.Settings_Other, Me.Hide_Circle})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 98)
        '
        'Settings_Location
        '
        Me.Settings_Location.Name = "Settings_Location"
        Me.Settings_Location.Size = New System.Drawing.Size(183, 22)
        Me.Settings_Location.Text = "ToolStripMenuItem1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'Notification_Settings
        '
        Me.Notification_Settings.Name = "Notification_Settings"
        Me.Notification_Settings.Size = New System.Drawing.Size(183, 22)
        Me.Notification_Settings.Text = "التنبيه"
        '
        'Settings_Other
        '
        Me.Settings_Other.Name = "Settings_Other"
        Me.Settings_Other.Size = New System.Drawing.Size(183, 22)
        Me.Settings_Other.Text = "اعدادات"
        '
        'Hide_Circle
        '
        Me.Hide_Circle.Name = "Hide_Circle"
        Me.Hide_Circle.Size = New System.Drawing.Size(183, 22)
        Me.Hide_Circle.Text = "إخفاء"
        '
        'CircleProgressBar
        '
        Me.CircleProgressBar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CircleProgressBar.BackColor = System.Drawing.Color.White
        Me.CircleProgressBar.Location = New System.Drawing.Point(6, 26)
        Me.CircleProgressBar.Name = "CircleProgressBar"
        Me.CircleProgressBar.Size = New System.Drawing.Size(140, 140)
        Me.CircleProgressBar.TabIndex = 0
        '
        'Notifier_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(164, 203)
        Me.Controls.Add(Me.Prv_Prayer_Left_Lbl)
        Me.Controls.Add(Me.Prv_Prayer_Lbl)
        Me.Controls.Add(Me.Hr)
        Me.Controls.Add(Me.Next_Prayer_Left_Lbl)
        Me.Controls.Add(Me.Next_Prayer_Lbl)
        Me.Controls.Add(Me.CircleProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Notifier_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Notifier"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CircleProgressBar As prayer.CircleProgressBar
    Friend WithEvents Timer_Prayer As System.Windows.Forms.Timer
    Friend WithEvents Next_Prayer_Lbl As System.Windows.Forms.Label
    Friend WithEvents Prv_Prayer_Lbl As System.Windows.Forms.Label
    Friend WithEvents Next_Prayer_Left_Lbl As System.Windows.Forms.Label
    Friend WithEvents Prv_Prayer_Left_Lbl As System.Windows.Forms.Label
    Friend WithEvents Hr As System.Windows.Forms.Label
    Friend WithEvents Timer_Notifier As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Notification_Settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Settings_Other As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Hide_Circle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Settings_Location As System.Windows.Forms.ToolStripMenuItem

End Class
