<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Form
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
        Me.Main_Pnl = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'Main_Pnl
        '
        Me.Main_Pnl.AutoScroll = True
        Me.Main_Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main_Pnl.Location = New System.Drawing.Point(0, 0)
        Me.Main_Pnl.Name = "Main_Pnl"
        Me.Main_Pnl.Size = New System.Drawing.Size(560, 400)
        Me.Main_Pnl.TabIndex = 0
        '
        'Main_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.Main_Pnl)
        Me.Name = "Main_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main_Form"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Main_Pnl As System.Windows.Forms.Panel
End Class
