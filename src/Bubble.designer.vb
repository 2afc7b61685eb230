<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bubble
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bubble))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Fix = New System.Windows.Forms.ToolStripMenuItem()
        Me.Other_App = New System.Windows.Forms.ToolStripMenuItem()
        Me.Radio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Show_Notifier_Form = New System.Windows.Forms.ToolStripMenuItem()
        Me.Show_Do3aa = New System.Windows.Forms.ToolStripMenuItem()
        Me.Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Alarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Others_Alarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Change_City = New System.Windows.Forms.ToolStripMenuItem()
        Me.Close_Form = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Fix, Me.Other_App, Me.Radio, Me.ToolStripSeparator1, Me.Show_Notifier_Form, Me.Show_Do3aa, Me.Settings, Me.Change_City, Me.Close_Form})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(166, 208)
        '
        'Fix
        '
        Me.Fix.Name = "Fix"
        Me.Fix.Size = New System.Drawing.Size(165, 22)
        Me.Fix.Text = "اعادة ظبط البرنامج"
        '
        'Other_App
        '
        Me.Other_App.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Other_App.Name = "Other_App"
        Me.Other_App.Size = New System.Drawing.Size(165, 22)
        Me.Other_App.Text = "تطبيقات اخري"
        '
        'Radio
        '
        Me.Radio.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Radio.Name = "Radio"
        Me.Radio.Size = New System.Drawing.Size(165, 22)
        Me.Radio.Text = "تشغيل الراديو"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(162, 6)
        '
        'Show_Notifier_Form
        '
        Me.Show_Notifier_Form.Name = "Show_Notifier_Form"
        Me.Show_Notifier_Form.Size = New System.Drawing.Size(165, 22)
        Me.Show_Notifier_Form.Text = "اظهر ساعة التنبيه"
        '
        'Show_Do3aa
        '
        Me.Show_Do3aa.Name = "Show_Do3aa"
        Me.Show_Do3aa.Size = New System.Drawing.Size(165, 22)
        Me.Show_Do3aa.Text = "اظهر دعاء"
        '
        'Settings
        '
        Me.Settings.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Settings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Alarm, Me.Others_Alarm})
        Me.Settings.Name = "Settings"
        Me.Settings.Size = New System.Drawing.Size(165, 22)
        Me.Settings.Text = "اعدادات"
        '
        'Alarm
        '
        Me.Alarm.Name = "Alarm"
        Me.Alarm.Size = New System.Drawing.Size(103, 22)
        Me.Alarm.Text = "التنبيه"
        '
        'Others_Alarm
        '
        Me.Others_Alarm.Name = "Others_Alarm"
        Me.Others_Alarm.Size = New System.Drawing.Size(103, 22)
        Me.Others_Alarm.Text = "أخري"
        '
        'Change_City
        '
        Me.Change_City.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Change_City.Name = "Change_City"
        Me.Change_City.Size = New System.Drawing.Size(165, 22)
        Me.Change_City.Text = "تعديل المدينة"
        '
        'Close_Form
        '
        Me.Close_Form.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Close_Form.Name = "Close_Form"
        Me.Close_Form.Size = New System.Drawing.Size(165, 22)
        Me.Close_Form.Text = "إغلاق البرنامج"
        '
        'Timer1
        '
        '
        'BackgroundWorker1
        '
        '
        'Bubble
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(112, 101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Bubble"
        Me.ShowInTaskbar = False
        Me.Text = "Bubble"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Change_City As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Close_Form As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Alarm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Others_Alarm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Other_App As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Radio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Show_Notifier_Form As ToolStripMenuItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Show_Do3aa As ToolStripMenuItem
    Friend WithEvents Fix As ToolStripMenuItem
End Class
