<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Salah_Now_Screen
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
    Me.Azan_name_Now_Lbl = New System.Windows.Forms.Label()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Athan_Phrase_PicBx = New System.Windows.Forms.PictureBox()
    Me.Ornament1_PicBx = New System.Windows.Forms.PictureBox()
    Me.Ornament2_PicBx = New System.Windows.Forms.PictureBox()
    CType(Me.Athan_Phrase_PicBx, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Ornament1_PicBx, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Ornament2_PicBx, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Azan_name_Now_Lbl
    '
    Me.Azan_name_Now_Lbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Azan_name_Now_Lbl.AutoSize = True
    Me.Azan_name_Now_Lbl.BackColor = System.Drawing.Color.Transparent
    Me.Azan_name_Now_Lbl.Font = New System.Drawing.Font("Andalus", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.Azan_name_Now_Lbl.ForeColor = System.Drawing.SystemColors.Highlight
    Me.Azan_name_Now_Lbl.Location = New System.Drawing.Point(12, 0)
    Me.Azan_name_Now_Lbl.Name = "Azan_name_Now_Lbl"
    Me.Azan_name_Now_Lbl.Size = New System.Drawing.Size(71, 38)
    Me.Azan_name_Now_Lbl.TabIndex = 0
    Me.Azan_name_Now_Lbl.Text = "Azan"
    Me.Azan_name_Now_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Ornament1_PicBx
    '
    Me.Ornament1_PicBx.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Ornament1_PicBx.BackColor = System.Drawing.Color.Transparent
    Me.Ornament1_PicBx.Image = My.Resources.Resources.ornaments2
    Me.Ornament1_PicBx.Location = New System.Drawing.Point(0, 0)
    Me.Ornament1_PicBx.Name = "Ornament1_PicBx"
    Me.Ornament1_PicBx.Size = New System.Drawing.Size(10, 35)
    Me.Ornament1_PicBx.TabIndex = 1
    Me.Ornament1_PicBx.TabStop = False
    '
    'Ornament2_PicBx
    '
    Me.Ornament2_PicBx.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Ornament2_PicBx.BackColor = System.Drawing.Color.Transparent
    Me.Ornament2_PicBx.Image = My.Resources.Resources.ornaments2
    Me.Ornament2_PicBx.Location = New System.Drawing.Point(0, 28)
    Me.Ornament2_PicBx.Name = "Ornament2_PicBx"
    Me.Ornament2_PicBx.Size = New System.Drawing.Size(10, 25)
    Me.Ornament2_PicBx.TabIndex = 2
    Me.Ornament2_PicBx.TabStop = False
    '
    'Salah_Now_Screen
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.ClientSize = New System.Drawing.Size(80, 61)
    Me.Controls.Add(Me.Athan_Phrase_PicBx)
    Me.Controls.Add(Me.Azan_name_Now_Lbl)
    Me.Controls.Add(Me.Ornament1_PicBx)
    Me.Controls.Add(Me.Ornament2_PicBx)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.ImeMode = System.Windows.Forms.ImeMode.Katakana
    Me.Name = "Salah_Now_Screen"
    Me.Text = "Salah_Now_Screen"
    Me.TransparencyKey = System.Drawing.SystemColors.Control
    CType(Me.Athan_Phrase_PicBx, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Ornament1_PicBx, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Ornament2_PicBx, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Azan_name_Now_Lbl As System.Windows.Forms.Label
  Friend WithEvents Ornament1_PicBx As System.Windows.Forms.PictureBox
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Ornament2_PicBx As System.Windows.Forms.PictureBox
  Friend WithEvents Athan_Phrase_PicBx As System.Windows.Forms.PictureBox
End Class
