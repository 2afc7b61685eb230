<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ADS_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ADS_Form))
        Me.ADS_MSG_Lbl = New System.Windows.Forms.Label()
        Me.Exit_Lbl = New System.Windows.Forms.Label()
        Me.Details_Btn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Download_Url_TxtBx = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ADS_MSG_Lbl
        '
        Me.ADS_MSG_Lbl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ADS_MSG_Lbl.Font = New System.Drawing.Font("Traditional Arabic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ADS_MSG_Lbl.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ADS_MSG_Lbl.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.ADS_MSG_Lbl.Location = New System.Drawing.Point(9, 47)
        Me.ADS_MSG_Lbl.Name = "ADS_MSG_Lbl"
        Me.ADS_MSG_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ADS_MSG_Lbl.Size = New System.Drawing.Size(299, 66)
        Me.ADS_MSG_Lbl.TabIndex = 20
        Me.ADS_MSG_Lbl.Text = "ADS_MSG_Lbl"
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
        'Details_Btn
        '
        Me.Details_Btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Details_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Details_Btn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Details_Btn.FlatAppearance.BorderSize = 0
        Me.Details_Btn.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Details_Btn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Details_Btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Details_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Details_Btn.Font = New System.Drawing.Font("Traditional Arabic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Details_Btn.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Details_Btn.Image = My.Resources.Resources.Download_24
        Me.Details_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Details_Btn.Location = New System.Drawing.Point(3, 116)
        Me.Details_Btn.Name = "Details_Btn"
        Me.Details_Btn.Size = New System.Drawing.Size(134, 49)
        Me.Details_Btn.TabIndex = 22
        Me.Details_Btn.Text = "تفاصيل"
        Me.Details_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Details_Btn.UseVisualStyleBackColor = False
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
        'Download_Url_TxtBx
        '
        Me.Download_Url_TxtBx.Location = New System.Drawing.Point(164, 145)
        Me.Download_Url_TxtBx.Name = "Download_Url_TxtBx"
        Me.Download_Url_TxtBx.Size = New System.Drawing.Size(138, 20)
        Me.Download_Url_TxtBx.TabIndex = 26
        Me.Download_Url_TxtBx.Visible = False
        '
        'ADS_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(320, 170)
        Me.Controls.Add(Me.Download_Url_TxtBx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Details_Btn)
        Me.Controls.Add(Me.ADS_MSG_Lbl)
        Me.Controls.Add(Me.Exit_Lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ADS_Form"
        Me.Text = "ADS_Form"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ADS_MSG_Lbl As System.Windows.Forms.Label
    Friend WithEvents Exit_Lbl As System.Windows.Forms.Label
    Friend WithEvents Details_Btn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Download_Url_TxtBx As System.Windows.Forms.TextBox
End Class
