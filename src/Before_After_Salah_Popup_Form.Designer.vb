<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Before_After_Salah_Popup_Form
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Before_After_Salah_Popup_Form))
        Me.Exit_Lbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Salah_Name_Lbl = New System.Windows.Forms.Label
        Me.Time_Left_Lbl = New System.Windows.Forms.Label
        Me.Check_4_Up_ChkBx = New System.Windows.Forms.CheckBox
        Me.Start_Time_TxtBx = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Exit_Lbl
        '
        Me.Exit_Lbl.AutoSize = True
        Me.Exit_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Exit_Lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Exit_Lbl.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Exit_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Exit_Lbl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Exit_Lbl.Location = New System.Drawing.Point(294, 7)
        Me.Exit_Lbl.Name = "Exit_Lbl"
        Me.Exit_Lbl.Size = New System.Drawing.Size(23, 22)
        Me.Exit_Lbl.TabIndex = 18
        Me.Exit_Lbl.Text = "X"
        Me.Exit_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Traditional Arabic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(48, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(86, 37)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "صَلاتِي أولاً"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = My.Resources.Resources.salaty_logo
        Me.PictureBox1.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(43, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Salah_Name_Lbl
        '
        Me.Salah_Name_Lbl.AutoSize = True
        Me.Salah_Name_Lbl.BackColor = System.Drawing.Color.White
        Me.Salah_Name_Lbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Salah_Name_Lbl.Font = New System.Drawing.Font("Traditional Arabic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Salah_Name_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Salah_Name_Lbl.Location = New System.Drawing.Point(90, 112)
        Me.Salah_Name_Lbl.Name = "Salah_Name_Lbl"
        Me.Salah_Name_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Salah_Name_Lbl.Size = New System.Drawing.Size(140, 37)
        Me.Salah_Name_Lbl.TabIndex = 25
        Me.Salah_Name_Lbl.Text = "حتى الصلاة القادمة"
        Me.Salah_Name_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Time_Left_Lbl
        '
        Me.Time_Left_Lbl.AutoSize = True
        Me.Time_Left_Lbl.BackColor = System.Drawing.Color.White
        Me.Time_Left_Lbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Time_Left_Lbl.Font = New System.Drawing.Font("Traditional Arabic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Time_Left_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Time_Left_Lbl.Location = New System.Drawing.Point(103, 63)
        Me.Time_Left_Lbl.Name = "Time_Left_Lbl"
        Me.Time_Left_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Time_Left_Lbl.Size = New System.Drawing.Size(114, 37)
        Me.Time_Left_Lbl.TabIndex = 26
        Me.Time_Left_Lbl.Text = "باقي من الوقت"
        Me.Time_Left_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_4_Up_ChkBx
        '
        Me.Check_4_Up_ChkBx.AutoSize = True
        Me.Check_4_Up_ChkBx.Location = New System.Drawing.Point(3, 153)
        Me.Check_4_Up_ChkBx.Name = "Check_4_Up_ChkBx"
        Me.Check_4_Up_ChkBx.Size = New System.Drawing.Size(80, 17)
        Me.Check_4_Up_ChkBx.TabIndex = 27
        Me.Check_4_Up_ChkBx.Text = "Check 4 Up"
        Me.Check_4_Up_ChkBx.UseVisualStyleBackColor = True
        Me.Check_4_Up_ChkBx.Visible = False
        '
        'Start_Time_TxtBx
        '
        Me.Start_Time_TxtBx.Location = New System.Drawing.Point(80, 153)
        Me.Start_Time_TxtBx.Name = "Start_Time_TxtBx"
        Me.Start_Time_TxtBx.Size = New System.Drawing.Size(100, 20)
        Me.Start_Time_TxtBx.TabIndex = 28
        Me.Start_Time_TxtBx.Visible = False
        '
        'Timer1
        '
        '
        'Before_After_Salah_Popup_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(320, 170)
        Me.Controls.Add(Me.Start_Time_TxtBx)
        Me.Controls.Add(Me.Check_4_Up_ChkBx)
        Me.Controls.Add(Me.Time_Left_Lbl)
        Me.Controls.Add(Me.Salah_Name_Lbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Exit_Lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Before_After_Salah_Popup_Form"
        Me.Text = "ADS_Form"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Exit_Lbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Salah_Name_Lbl As System.Windows.Forms.Label
    Friend WithEvents Time_Left_Lbl As System.Windows.Forms.Label
    Friend WithEvents Check_4_Up_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Start_Time_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
