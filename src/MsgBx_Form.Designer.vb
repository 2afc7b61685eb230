<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MsgBx_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        Catch ex As Exception
            Me.Close()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MsgBx_Form))
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Message_Lbl = New System.Windows.Forms.Label()
        Me.Exit_Lbl = New System.Windows.Forms.Label()
        Me.Hide_Within_Lbl = New System.Windows.Forms.Label()
        Me.Pause_ChkBx = New System.Windows.Forms.CheckBox()
        Me.Right_Click = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Copy_Btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Support_Btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Right_Click.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        '
        'Message_Lbl
        '
        Me.Message_Lbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Message_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Message_Lbl.Font = New System.Drawing.Font("Traditional Arabic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Message_Lbl.ForeColor = System.Drawing.SystemColors.Window
        Me.Message_Lbl.Location = New System.Drawing.Point(2, 10)
        Me.Message_Lbl.Name = "Message_Lbl"
        Me.Message_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Message_Lbl.Size = New System.Drawing.Size(309, 149)
        Me.Message_Lbl.TabIndex = 0
        Me.Message_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Exit_Lbl
        '
        Me.Exit_Lbl.AutoSize = True
        Me.Exit_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Exit_Lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Exit_Lbl.Font = New System.Drawing.Font("Arial", 12.25!)
        Me.Exit_Lbl.ForeColor = System.Drawing.Color.White
        Me.Exit_Lbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Exit_Lbl.Location = New System.Drawing.Point(2, 6)
        Me.Exit_Lbl.Name = "Exit_Lbl"
        Me.Exit_Lbl.Size = New System.Drawing.Size(20, 19)
        Me.Exit_Lbl.TabIndex = 9
        Me.Exit_Lbl.Text = "X"
        Me.Exit_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Exit_Lbl.Visible = False
        '
        'Hide_Within_Lbl
        '
        Me.Hide_Within_Lbl.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Hide_Within_Lbl.AutoSize = True
        Me.Hide_Within_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Hide_Within_Lbl.Location = New System.Drawing.Point(65, 159)
        Me.Hide_Within_Lbl.Name = "Hide_Within_Lbl"
        Me.Hide_Within_Lbl.Size = New System.Drawing.Size(70, 13)
        Me.Hide_Within_Lbl.TabIndex = 10
        Me.Hide_Within_Lbl.Text = "Hide_With_in"
        '
        'Pause_ChkBx
        '
        Me.Pause_ChkBx.AutoSize = True
        Me.Pause_ChkBx.BackColor = System.Drawing.Color.Transparent
        Me.Pause_ChkBx.Location = New System.Drawing.Point(4, 158)
        Me.Pause_ChkBx.Name = "Pause_ChkBx"
        Me.Pause_ChkBx.Size = New System.Drawing.Size(55, 17)
        Me.Pause_ChkBx.TabIndex = 11
        Me.Pause_ChkBx.Text = "Pause"
        Me.Pause_ChkBx.UseVisualStyleBackColor = False
        '
        'Right_Click
        '
        Me.Right_Click.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Copy_Btn, Me.Support_Btn})
        Me.Right_Click.Name = "Right_Click"
        Me.Right_Click.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Right_Click.Size = New System.Drawing.Size(153, 70)
        '
        'Copy_Btn
        '
        Me.Copy_Btn.Name = "Copy_Btn"
        Me.Copy_Btn.Size = New System.Drawing.Size(152, 22)
        Me.Copy_Btn.Text = "نسخ"
        Me.Copy_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Support_Btn
        '
        Me.Support_Btn.Name = "Support_Btn"
        Me.Support_Btn.Size = New System.Drawing.Size(152, 22)
        Me.Support_Btn.Text = "الدعم الفنى"
        Me.Support_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Traditional Arabic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(229, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(54, 23)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "صَلاتِي أولاً"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = My.Resources.Resources.salaty_logo
        Me.PictureBox1.Location = New System.Drawing.Point(287, 153)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'MsgBx_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.blue_Back
        Me.ClientSize = New System.Drawing.Size(320, 180)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Exit_Lbl)
        Me.Controls.Add(Me.Pause_ChkBx)
        Me.Controls.Add(Me.Hide_Within_Lbl)
        Me.Controls.Add(Me.Message_Lbl)
        Me.ForeColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MsgBx_Form"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Right_Click.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Exit_Lbl As System.Windows.Forms.Label
    Friend WithEvents Message_Lbl As System.Windows.Forms.Label
    Friend WithEvents Hide_Within_Lbl As System.Windows.Forms.Label
    Friend WithEvents Pause_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Right_Click As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Copy_Btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Support_Btn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
