<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings_Prayer_Mins_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings_Prayer_Mins_Form))
        Me.Isha_Lbl = New System.Windows.Forms.Label()
        Me.Maghrib_Lbl = New System.Windows.Forms.Label()
        Me.Fajr_Lbl = New System.Windows.Forms.Label()
        Me.Asr_Lbl = New System.Windows.Forms.Label()
        Me.Dhuhr_Lbl = New System.Windows.Forms.Label()
        Me.Sunrise_Lbl = New System.Windows.Forms.Label()
        Me.Prayer_Mins_Tbl = New System.Windows.Forms.TableLayoutPanel()
        Me.Before_Fajr_CmbBx = New System.Windows.Forms.ComboBox()
        Me.At_Prayer_Lbl = New System.Windows.Forms.Label()
        Me.After_Prayer_Lbl = New System.Windows.Forms.Label()
        Me.At_Fajr_ChkBx = New System.Windows.Forms.CheckBox()
        Me.At_Sunrise_ChkBx = New System.Windows.Forms.CheckBox()
        Me.At_Dhuhr_ChkBx = New System.Windows.Forms.CheckBox()
        Me.At_Asr_ChkBx = New System.Windows.Forms.CheckBox()
        Me.At_Maghrib_ChkBx = New System.Windows.Forms.CheckBox()
        Me.At_Isha_ChkBx = New System.Windows.Forms.CheckBox()
        Me.Before_Sunrise_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Before_Dhuhr_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Before_Asr_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Before_Maghrib_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Before_Isha_CmbBx = New System.Windows.Forms.ComboBox()
        Me.After_Fajr_CmbBx = New System.Windows.Forms.ComboBox()
        Me.After_Sunrise_CmbBx = New System.Windows.Forms.ComboBox()
        Me.After_Dhuhr_CmbBx = New System.Windows.Forms.ComboBox()
        Me.After_Asr_CmbBx = New System.Windows.Forms.ComboBox()
        Me.After_Maghrib_CmbBx = New System.Windows.Forms.ComboBox()
        Me.After_Isha_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Before_Prayer_Lbl = New System.Windows.Forms.Label()
        Me.Notification_Table_Lbl = New System.Windows.Forms.Label()
        Me.Azan_Snd_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Azan_Snd_Lbl = New System.Windows.Forms.Label()
        Me.Athan_Volume_UpDwn = New System.Windows.Forms.NumericUpDown()
        Me.Athan_Design_CmbBx = New System.Windows.Forms.ComboBox()
        Me.Athan_Design_Lbl = New System.Windows.Forms.Label()
        Me.Athan_Test_Btn = New System.Windows.Forms.Button()
        Me.Play_Athan_Btn = New System.Windows.Forms.Button()
        Me.Save_Btn = New System.Windows.Forms.Button()
        Me.Prayer_Mins_Tbl.SuspendLayout()
        CType(Me.Athan_Volume_UpDwn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Isha_Lbl
        '
        Me.Isha_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Isha_Lbl.AutoSize = True
        Me.Isha_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Isha_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Isha_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Isha_Lbl.Location = New System.Drawing.Point(351, 171)
        Me.Isha_Lbl.Name = "Isha_Lbl"
        Me.Isha_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Isha_Lbl.Size = New System.Drawing.Size(44, 16)
        Me.Isha_Lbl.TabIndex = 7
        Me.Isha_Lbl.Text = "العشاء"
        Me.Isha_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Maghrib_Lbl
        '
        Me.Maghrib_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Maghrib_Lbl.AutoSize = True
        Me.Maghrib_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Maghrib_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Maghrib_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Maghrib_Lbl.Location = New System.Drawing.Point(350, 141)
        Me.Maghrib_Lbl.Name = "Maghrib_Lbl"
        Me.Maghrib_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Maghrib_Lbl.Size = New System.Drawing.Size(45, 16)
        Me.Maghrib_Lbl.TabIndex = 8
        Me.Maghrib_Lbl.Text = "المغرب"
        Me.Maghrib_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Fajr_Lbl
        '
        Me.Fajr_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Fajr_Lbl.AutoSize = True
        Me.Fajr_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Fajr_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Fajr_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Fajr_Lbl.Location = New System.Drawing.Point(355, 33)
        Me.Fajr_Lbl.Name = "Fajr_Lbl"
        Me.Fajr_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Fajr_Lbl.Size = New System.Drawing.Size(36, 16)
        Me.Fajr_Lbl.TabIndex = 4
        Me.Fajr_Lbl.Text = "الفجر"
        Me.Fajr_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Asr_Lbl
        '
        Me.Asr_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Asr_Lbl.AutoSize = True
        Me.Asr_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Asr_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Asr_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Asr_Lbl.Location = New System.Drawing.Point(355, 114)
        Me.Asr_Lbl.Name = "Asr_Lbl"
        Me.Asr_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Asr_Lbl.Size = New System.Drawing.Size(36, 16)
        Me.Asr_Lbl.TabIndex = 6
        Me.Asr_Lbl.Text = "العصر"
        Me.Asr_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dhuhr_Lbl
        '
        Me.Dhuhr_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Dhuhr_Lbl.AutoSize = True
        Me.Dhuhr_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Dhuhr_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Dhuhr_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Dhuhr_Lbl.Location = New System.Drawing.Point(355, 87)
        Me.Dhuhr_Lbl.Name = "Dhuhr_Lbl"
        Me.Dhuhr_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Dhuhr_Lbl.Size = New System.Drawing.Size(36, 16)
        Me.Dhuhr_Lbl.TabIndex = 9
        Me.Dhuhr_Lbl.Text = "الظهر"
        Me.Dhuhr_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sunrise_Lbl
        '
        Me.Sunrise_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Sunrise_Lbl.AutoSize = True
        Me.Sunrise_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Sunrise_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Sunrise_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Sunrise_Lbl.Location = New System.Drawing.Point(348, 60)
        Me.Sunrise_Lbl.Name = "Sunrise_Lbl"
        Me.Sunrise_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Sunrise_Lbl.Size = New System.Drawing.Size(50, 16)
        Me.Sunrise_Lbl.TabIndex = 5
        Me.Sunrise_Lbl.Text = "الشروق"
        Me.Sunrise_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Prayer_Mins_Tbl
        '
        Me.Prayer_Mins_Tbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Prayer_Mins_Tbl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prayer_Mins_Tbl.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Prayer_Mins_Tbl.ColumnCount = 4
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Fajr_Lbl, 3, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Fajr_CmbBx, 1, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Isha_Lbl, 3, 6)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Sunrise_Lbl, 3, 2)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Maghrib_Lbl, 3, 5)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Asr_Lbl, 3, 4)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Dhuhr_Lbl, 3, 3)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Prayer_Lbl, 2, 0)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Prayer_Lbl, 0, 0)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Fajr_ChkBx, 2, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Sunrise_ChkBx, 2, 2)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Dhuhr_ChkBx, 2, 3)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Asr_ChkBx, 2, 4)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Maghrib_ChkBx, 2, 5)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.At_Isha_ChkBx, 2, 6)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Sunrise_CmbBx, 1, 2)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Dhuhr_CmbBx, 1, 3)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Asr_CmbBx, 1, 4)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Maghrib_CmbBx, 1, 5)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Isha_CmbBx, 1, 6)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Fajr_CmbBx, 0, 1)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Sunrise_CmbBx, 0, 2)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Dhuhr_CmbBx, 0, 3)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Asr_CmbBx, 0, 4)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Maghrib_CmbBx, 0, 5)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.After_Isha_CmbBx, 0, 6)
        Me.Prayer_Mins_Tbl.Controls.Add(Me.Before_Prayer_Lbl, 1, 0)
        Me.Prayer_Mins_Tbl.Location = New System.Drawing.Point(65, 149)
        Me.Prayer_Mins_Tbl.Name = "Prayer_Mins_Tbl"
        Me.Prayer_Mins_Tbl.RowCount = 7
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.Prayer_Mins_Tbl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Prayer_Mins_Tbl.Size = New System.Drawing.Size(428, 197)
        Me.Prayer_Mins_Tbl.TabIndex = 10
        '
        'Before_Fajr_CmbBx
        '
        Me.Before_Fajr_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Fajr_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Before_Fajr_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Before_Fajr_CmbBx.FormattingEnabled = True
        Me.Before_Fajr_CmbBx.Location = New System.Drawing.Point(130, 31)
        Me.Before_Fajr_CmbBx.Name = "Before_Fajr_CmbBx"
        Me.Before_Fajr_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Fajr_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.Before_Fajr_CmbBx.TabIndex = 11
        '
        'At_Prayer_Lbl
        '
        Me.At_Prayer_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Prayer_Lbl.AutoSize = True
        Me.At_Prayer_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.At_Prayer_Lbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.At_Prayer_Lbl.ForeColor = System.Drawing.Color.Black
        Me.At_Prayer_Lbl.Location = New System.Drawing.Point(231, 7)
        Me.At_Prayer_Lbl.Name = "At_Prayer_Lbl"
        Me.At_Prayer_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.At_Prayer_Lbl.Size = New System.Drawing.Size(68, 14)
        Me.At_Prayer_Lbl.TabIndex = 4
        Me.At_Prayer_Lbl.Text = "دخول الصلاة"
        Me.At_Prayer_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'After_Prayer_Lbl
        '
        Me.After_Prayer_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Prayer_Lbl.AutoSize = True
        Me.After_Prayer_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.After_Prayer_Lbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.After_Prayer_Lbl.ForeColor = System.Drawing.Color.Black
        Me.After_Prayer_Lbl.Location = New System.Drawing.Point(25, 7)
        Me.After_Prayer_Lbl.Name = "After_Prayer_Lbl"
        Me.After_Prayer_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Prayer_Lbl.Size = New System.Drawing.Size(57, 14)
        Me.After_Prayer_Lbl.TabIndex = 11
        Me.After_Prayer_Lbl.Text = "بعد الصلاة"
        Me.After_Prayer_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'At_Fajr_ChkBx
        '
        Me.At_Fajr_ChkBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Fajr_ChkBx.AutoSize = True
        Me.At_Fajr_ChkBx.Checked = True
        Me.At_Fajr_ChkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.At_Fajr_ChkBx.Location = New System.Drawing.Point(258, 34)
        Me.At_Fajr_ChkBx.Name = "At_Fajr_ChkBx"
        Me.At_Fajr_ChkBx.Size = New System.Drawing.Size(15, 14)
        Me.At_Fajr_ChkBx.TabIndex = 10
        Me.At_Fajr_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.At_Fajr_ChkBx.UseVisualStyleBackColor = True
        '
        'At_Sunrise_ChkBx
        '
        Me.At_Sunrise_ChkBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Sunrise_ChkBx.AutoSize = True
        Me.At_Sunrise_ChkBx.Checked = True
        Me.At_Sunrise_ChkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.At_Sunrise_ChkBx.Location = New System.Drawing.Point(258, 61)
        Me.At_Sunrise_ChkBx.Name = "At_Sunrise_ChkBx"
        Me.At_Sunrise_ChkBx.Size = New System.Drawing.Size(15, 14)
        Me.At_Sunrise_ChkBx.TabIndex = 10
        Me.At_Sunrise_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.At_Sunrise_ChkBx.UseVisualStyleBackColor = True
        '
        'At_Dhuhr_ChkBx
        '
        Me.At_Dhuhr_ChkBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Dhuhr_ChkBx.AutoSize = True
        Me.At_Dhuhr_ChkBx.Checked = True
        Me.At_Dhuhr_ChkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.At_Dhuhr_ChkBx.Location = New System.Drawing.Point(258, 88)
        Me.At_Dhuhr_ChkBx.Name = "At_Dhuhr_ChkBx"
        Me.At_Dhuhr_ChkBx.Size = New System.Drawing.Size(15, 14)
        Me.At_Dhuhr_ChkBx.TabIndex = 10
        Me.At_Dhuhr_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.At_Dhuhr_ChkBx.UseVisualStyleBackColor = True
        '
        'At_Asr_ChkBx
        '
        Me.At_Asr_ChkBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Asr_ChkBx.AutoSize = True
        Me.At_Asr_ChkBx.Checked = True
        Me.At_Asr_ChkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.At_Asr_ChkBx.Location = New System.Drawing.Point(258, 115)
        Me.At_Asr_ChkBx.Name = "At_Asr_ChkBx"
        Me.At_Asr_ChkBx.Size = New System.Drawing.Size(15, 14)
        Me.At_Asr_ChkBx.TabIndex = 10
        Me.At_Asr_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.At_Asr_ChkBx.UseVisualStyleBackColor = True
        '
        'At_Maghrib_ChkBx
        '
        Me.At_Maghrib_ChkBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Maghrib_ChkBx.AutoSize = True
        Me.At_Maghrib_ChkBx.Checked = True
        Me.At_Maghrib_ChkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.At_Maghrib_ChkBx.Location = New System.Drawing.Point(258, 142)
        Me.At_Maghrib_ChkBx.Name = "At_Maghrib_ChkBx"
        Me.At_Maghrib_ChkBx.Size = New System.Drawing.Size(15, 14)
        Me.At_Maghrib_ChkBx.TabIndex = 10
        Me.At_Maghrib_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.At_Maghrib_ChkBx.UseVisualStyleBackColor = True
        '
        'At_Isha_ChkBx
        '
        Me.At_Isha_ChkBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.At_Isha_ChkBx.AutoSize = True
        Me.At_Isha_ChkBx.Checked = True
        Me.At_Isha_ChkBx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.At_Isha_ChkBx.Location = New System.Drawing.Point(258, 172)
        Me.At_Isha_ChkBx.Name = "At_Isha_ChkBx"
        Me.At_Isha_ChkBx.Size = New System.Drawing.Size(15, 14)
        Me.At_Isha_ChkBx.TabIndex = 10
        Me.At_Isha_ChkBx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.At_Isha_ChkBx.UseVisualStyleBackColor = True
        '
        'Before_Sunrise_CmbBx
        '
        Me.Before_Sunrise_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Sunrise_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Before_Sunrise_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Before_Sunrise_CmbBx.FormattingEnabled = True
        Me.Before_Sunrise_CmbBx.Location = New System.Drawing.Point(130, 58)
        Me.Before_Sunrise_CmbBx.Name = "Before_Sunrise_CmbBx"
        Me.Before_Sunrise_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Sunrise_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.Before_Sunrise_CmbBx.TabIndex = 11
        '
        'Before_Dhuhr_CmbBx
        '
        Me.Before_Dhuhr_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Dhuhr_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Before_Dhuhr_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Before_Dhuhr_CmbBx.FormattingEnabled = True
        Me.Before_Dhuhr_CmbBx.Location = New System.Drawing.Point(130, 85)
        Me.Before_Dhuhr_CmbBx.Name = "Before_Dhuhr_CmbBx"
        Me.Before_Dhuhr_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Dhuhr_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.Before_Dhuhr_CmbBx.TabIndex = 11
        '
        'Before_Asr_CmbBx
        '
        Me.Before_Asr_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Asr_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Before_Asr_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Before_Asr_CmbBx.FormattingEnabled = True
        Me.Before_Asr_CmbBx.Location = New System.Drawing.Point(130, 112)
        Me.Before_Asr_CmbBx.Name = "Before_Asr_CmbBx"
        Me.Before_Asr_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Asr_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.Before_Asr_CmbBx.TabIndex = 11
        '
        'Before_Maghrib_CmbBx
        '
        Me.Before_Maghrib_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Maghrib_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Before_Maghrib_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Before_Maghrib_CmbBx.FormattingEnabled = True
        Me.Before_Maghrib_CmbBx.Location = New System.Drawing.Point(130, 139)
        Me.Before_Maghrib_CmbBx.Name = "Before_Maghrib_CmbBx"
        Me.Before_Maghrib_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Maghrib_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.Before_Maghrib_CmbBx.TabIndex = 11
        '
        'Before_Isha_CmbBx
        '
        Me.Before_Isha_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Isha_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Before_Isha_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Before_Isha_CmbBx.FormattingEnabled = True
        Me.Before_Isha_CmbBx.Location = New System.Drawing.Point(130, 169)
        Me.Before_Isha_CmbBx.Name = "Before_Isha_CmbBx"
        Me.Before_Isha_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Isha_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.Before_Isha_CmbBx.TabIndex = 11
        '
        'After_Fajr_CmbBx
        '
        Me.After_Fajr_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Fajr_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.After_Fajr_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.After_Fajr_CmbBx.FormattingEnabled = True
        Me.After_Fajr_CmbBx.Location = New System.Drawing.Point(24, 31)
        Me.After_Fajr_CmbBx.Name = "After_Fajr_CmbBx"
        Me.After_Fajr_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Fajr_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.After_Fajr_CmbBx.TabIndex = 11
        '
        'After_Sunrise_CmbBx
        '
        Me.After_Sunrise_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Sunrise_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.After_Sunrise_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.After_Sunrise_CmbBx.FormattingEnabled = True
        Me.After_Sunrise_CmbBx.Location = New System.Drawing.Point(24, 58)
        Me.After_Sunrise_CmbBx.Name = "After_Sunrise_CmbBx"
        Me.After_Sunrise_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Sunrise_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.After_Sunrise_CmbBx.TabIndex = 11
        '
        'After_Dhuhr_CmbBx
        '
        Me.After_Dhuhr_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Dhuhr_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.After_Dhuhr_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.After_Dhuhr_CmbBx.FormattingEnabled = True
        Me.After_Dhuhr_CmbBx.Location = New System.Drawing.Point(24, 85)
        Me.After_Dhuhr_CmbBx.Name = "After_Dhuhr_CmbBx"
        Me.After_Dhuhr_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Dhuhr_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.After_Dhuhr_CmbBx.TabIndex = 11
        '
        'After_Asr_CmbBx
        '
        Me.After_Asr_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Asr_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.After_Asr_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.After_Asr_CmbBx.FormattingEnabled = True
        Me.After_Asr_CmbBx.Location = New System.Drawing.Point(24, 112)
        Me.After_Asr_CmbBx.Name = "After_Asr_CmbBx"
        Me.After_Asr_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Asr_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.After_Asr_CmbBx.TabIndex = 11
        '
        'After_Maghrib_CmbBx
        '
        Me.After_Maghrib_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Maghrib_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.After_Maghrib_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.After_Maghrib_CmbBx.FormattingEnabled = True
        Me.After_Maghrib_CmbBx.Location = New System.Drawing.Point(24, 139)
        Me.After_Maghrib_CmbBx.Name = "After_Maghrib_CmbBx"
        Me.After_Maghrib_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Maghrib_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.After_Maghrib_CmbBx.TabIndex = 11
        '
        'After_Isha_CmbBx
        '
        Me.After_Isha_CmbBx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.After_Isha_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.After_Isha_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.After_Isha_CmbBx.FormattingEnabled = True
        Me.After_Isha_CmbBx.Location = New System.Drawing.Point(24, 169)
        Me.After_Isha_CmbBx.Name = "After_Isha_CmbBx"
        Me.After_Isha_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.After_Isha_CmbBx.Size = New System.Drawing.Size(59, 21)
        Me.After_Isha_CmbBx.TabIndex = 11
        '
        'Before_Prayer_Lbl
        '
        Me.Before_Prayer_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Before_Prayer_Lbl.AutoSize = True
        Me.Before_Prayer_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Before_Prayer_Lbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Before_Prayer_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Before_Prayer_Lbl.Location = New System.Drawing.Point(130, 7)
        Me.Before_Prayer_Lbl.Name = "Before_Prayer_Lbl"
        Me.Before_Prayer_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Before_Prayer_Lbl.Size = New System.Drawing.Size(59, 14)
        Me.Before_Prayer_Lbl.TabIndex = 11
        Me.Before_Prayer_Lbl.Text = "قبل الصلاة"
        Me.Before_Prayer_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Notification_Table_Lbl
        '
        Me.Notification_Table_Lbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Notification_Table_Lbl.AutoSize = True
        Me.Notification_Table_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Notification_Table_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Notification_Table_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Notification_Table_Lbl.Location = New System.Drawing.Point(307, 130)
        Me.Notification_Table_Lbl.Name = "Notification_Table_Lbl"
        Me.Notification_Table_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Notification_Table_Lbl.Size = New System.Drawing.Size(189, 16)
        Me.Notification_Table_Lbl.TabIndex = 4
        Me.Notification_Table_Lbl.Text = "تفعيل التنبيه للصلوات (وقبل وبعد)"
        Me.Notification_Table_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Azan_Snd_CmbBx
        '
        Me.Azan_Snd_CmbBx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Azan_Snd_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Azan_Snd_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Azan_Snd_CmbBx.FormattingEnabled = True
        Me.Azan_Snd_CmbBx.Location = New System.Drawing.Point(278, 76)
        Me.Azan_Snd_CmbBx.Name = "Azan_Snd_CmbBx"
        Me.Azan_Snd_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Azan_Snd_CmbBx.Size = New System.Drawing.Size(144, 21)
        Me.Azan_Snd_CmbBx.TabIndex = 11
        '
        'Azan_Snd_Lbl
        '
        Me.Azan_Snd_Lbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Azan_Snd_Lbl.AutoSize = True
        Me.Azan_Snd_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Azan_Snd_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Azan_Snd_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Azan_Snd_Lbl.Location = New System.Drawing.Point(428, 81)
        Me.Azan_Snd_Lbl.Name = "Azan_Snd_Lbl"
        Me.Azan_Snd_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Azan_Snd_Lbl.Size = New System.Drawing.Size(68, 16)
        Me.Azan_Snd_Lbl.TabIndex = 4
        Me.Azan_Snd_Lbl.Text = "صوت الآذان"
        Me.Azan_Snd_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Athan_Volume_UpDwn
        '
        Me.Athan_Volume_UpDwn.Location = New System.Drawing.Point(207, 77)
        Me.Athan_Volume_UpDwn.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Athan_Volume_UpDwn.Name = "Athan_Volume_UpDwn"
        Me.Athan_Volume_UpDwn.Size = New System.Drawing.Size(38, 20)
        Me.Athan_Volume_UpDwn.TabIndex = 33
        '
        'Athan_Design_CmbBx
        '
        Me.Athan_Design_CmbBx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Athan_Design_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Athan_Design_CmbBx.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Athan_Design_CmbBx.FormattingEnabled = True
        Me.Athan_Design_CmbBx.Items.AddRange(New Object() {"جرافيكس ملأ الشاشة", "جرافيكس صغيرة", "بدون جرافيكس", "ببالون من البرنامج"})
        Me.Athan_Design_CmbBx.Location = New System.Drawing.Point(278, 102)
        Me.Athan_Design_CmbBx.Name = "Athan_Design_CmbBx"
        Me.Athan_Design_CmbBx.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Athan_Design_CmbBx.Size = New System.Drawing.Size(144, 21)
        Me.Athan_Design_CmbBx.TabIndex = 34
        '
        'Athan_Design_Lbl
        '
        Me.Athan_Design_Lbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Athan_Design_Lbl.AutoSize = True
        Me.Athan_Design_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Athan_Design_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Athan_Design_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Athan_Design_Lbl.Location = New System.Drawing.Point(427, 105)
        Me.Athan_Design_Lbl.Name = "Athan_Design_Lbl"
        Me.Athan_Design_Lbl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Athan_Design_Lbl.Size = New System.Drawing.Size(78, 16)
        Me.Athan_Design_Lbl.TabIndex = 35
        Me.Athan_Design_Lbl.Text = "شاشة الآذان"
        Me.Athan_Design_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Athan_Test_Btn
        '
        Me.Athan_Test_Btn.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Athan_Test_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Athan_Test_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Athan_Test_Btn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Athan_Test_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Athan_Test_Btn.Location = New System.Drawing.Point(207, 102)
        Me.Athan_Test_Btn.Name = "Athan_Test_Btn"
        Me.Athan_Test_Btn.Size = New System.Drawing.Size(68, 21)
        Me.Athan_Test_Btn.TabIndex = 36
        Me.Athan_Test_Btn.Text = "تجربة"
        Me.Athan_Test_Btn.UseVisualStyleBackColor = False
        '
        'Play_Athan_Btn
        '
        Me.Play_Athan_Btn.BackgroundImage = My.Resources.Resources.Play_24
        Me.Play_Athan_Btn.FlatAppearance.BorderSize = 0
        Me.Play_Athan_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Play_Athan_Btn.Location = New System.Drawing.Point(251, 74)
        Me.Play_Athan_Btn.Name = "Play_Athan_Btn"
        Me.Play_Athan_Btn.Size = New System.Drawing.Size(24, 24)
        Me.Play_Athan_Btn.TabIndex = 32
        Me.Play_Athan_Btn.UseVisualStyleBackColor = True
        '
        'Save_Btn
        '
        Me.Save_Btn.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Save_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Save_Btn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Btn.Image = CType(resources.GetObject("Save_Btn.Image"), System.Drawing.Image)
        Me.Save_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_Btn.Location = New System.Drawing.Point(65, 40)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(78, 29)
        Me.Save_Btn.TabIndex = 31
        Me.Save_Btn.Text = "حفظ"
        Me.Save_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_Btn.UseVisualStyleBackColor = False
        '
        'Settings_Prayer_Mins_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.Athan_Test_Btn)
        Me.Controls.Add(Me.Athan_Design_Lbl)
        Me.Controls.Add(Me.Athan_Design_CmbBx)
        Me.Controls.Add(Me.Athan_Volume_UpDwn)
        Me.Controls.Add(Me.Play_Athan_Btn)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.Notification_Table_Lbl)
        Me.Controls.Add(Me.Azan_Snd_Lbl)
        Me.Controls.Add(Me.Azan_Snd_CmbBx)
        Me.Controls.Add(Me.Prayer_Mins_Tbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Settings_Prayer_Mins_Form"
        Me.Text = "Settings_Form"
        Me.Prayer_Mins_Tbl.ResumeLayout(False)
        Me.Prayer_Mins_Tbl.PerformLayout()
        CType(Me.Athan_Volume_UpDwn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Isha_Lbl As System.Windows.Forms.Label
    Friend WithEvents Maghrib_Lbl As System.Windows.Forms.Label
    Friend WithEvents Fajr_Lbl As System.Windows.Forms.Label
    Friend WithEvents Asr_Lbl As System.Windows.Forms.Label
    Friend WithEvents Dhuhr_Lbl As System.Windows.Forms.Label
    Friend WithEvents Sunrise_Lbl As System.Windows.Forms.Label
    Friend WithEvents Prayer_Mins_Tbl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Before_Prayer_Lbl As System.Windows.Forms.Label
    Friend WithEvents At_Prayer_Lbl As System.Windows.Forms.Label
    Friend WithEvents At_Fajr_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents After_Prayer_Lbl As System.Windows.Forms.Label
    Friend WithEvents At_Sunrise_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents At_Dhuhr_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents At_Asr_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents At_Maghrib_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents At_Isha_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Before_Fajr_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Before_Sunrise_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Before_Dhuhr_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Before_Asr_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Before_Maghrib_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Before_Isha_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents After_Fajr_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents After_Sunrise_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents After_Dhuhr_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents After_Asr_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents After_Maghrib_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents After_Isha_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Notification_Table_Lbl As System.Windows.Forms.Label
    Friend WithEvents Azan_Snd_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Azan_Snd_Lbl As System.Windows.Forms.Label
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents Play_Athan_Btn As System.Windows.Forms.Button
    Friend WithEvents Athan_Volume_UpDwn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Athan_Design_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents Athan_Design_Lbl As System.Windows.Forms.Label
    Friend WithEvents Athan_Test_Btn As System.Windows.Forms.Button
End Class
