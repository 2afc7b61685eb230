<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings_Location_Form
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings_Location_Form))
        Me.Countries_DGV = New System.Windows.Forms.DataGridView()
        Me.Search_Btn = New System.Windows.Forms.Button()
        Me.Cities_DGV = New System.Windows.Forms.DataGridView()
        Me.Isha_Val_Lbl = New System.Windows.Forms.Label()
        Me.Maghrib_Val_Lbl = New System.Windows.Forms.Label()
        Me.Fajr_Val_Lbl = New System.Windows.Forms.Label()
        Me.Asr_Val_Lbl = New System.Windows.Forms.Label()
        Me.Dhuhr_Val_Lbl = New System.Windows.Forms.Label()
        Me.Sunrise_Val_Lbl = New System.Windows.Forms.Label()
        Me.Search_TxtBx = New System.Windows.Forms.TextBox()
        Me.Search_Lbl = New System.Windows.Forms.Label()
        Me.tbZoom = New System.Windows.Forms.TrackBar()
        Me.Country_Lbl = New System.Windows.Forms.Label()
        Me.City_Lbl = New System.Windows.Forms.Label()
        Me.LO_Lbl = New System.Windows.Forms.Label()
        Me.Methods_Lbl = New System.Windows.Forms.Label()
        Me.LA_Lbl = New System.Windows.Forms.Label()
        Me.Methods_CmbBx = New System.Windows.Forms.ComboBox()
        Me.ehImageHost = New System.Windows.Forms.Integration.ElementHost()
        Me.La_TxtBx = New System.Windows.Forms.TextBox()
        Me.Country_TxtBx = New System.Windows.Forms.TextBox()
        Me.Lo_TxtBx = New System.Windows.Forms.TextBox()
        Me.City_TxtBx = New System.Windows.Forms.TextBox()
        Me.Offset_Lbl = New System.Windows.Forms.Label()
        Me.Offset_TxtBx = New System.Windows.Forms.TextBox()
        Me.Summer_ChkBx = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Save_Btn = New System.Windows.Forms.Button()
        Me.Auto_Locate_Btn = New System.Windows.Forms.Button()
        CType(Me.Countries_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cities_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Countries_DGV
        '
        Me.Countries_DGV.AllowUserToAddRows = False
        Me.Countries_DGV.AllowUserToDeleteRows = False
        Me.Countries_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Countries_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Countries_DGV.GridColor = System.Drawing.SystemColors.Highlight
        Me.Countries_DGV.Location = New System.Drawing.Point(11, 47)
        Me.Countries_DGV.MultiSelect = False
        Me.Countries_DGV.Name = "Countries_DGV"
        Me.Countries_DGV.ReadOnly = True
        Me.Countries_DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Countries_DGV.RowHeadersVisible = False
        Me.Countries_DGV.RowHeadersWidth = 25
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Honeydew
        Me.Countries_DGV.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Countries_DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Countries_DGV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Countries_DGV.ShowEditingIcon = False
        Me.Countries_DGV.Size = New System.Drawing.Size(191, 221)
        Me.Countries_DGV.TabIndex = 0
        '
        'Search_Btn
        '
        Me.Search_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Search_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Search_Btn.Location = New System.Drawing.Point(229, 12)
        Me.Search_Btn.Name = "Search_Btn"
        Me.Search_Btn.Size = New System.Drawing.Size(60, 20)
        Me.Search_Btn.TabIndex = 3
        Me.Search_Btn.Text = "بحث"
        Me.Search_Btn.UseVisualStyleBackColor = True
        '
        'Cities_DGV
        '
        Me.Cities_DGV.AllowUserToAddRows = False
        Me.Cities_DGV.AllowUserToDeleteRows = False
        Me.Cities_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Cities_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Cities_DGV.GridColor = System.Drawing.SystemColors.Highlight
        Me.Cities_DGV.Location = New System.Drawing.Point(203, 47)
        Me.Cities_DGV.MultiSelect = False
        Me.Cities_DGV.Name = "Cities_DGV"
        Me.Cities_DGV.ReadOnly = True
        Me.Cities_DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Cities_DGV.RowHeadersVisible = False
        Me.Cities_DGV.RowHeadersWidth = 25
        Me.Cities_DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Honeydew
        Me.Cities_DGV.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Cities_DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cities_DGV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Cities_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Cities_DGV.ShowEditingIcon = False
        Me.Cities_DGV.Size = New System.Drawing.Size(120, 221)
        Me.Cities_DGV.TabIndex = 12
        '
        'Isha_Val_Lbl
        '
        Me.Isha_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Isha_Val_Lbl.AutoSize = True
        Me.Isha_Val_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Isha_Val_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Isha_Val_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Isha_Val_Lbl.Location = New System.Drawing.Point(8, 74)
        Me.Isha_Val_Lbl.Name = "Isha_Val_Lbl"
        Me.Isha_Val_Lbl.Size = New System.Drawing.Size(80, 16)
        Me.Isha_Val_Lbl.TabIndex = 7
        Me.Isha_Val_Lbl.Text = "Isha_Val_Lbl"
        Me.Isha_Val_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Maghrib_Val_Lbl
        '
        Me.Maghrib_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Maghrib_Val_Lbl.AutoSize = True
        Me.Maghrib_Val_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Maghrib_Val_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Maghrib_Val_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Maghrib_Val_Lbl.Location = New System.Drawing.Point(101, 70)
        Me.Maghrib_Val_Lbl.Name = "Maghrib_Val_Lbl"
        Me.Maghrib_Val_Lbl.Size = New System.Drawing.Size(86, 25)
        Me.Maghrib_Val_Lbl.TabIndex = 8
        Me.Maghrib_Val_Lbl.Text = "Maghrib_Val_Lbl"
        Me.Maghrib_Val_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Fajr_Val_Lbl
        '
        Me.Fajr_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Fajr_Val_Lbl.AutoSize = True
        Me.Fajr_Val_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Fajr_Val_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Fajr_Val_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Fajr_Val_Lbl.Location = New System.Drawing.Point(201, 27)
        Me.Fajr_Val_Lbl.Name = "Fajr_Val_Lbl"
        Me.Fajr_Val_Lbl.Size = New System.Drawing.Size(79, 16)
        Me.Fajr_Val_Lbl.TabIndex = 10
        Me.Fajr_Val_Lbl.Text = "Fajr_Val_Lbl"
        Me.Fajr_Val_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Asr_Val_Lbl
        '
        Me.Asr_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Asr_Val_Lbl.AutoSize = True
        Me.Asr_Val_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Asr_Val_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Asr_Val_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Asr_Val_Lbl.Location = New System.Drawing.Point(203, 74)
        Me.Asr_Val_Lbl.Name = "Asr_Val_Lbl"
        Me.Asr_Val_Lbl.Size = New System.Drawing.Size(75, 16)
        Me.Asr_Val_Lbl.TabIndex = 6
        Me.Asr_Val_Lbl.Text = "Asr_Val_Lbl"
        Me.Asr_Val_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dhuhr_Val_Lbl
        '
        Me.Dhuhr_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Dhuhr_Val_Lbl.AutoSize = True
        Me.Dhuhr_Val_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Dhuhr_Val_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Dhuhr_Val_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Dhuhr_Val_Lbl.Location = New System.Drawing.Point(5, 24)
        Me.Dhuhr_Val_Lbl.Name = "Dhuhr_Val_Lbl"
        Me.Dhuhr_Val_Lbl.Size = New System.Drawing.Size(87, 22)
        Me.Dhuhr_Val_Lbl.TabIndex = 9
        Me.Dhuhr_Val_Lbl.Text = "Dhuhr_Val_Lbl"
        Me.Dhuhr_Val_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sunrise_Val_Lbl
        '
        Me.Sunrise_Val_Lbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Sunrise_Val_Lbl.AutoSize = True
        Me.Sunrise_Val_Lbl.BackColor = System.Drawing.Color.Transparent
        Me.Sunrise_Val_Lbl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Sunrise_Val_Lbl.ForeColor = System.Drawing.Color.Black
        Me.Sunrise_Val_Lbl.Location = New System.Drawing.Point(100, 24)
        Me.Sunrise_Val_Lbl.Name = "Sunrise_Val_Lbl"
        Me.Sunrise_Val_Lbl.Size = New System.Drawing.Size(89, 22)
        Me.Sunrise_Val_Lbl.TabIndex = 5
        Me.Sunrise_Val_Lbl.Text = "Sunrise_Val_Lbl"
        Me.Sunrise_Val_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Search_TxtBx
        '
        Me.Search_TxtBx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Search_TxtBx.Location = New System.Drawing.Point(83, 12)
        Me.Search_TxtBx.Name = "Search_TxtBx"
        Me.Search_TxtBx.Size = New System.Drawing.Size(145, 20)
        Me.Search_TxtBx.TabIndex = 1
        '
        'Search_Lbl
        '
        Me.Search_Lbl.AutoSize = True
        Me.Search_Lbl.Location = New System.Drawing.Point(41, 15)
        Me.Search_Lbl.Name = "Search_Lbl"
        Me.Search_Lbl.Size = New System.Drawing.Size(40, 13)
        Me.Search_Lbl.TabIndex = 13
        Me.Search_Lbl.Text = "Search"
        '
        'tbZoom
        '
        Me.tbZoom.Location = New System.Drawing.Point(329, 247)
        Me.tbZoom.Maximum = 20
        Me.tbZoom.Name = "tbZoom"
        Me.tbZoom.Size = New System.Drawing.Size(171, 45)
        Me.tbZoom.TabIndex = 2
        Me.tbZoom.Value = 10
        '
        'Country_Lbl
        '
        Me.Country_Lbl.AutoSize = True
        Me.Country_Lbl.Location = New System.Drawing.Point(460, 49)
        Me.Country_Lbl.Name = "Country_Lbl"
        Me.Country_Lbl.Size = New System.Drawing.Size(27, 13)
        Me.Country_Lbl.TabIndex = 4
        Me.Country_Lbl.Text = "البلد"
        '
        'City_Lbl
        '
        Me.City_Lbl.AutoSize = True
        Me.City_Lbl.Location = New System.Drawing.Point(456, 70)
        Me.City_Lbl.Name = "City_Lbl"
        Me.City_Lbl.Size = New System.Drawing.Size(39, 13)
        Me.City_Lbl.TabIndex = 5
        Me.City_Lbl.Text = "المدينة"
        '
        'LO_Lbl
        '
        Me.LO_Lbl.AutoSize = True
        Me.LO_Lbl.Location = New System.Drawing.Point(456, 312)
        Me.LO_Lbl.Name = "LO_Lbl"
        Me.LO_Lbl.Size = New System.Drawing.Size(51, 13)
        Me.LO_Lbl.TabIndex = 5
        Me.LO_Lbl.Text = "خط الطول"
        '
        'Methods_Lbl
        '
        Me.Methods_Lbl.AutoSize = True
        Me.Methods_Lbl.Location = New System.Drawing.Point(396, 356)
        Me.Methods_Lbl.Name = "Methods_Lbl"
        Me.Methods_Lbl.Size = New System.Drawing.Size(111, 13)
        Me.Methods_Lbl.TabIndex = 5
        Me.Methods_Lbl.Text = "طريقة حساب المواقيت"
        '
        'LA_Lbl
        '
        Me.LA_Lbl.AutoSize = True
        Me.LA_Lbl.Location = New System.Drawing.Point(455, 291)
        Me.LA_Lbl.Name = "LA_Lbl"
        Me.LA_Lbl.Size = New System.Drawing.Size(55, 13)
        Me.LA_Lbl.TabIndex = 5
        Me.LA_Lbl.Text = "خط العرض"
        '
        'Methods_CmbBx
        '
        Me.Methods_CmbBx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Methods_CmbBx.FormattingEnabled = True
        Me.Methods_CmbBx.Location = New System.Drawing.Point(324, 372)
        Me.Methods_CmbBx.Name = "Methods_CmbBx"
        Me.Methods_CmbBx.Size = New System.Drawing.Size(137, 21)
        Me.Methods_CmbBx.TabIndex = 8
        '
        'ehImageHost
        '
        Me.ehImageHost.Location = New System.Drawing.Point(324, 89)
        Me.ehImageHost.Name = "ehImageHost"
        Me.ehImageHost.Size = New System.Drawing.Size(186, 156)
        Me.ehImageHost.TabIndex = 0
        Me.ehImageHost.Text = "ElementHost1"
        Me.ehImageHost.Child = Nothing
        '
        'La_TxtBx
        '
        Me.La_TxtBx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.La_TxtBx.Location = New System.Drawing.Point(337, 289)
        Me.La_TxtBx.Name = "La_TxtBx"
        Me.La_TxtBx.Size = New System.Drawing.Size(110, 20)
        Me.La_TxtBx.TabIndex = 26
        '
        'Country_TxtBx
        '
        Me.Country_TxtBx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Country_TxtBx.Location = New System.Drawing.Point(336, 47)
        Me.Country_TxtBx.Name = "Country_TxtBx"
        Me.Country_TxtBx.Size = New System.Drawing.Size(111, 20)
        Me.Country_TxtBx.TabIndex = 26
        '
        'Lo_TxtBx
        '
        Me.Lo_TxtBx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lo_TxtBx.Location = New System.Drawing.Point(337, 310)
        Me.Lo_TxtBx.Name = "Lo_TxtBx"
        Me.Lo_TxtBx.Size = New System.Drawing.Size(110, 20)
        Me.Lo_TxtBx.TabIndex = 26
        '
        'City_TxtBx
        '
        Me.City_TxtBx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.City_TxtBx.Location = New System.Drawing.Point(336, 68)
        Me.City_TxtBx.Name = "City_TxtBx"
        Me.City_TxtBx.Size = New System.Drawing.Size(111, 20)
        Me.City_TxtBx.TabIndex = 26
        '
        'Offset_Lbl
        '
        Me.Offset_Lbl.AutoSize = True
        Me.Offset_Lbl.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Offset_Lbl.Location = New System.Drawing.Point(383, 336)
        Me.Offset_Lbl.Name = "Offset_Lbl"
        Me.Offset_Lbl.Size = New System.Drawing.Size(55, 12)
        Me.Offset_Lbl.TabIndex = 27
        Me.Offset_Lbl.Text = "فرق التوقيت"
        '
        'Offset_TxtBx
        '
        Me.Offset_TxtBx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Offset_TxtBx.Location = New System.Drawing.Point(337, 331)
        Me.Offset_TxtBx.Name = "Offset_TxtBx"
        Me.Offset_TxtBx.Size = New System.Drawing.Size(44, 20)
        Me.Offset_TxtBx.TabIndex = 28
        '
        'Summer_ChkBx
        '
        Me.Summer_ChkBx.AutoSize = True
        Me.Summer_ChkBx.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Summer_ChkBx.Location = New System.Drawing.Point(440, 336)
        Me.Summer_ChkBx.Name = "Summer_ChkBx"
        Me.Summer_ChkBx.Size = New System.Drawing.Size(77, 14)
        Me.Summer_ChkBx.TabIndex = 29
        Me.Summer_ChkBx.Text = "التوقيت الصيفي"
        Me.Summer_ChkBx.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.Maghrib_Val_Lbl, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Fajr_Val_Lbl, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Sunrise_Val_Lbl, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Dhuhr_Val_Lbl, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Asr_Val_Lbl, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Isha_Val_Lbl, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(18, 285)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(289, 96)
        Me.TableLayoutPanel1.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(196, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 22)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "الفجر"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(100, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 22)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "الشروق"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 22)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "الظهر"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 22)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "العشاء"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(100, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 22)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "المغرب"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(196, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 22)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "العصر"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BackgroundWorker1
        '
        '
        'Save_Btn
        '
        Me.Save_Btn.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Save_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Save_Btn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_Btn.Image = CType(resources.GetObject("Save_Btn.Image"), System.Drawing.Image)
        Me.Save_Btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_Btn.Location = New System.Drawing.Point(366, 6)
        Me.Save_Btn.Name = "Save_Btn"
        Me.Save_Btn.Size = New System.Drawing.Size(78, 29)
        Me.Save_Btn.TabIndex = 30
        Me.Save_Btn.Text = "حفظ"
        Me.Save_Btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Save_Btn.UseVisualStyleBackColor = False
        '
        'Auto_Locate_Btn
        '
        Me.Auto_Locate_Btn.BackColor = System.Drawing.Color.Transparent
        Me.Auto_Locate_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Auto_Locate_Btn.FlatAppearance.BorderSize = 0
        Me.Auto_Locate_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Auto_Locate_Btn.Image = CType(resources.GetObject("Auto_Locate_Btn.Image"), System.Drawing.Image)
        Me.Auto_Locate_Btn.Location = New System.Drawing.Point(10, 9)
        Me.Auto_Locate_Btn.Name = "Auto_Locate_Btn"
        Me.Auto_Locate_Btn.Size = New System.Drawing.Size(25, 32)
        Me.Auto_Locate_Btn.TabIndex = 14
        Me.Auto_Locate_Btn.UseVisualStyleBackColor = False
        '
        'Settings_Location_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Save_Btn)
        Me.Controls.Add(Me.Summer_ChkBx)
        Me.Controls.Add(Me.Offset_TxtBx)
        Me.Controls.Add(Me.Offset_Lbl)
        Me.Controls.Add(Me.City_TxtBx)
        Me.Controls.Add(Me.Lo_TxtBx)
        Me.Controls.Add(Me.Country_TxtBx)
        Me.Controls.Add(Me.La_TxtBx)
        Me.Controls.Add(Me.Auto_Locate_Btn)
        Me.Controls.Add(Me.Search_Lbl)
        Me.Controls.Add(Me.Cities_DGV)
        Me.Controls.Add(Me.Search_Btn)
        Me.Controls.Add(Me.ehImageHost)
        Me.Controls.Add(Me.Search_TxtBx)
        Me.Controls.Add(Me.Methods_CmbBx)
        Me.Controls.Add(Me.LA_Lbl)
        Me.Controls.Add(Me.Methods_Lbl)
        Me.Controls.Add(Me.LO_Lbl)
        Me.Controls.Add(Me.City_Lbl)
        Me.Controls.Add(Me.Country_Lbl)
        Me.Controls.Add(Me.Countries_DGV)
        Me.Controls.Add(Me.tbZoom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Settings_Location_Form"
        Me.Text = "Settings_Form"
        CType(Me.Countries_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cities_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Countries_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Search_Btn As System.Windows.Forms.Button
    Friend WithEvents Search_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Cities_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Auto_Locate_Btn As System.Windows.Forms.Button
    Friend WithEvents Isha_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Maghrib_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Fajr_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Asr_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Dhuhr_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Sunrise_Val_Lbl As System.Windows.Forms.Label
    Friend WithEvents Search_Lbl As System.Windows.Forms.Label
    Friend WithEvents tbZoom As System.Windows.Forms.TrackBar
    Friend WithEvents Country_Lbl As System.Windows.Forms.Label
    Friend WithEvents City_Lbl As System.Windows.Forms.Label
    Friend WithEvents LO_Lbl As System.Windows.Forms.Label
    Friend WithEvents Methods_Lbl As System.Windows.Forms.Label
    Friend WithEvents LA_Lbl As System.Windows.Forms.Label
    Friend WithEvents Methods_CmbBx As System.Windows.Forms.ComboBox
    Friend WithEvents ehImageHost As System.Windows.Forms.Integration.ElementHost
    Friend WithEvents La_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Country_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Lo_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents City_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Offset_Lbl As System.Windows.Forms.Label
    Friend WithEvents Offset_TxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Summer_ChkBx As System.Windows.Forms.CheckBox
    Friend WithEvents Save_Btn As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
