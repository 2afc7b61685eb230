<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings_Other_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings_Other_Form))
        Me.Startup_Windows_ChkBx = New System.Windows.Forms.CheckBox()
        Me.Enable_Notification_Circle_ChkBx = New System.Windows.Forms.CheckBox()
        Me.Notification_Circle_Location_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Enable_Glowing_Circle_Lbl = New System.Windows.Forms.Label()
        Me.Circle_Opacity_TrkBr = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Less_5Mins_Lbl = New System.Windows.Forms.Label()
        Me.Less_5Mins_Val_Lbl = New System.Windows.Forms.Label()
        Me.Less_15Mins_Val_Lbl = New System.Windows.Forms.Label()
        Me.Less_15Mins_Lbl = New System.Windows.Forms.Label()
        Me.Less_40Mins_Lbl = New System.Windows.Forms.Label()
        Me.Less_40Mins_Val_Lbl = New System.Windows.Forms.Label()
        Me.Default_XMins_Lbl = New System.Windows.Forms.Label()
        Me.Default_XMins_Val_Lbl = New System.Windows.Forms.Label()
        Me.Prayer_Mins_Tbl = New System.Windows.Forms.TableLayoutPanel()
        Me.Glowing_Circle_AT_NumUpDwn = New System.Windows.Forms.NumericUpDown()
        Me.Show_Do3aa_XMins_NumUpDwn = New System.Windows.Forms.NumericUpDown()
        Me.Enable_Show_Do3aa_ChkBx = New System.Windows.Forms.CheckBox()
        Me.Hide_With_Min_NumUpDwn = New System.Windows.Forms.NumericUpDown()
        Me.Hide_With_Lbl = New System.Windows.Forms.Label()
        Me.Save_Btn = New System.Windows.Forms.Button()
        CType(Me.Circle_Opacity_TrkBr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Prayer_Mins_Tbl.SuspendLayout()
        CType(Me.Glowing_Circle_AT_NumUpDwn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Show_Do3aa_XMins_NumUpDwn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hide_With_Min_NumUpDwn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Startup_Windows_ChkBx
        '
        Me.Startup_Windows_ChkBx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Startup_Windows_ChkBx.AutoSize = True
        Me.Startup_Windows_ChkBx.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Startup_Windows_ChkBx.Location = New System.Drawing.Point(360, 83)
        Me.Startup_Windows_ChkBx.Name = "Startup_Windows_ChkBx"
        Me.Startup_Windows_ChkBx.Size = New System.Drawing.Size(133, 17)
        Me.Startup_Windows_ChkBx.TabIndex = 12
        Me.Startup_Windows_ChkBx.Text = "التشغيل مع بدء الويندوز"
        Me.Startup_Windows_ChkBx.UseVisualStyleBackColor = True
        '
        'Enable_Notification_Circle_ChkBx
        '
        Me.Enable_Notification_Circle_ChkBx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Enable_Notification_Circle_ChkBx.AutoSize = True
        Me.Enable_Notification_Circle_ChkBx.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Enable_Notification_Circle_ChkBx.Location = New System.Drawing.Point(383, 106)
        Me.Enable_Notification_Circle_ChkBx.Name = "Enable_Notification_Circle_ChkBx"
        Me.Enable_Notification_Circle_ChkBx.Size = New System.Drawing.Size(110, 17)
        Me.Enable_Notification_Circle_ChkBx.TabIndex = 13
        Me.Enable_Notification_Circle_ChkBx.Text = "إظهار ساعة التنبيه"
        Me.Enable_Notification_Circle_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Enable_Notification_Circle_ChkBx.UseVisualStyleBackColor = True
        '
        'Notification_Circle_Location_CmbBx
        '
        Me.Notification_Circle_Location_CmbBx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Notification_Circle_Location_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Notification_Circle_Location_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Notification_Circle_Location_CmbBx.FormattingEnabled = True
        Me.Notification_Circle_Location_CmbBx.Items.AddRange(New Object() {"أعلى اليمين", "أسفل اليمين", "أعلى اليسار", "أسفل اليسار", "أعلى المنتصف"})
        Me.Notification_Circle_Location_CmbBx.Location = New System.Drawing.Point(293, 102)
        Me.Notification_Circle_Location_CmbBx.Name = "Notification_Circle_Location_CmbBx"
        Me.Notification_Circle_Location_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Notification_Circle_Location_CmbBx.Size = New System.Drawing.Size(86, 21)
        Me.Notification_Circle_Location_CmbBx.TabIndex = 11
        '
        'Enable_Glowing_Circle_Lbl
        '
        Me.Enable_Glowing_Circle_Lbl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Enable_Glowing_Circle_Lbl.AutoSize = True
        Me.Enable_Glowing_Circle_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Enable_Glowing_Circle_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Enable_Glowing_Circle_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Enable_Glowing_Circle_Lbl.Location = New System.Drawing.Point(270, 129)
        Me.Enable_Glowing_Circle_Lbl.Name = "Enable_Glowing_Circle_Lbl"
        Me.Enable_Glowing_Circle_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Enable_Glowing_Circle_Lbl.Size = New System.Drawing.Size(226, 16)
        Me.Enable_Glowing_Circle_Lbl.TabIndex = 4
        Me.Enable_Glowing_Circle_Lbl.Text = "تفعيل الوميض قبل وقت الصلاة بـ × دقيقة"
        Me.Enable_Glowing_Circle_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Circle_Opacity_TrkBr
        '
        Me.Circle_Opacity_TrkBr.LargeChange = 1
        Me.Circle_Opacity_TrkBr.Location = New System.Drawing.Point(224, 153)
        Me.Circle_Opacity_TrkBr.Name = "Circle_Opacity_TrkBr"
        Me.Circle_Opacity_TrkBr.Size = New System.Drawing.Size(145, 45)
        Me.Circle_Opacity_TrkBr.TabIndex = 16
        Me.Circle_Opacity_TrkBr.Value = 7
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(373, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(123, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "شفافية ساعة التنبيه"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Less_5Mins_Lbl
        '
        Me.Less_5Mins_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Less_5Mins_Lbl.AutoSize = True
        Me.Less_5Mins_Lbl.Location = New System.Drawing.Point(18, 14)
        Me.Less_5Mins_Lbl.Name = "Less_5Mins_Lbl"
        Me.Less_5Mins_Lbl.Size = New System.Drawing.Size(78, 13)
        Me.Less_5Mins_Lbl.TabIndex = 17
        Me.Less_5Mins_Lbl.Text = "أقل من 5 دقائق"
        '
        'Less_5Mins_Val_Lbl
        '
        Me.Less_5Mins_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Less_5Mins_Val_Lbl.AutoSize = True
        Me.Less_5Mins_Val_Lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Less_5Mins_Val_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Less_5Mins_Val_Lbl.Location = New System.Drawing.Point(23, 55)
        Me.Less_5Mins_Val_Lbl.Name = "Less_5Mins_Val_Lbl"
        Me.Less_5Mins_Val_Lbl.Size = New System.Drawing.Size(67, 13)
        Me.Less_5Mins_Val_Lbl.TabIndex = 18
        Me.Less_5Mins_Val_Lbl.Text = "__________"
        '
        'Less_15Mins_Val_Lbl
        '
        Me.Less_15Mins_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Less_15Mins_Val_Lbl.AutoSize = True
        Me.Less_15Mins_Val_Lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Less_15Mins_Val_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Less_15Mins_Val_Lbl.Location = New System.Drawing.Point(136, 55)
        Me.Less_15Mins_Val_Lbl.Name = "Less_15Mins_Val_Lbl"
        Me.Less_15Mins_Val_Lbl.Size = New System.Drawing.Size(67, 13)
        Me.Less_15Mins_Val_Lbl.TabIndex = 20
        Me.Less_15Mins_Val_Lbl.Text = "__________"
        '
        'Less_15Mins_Lbl
        '
        Me.Less_15Mins_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Less_15Mins_Lbl.AutoSize = True
        Me.Less_15Mins_Lbl.Location = New System.Drawing.Point(128, 14)
        Me.Less_15Mins_Lbl.Name = "Less_15Mins_Lbl"
        Me.Less_15Mins_Lbl.Size = New System.Drawing.Size(84, 13)
        Me.Less_15Mins_Lbl.TabIndex = 19
        Me.Less_15Mins_Lbl.Text = "أقل من 15 دقائق"
        '
        'Less_40Mins_Lbl
        '
        Me.Less_40Mins_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Less_40Mins_Lbl.AutoSize = True
        Me.Less_40Mins_Lbl.Location = New System.Drawing.Point(241, 14)
        Me.Less_40Mins_Lbl.Name = "Less_40Mins_Lbl"
        Me.Less_40Mins_Lbl.Size = New System.Drawing.Size(84, 13)
        Me.Less_40Mins_Lbl.TabIndex = 19
        Me.Less_40Mins_Lbl.Text = "أقل من 40 دقائق"
        '
        'Less_40Mins_Val_Lbl
        '
        Me.Less_40Mins_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Less_40Mins_Val_Lbl.AutoSize = True
        Me.Less_40Mins_Val_Lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Less_40Mins_Val_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Less_40Mins_Val_Lbl.Location = New System.Drawing.Point(249, 55)
        Me.Less_40Mins_Val_Lbl.Name = "Less_40Mins_Val_Lbl"
        Me.Less_40Mins_Val_Lbl.Size = New System.Drawing.Size(67, 13)
        Me.Less_40Mins_Val_Lbl.TabIndex = 20
        Me.Less_40Mins_Val_Lbl.Text = "__________"
        '
        'Default_XMins_Lbl
        '
        Me.Default_XMins_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Default_XMins_Lbl.AutoSize = True
        Me.Default_XMins_Lbl.Location = New System.Drawing.Point(343, 14)
        Me.Default_XMins_Lbl.Name = "Default_XMins_Lbl"
        Me.Default_XMins_Lbl.Size = New System.Drawing.Size(107, 13)
        Me.Default_XMins_Lbl.TabIndex = 19
        Me.Default_XMins_Lbl.Text = "لون دائرة ساعة التنبيه"
        '
        'Default_XMins_Val_Lbl
        '
        Me.Default_XMins_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Default_XMins_Val_Lbl.AutoSize = True
        Me.Default_XMins_Val_Lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Default_XMins_Val_Lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Default_XMins_Val_Lbl.Location = New System.Drawing.Point(363, 55)
        Me.Default_XMins_Val_Lbl.Name = "Default_XMins_Val_Lbl"
        Me.Default_XMins_Val_Lbl.Size = New System.Drawing.Size(67, 13)
        Me.Default_XMins_Val_Lbl.TabIndex = 20
        Me.Default_XMins_Val_Lbl.Text = "__________"
        '
        'Prayer_Mins_Tbl
        '
        Me.Prayer_Mins_Tbl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Prayer_Mins_Tbl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prayer_Mins_Tbl.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Prayer_Mins_Tbl.ColumnCount = 4
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Less_15Mins_Val_Lbl, 1, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Less_15Mins_Lbl, 1, 0)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Less_5Mins_Lbl, 0, 0)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Less_5Mins_Val_Lbl, 0, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Less_40Mins_Lbl, 2, 0)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Less_40Mins_Val_Lbl, 2, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Default_XMins_Lbl, 3, 0)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Default_XMins_Val_Lbl, 3, 1)
        Me.Prayer_Mins_Tbl.Location = New System.Drawing.Point(39, 199)
        Me.Prayer_Mins_Tbl.Name = "Prayer_Mins_Tbl"
        Me.Prayer_Mins_Tbl.RowCount = 2
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Prayer_Mins_Tbl.Size = New System.Drawing.Size(454, 83)
        Me.Prayer_Mins_Tbl.TabIndex = 22
        '
        'Glowing_Circle_AT_NumUpDwn
        '
        Me.Glowing_Circle_AT_NumUpDwn.Location = New System.Drawing.Point(199, 125)
        Me.Glowing_Circle_AT_NumUpDwn.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.Glowing_Circle_AT_NumUpDwn.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Glowing_Circle_AT_NumUpDwn.Name = "Glowing_Circle_AT_NumUpDwn"
        Me.Glowing_Circle_AT_NumUpDwn.Size = New System.Drawing.Size(52, 20)
        Me.Glowing_Circle_AT_NumUpDwn.TabIndex = 32
        Me.Glowing_Circle_AT_NumUpDwn.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Show_Do3aa_XMins_NumUpDwn
        '
        Me.Show_Do3aa_XMins_NumUpDwn.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.Show_Do3aa_XMins_NumUpDwn.Location = New System.Drawing.Point(224, 295)
        Me.Show_Do3aa_XMins_NumUpDwn.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.Show_Do3aa_XMins_NumUpDwn.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Show_Do3aa_XMins_NumUpDwn.Name = "Show_Do3aa_XMins_NumUpDwn"
        Me.Show_Do3aa_XMins_NumUpDwn.Size = New System.Drawing.Size(61, 20)
        Me.Show_Do3aa_XMins_NumUpDwn.TabIndex = 33
        Me.Show_Do3aa_XMins_NumUpDwn.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Enable_Show_Do3aa_ChkBx
        '
        Me.Enable_Show_Do3aa_ChkBx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Enable_Show_Do3aa_ChkBx.AutoSize = True
        Me.Enable_Show_Do3aa_ChkBx.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Enable_Show_Do3aa_ChkBx.Location = New System.Drawing.Point(298, 298)
        Me.Enable_Show_Do3aa_ChkBx.Name = "Enable_Show_Do3aa_ChkBx"
        Me.Enable_Show_Do3aa_ChkBx.Size = New System.Drawing.Size(195, 17)
        Me.Enable_Show_Do3aa_ChkBx.TabIndex = 34
        Me.Enable_Show_Do3aa_ChkBx.Text = "اظهار أدعية وأذكار ونصائح كل × دقيقة"
        Me.Enable_Show_Do3aa_ChkBx.UseVisualStyleBackColor = True
        '
        'Hide_With_Min_NumUpDwn
        '
        Me.Hide_With_Min_NumUpDwn.Location = New System.Drawing.Point(224, 321)
        Me.Hide_With_Min_NumUpDwn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Hide_With_Min_NumUpDwn.Name = "Hide_With_Min_NumUpDwn"
        Me.Hide_With_Min_NumUpDwn.Size = New System.Drawing.Size(61, 20)
        Me.Hide_With_Min_NumUpDwn.TabIndex = 35
        Me.Hide_With_Min_NumUpDwn.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Hide_With_Lbl
        '
        Me.Hide_With_Lbl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Hide_With_Lbl.AutoSize = True
        Me.Hide_With_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Hide_With_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Hide_With_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Hide_With_Lbl.Location = New System.Drawing.Point(298, 321)
        Me.Hide_With_Lbl.Name = "Hide_With_Lbl"
        Me.Hide_With_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Hide_With_Lbl.Size = New System.Drawing.Size(122, 16)
        Me.Hide_With_Lbl.TabIndex = 36
        Me.Hide_With_Lbl.Text = "وإخفاءها بعد × دقيقة"
        Me.Hide_With_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Save_Btn
        '
        Me.Save_Btn.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Save_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Save_Btn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Btn.Image = CType(resources.GetObject("Save_Btn.Image"), System.Drawing.Image)
        Me.Save_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_Btn.Location = New System.Drawing.Point(39, 71)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(78, 29)
        Me.Save_Btn.TabIndex = 31
        Me.Save_Btn.Text = "حفظ"
        Me.Save_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_Btn.UseVisualStyleBackColor = False
        '
        'Settings_Other_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.Hide_With_Lbl)
        Me.Controls.Add(Me.Hide_With_Min_NumUpDwn)
        Me.Controls.Add(Me.Enable_Show_Do3aa_ChkBx)
        Me.Controls.Add(Me.Show_Do3aa_XMins_NumUpDwn)
        Me.Controls.Add(Me.Glowing_Circle_AT_NumUpDwn)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.Prayer_Mins_Tbl)
        Me.Controls.Add(Me.Circle_Opacity_TrkBr)
        Me.Controls.Add(Me.Enable_Notification_Circle_ChkBx)
        Me.Controls.Add(Me.Startup_Windows_ChkBx)
        Me.Controls.Add(Me.Enable_Glowing_Circle_Lbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Notification_Circle_Location_CmbBx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Settings_Other_Form"
        Me.Text = "Settings_Form"
        CType(Me.Circle_Opacity_TrkBr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Prayer_Mins_Tbl.ResumeLayout(False)
        Me.Prayer_Mins_Tbl.PerformLayout()
        CType(Me.Glowing_Circle_AT_NumUpDwn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Show_Do3aa_XMins_NumUpDwn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hide_With_Min_NumUpDwn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Startup_Windows_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Enable_Notification_Circle_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Notification_Circle_Location_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Enable_Glowing_Circle_Lbl As System.Windows.Forms.Label
    Friend WithEvents Circle_Opacity_TrkBr As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Less_5Mins_Lbl As System.Windows.Forms.Label
    Friend WithEvents Less_5Mins_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Less_15Mins_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Less_15Mins_Lbl As System.Windows.Forms.Label
    Friend WithEvents Less_40Mins_Lbl As System.Windows.Forms.Label
    Friend WithEvents Less_40Mins_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Default_XMins_Lbl As System.Windows.Forms.Label
    Friend WithEvents Default_XMins_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Prayer_Mins_Tbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents Glowing_Circle_AT_NumUpDwn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Show_Do3aa_XMins_NumUpDwn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Enable_Show_Do3aa_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Hide_With_Min_NumUpDwn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hide_With_Lbl As System.Windows.Forms.Label
End Class
