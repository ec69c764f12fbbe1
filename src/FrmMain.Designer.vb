Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.txtEvent = New System.Windows.Forms.TextBox
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.chkFilter = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.RowID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX
        Me.PanelCalendar = New DevComponents.DotNetBar.PanelEx
        Me.btnposibilities = New DevComponents.DotNetBar.ButtonX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.txtToday = New System.Windows.Forms.TextBox
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.cmdNextYear = New System.Windows.Forms.Button
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.cmdPreviousYear = New System.Windows.Forms.Button
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lblDay0 = New System.Windows.Forms.Label
        Me.cmdToday = New System.Windows.Forms.Button
        Me.lblDay1 = New System.Windows.Forms.Label
        Me.txtEn_Date = New System.Windows.Forms.TextBox
        Me.lblDay2 = New System.Windows.Forms.Label
        Me.txtFa_Date = New System.Windows.Forms.TextBox
        Me.lblDay3 = New System.Windows.Forms.Label
        Me.lblDay38 = New System.Windows.Forms.Label
        Me.lblDay4 = New System.Windows.Forms.Label
        Me.lblDay37 = New System.Windows.Forms.Label
        Me.lblDay5 = New System.Windows.Forms.Label
        Me.lblDay36 = New System.Windows.Forms.Label
        Me.lblDay6 = New System.Windows.Forms.Label
        Me.lblDay35 = New System.Windows.Forms.Label
        Me.lblDay7 = New System.Windows.Forms.Label
        Me.lblDay34 = New System.Windows.Forms.Label
        Me.lblDay8 = New System.Windows.Forms.Label
        Me.lblDay33 = New System.Windows.Forms.Label
        Me.lblDay9 = New System.Windows.Forms.Label
        Me.lblDay32 = New System.Windows.Forms.Label
        Me.lblDay10 = New System.Windows.Forms.Label
        Me.lblDay31 = New System.Windows.Forms.Label
        Me.lblDay11 = New System.Windows.Forms.Label
        Me.lblDay30 = New System.Windows.Forms.Label
        Me.lblDay12 = New System.Windows.Forms.Label
        Me.lblDay29 = New System.Windows.Forms.Label
        Me.lblDay13 = New System.Windows.Forms.Label
        Me.lblDay28 = New System.Windows.Forms.Label
        Me.lblDay14 = New System.Windows.Forms.Label
        Me.lblDay27 = New System.Windows.Forms.Label
        Me.lblDay15 = New System.Windows.Forms.Label
        Me.lblDay26 = New System.Windows.Forms.Label
        Me.lblDay16 = New System.Windows.Forms.Label
        Me.lblDay25 = New System.Windows.Forms.Label
        Me.lblDay17 = New System.Windows.Forms.Label
        Me.lblDay24 = New System.Windows.Forms.Label
        Me.lblDay18 = New System.Windows.Forms.Label
        Me.lblDay23 = New System.Windows.Forms.Label
        Me.lblDay19 = New System.Windows.Forms.Label
        Me.lblDay22 = New System.Windows.Forms.Label
        Me.lblDay20 = New System.Windows.Forms.Label
        Me.lblDay21 = New System.Windows.Forms.Label
        Me.btnAboutUs = New DevComponents.DotNetBar.ButtonX
        Me.Timer_StartInternetCommunication = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_SiteView = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCalendar.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Controls.Add(Me.PanelEx4)
        Me.PanelEx1.Controls.Add(Me.PanelCalendar)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(873, 561)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.txtEvent)
        Me.PanelEx3.Controls.Add(Me.btnSave)
        Me.PanelEx3.Controls.Add(Me.txtDes)
        Me.PanelEx3.Location = New System.Drawing.Point(375, 352)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(495, 206)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 104
        '
        'txtEvent
        '
        Me.txtEvent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEvent.BackColor = System.Drawing.SystemColors.Info
        Me.txtEvent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEvent.Location = New System.Drawing.Point(3, 6)
        Me.txtEvent.Multiline = True
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.ReadOnly = True
        Me.txtEvent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvent.Size = New System.Drawing.Size(489, 94)
        Me.txtEvent.TabIndex = 2
        Me.txtEvent.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(417, 179)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "ذخیره"
        '
        'txtDes
        '
        Me.txtDes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDes.Location = New System.Drawing.Point(3, 102)
        Me.txtDes.MaxLength = 255
        Me.txtDes.Multiline = True
        Me.txtDes.Name = "txtDes"
        Me.txtDes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDes.Size = New System.Drawing.Size(489, 75)
        Me.txtDes.TabIndex = 0
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx4.Controls.Add(Me.btnAboutUs)
        Me.PanelEx4.Controls.Add(Me.LinkLabel1)
        Me.PanelEx4.Controls.Add(Me.chkFilter)
        Me.PanelEx4.Controls.Add(Me.LabelX8)
        Me.PanelEx4.Controls.Add(Me.MaskedTextBox2)
        Me.PanelEx4.Controls.Add(Me.LabelX9)
        Me.PanelEx4.Controls.Add(Me.MaskedTextBox1)
        Me.PanelEx4.Controls.Add(Me.btnDelete)
        Me.PanelEx4.Controls.Add(Me.DataGridView1)
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.Controls.Add(Me.txtSearch)
        Me.PanelEx4.Controls.Add(Me.btnSearch)
        Me.PanelEx4.Location = New System.Drawing.Point(3, 3)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(366, 555)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 105
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(6, 533)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 13)
        Me.LinkLabel1.TabIndex = 45
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "شرکت نمونه"
        '
        'chkFilter
        '
        Me.chkFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFilter.Location = New System.Drawing.Point(285, 4)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Size = New System.Drawing.Size(76, 23)
        Me.chkFilter.TabIndex = 43
        Me.chkFilter.Text = "فیلتر تاریخ"
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX8.Location = New System.Drawing.Point(264, 5)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(15, 23)
        Me.LabelX8.TabIndex = 41
        Me.LabelX8.Text = "از"
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox2.Enabled = False
        Me.MaskedTextBox2.Location = New System.Drawing.Point(72, 7)
        Me.MaskedTextBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaskedTextBox2.Mask = "0000/00/00"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaskedTextBox2.Size = New System.Drawing.Size(79, 21)
        Me.MaskedTextBox2.TabIndex = 40
        '
        'LabelX9
        '
        Me.LabelX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX9.Location = New System.Drawing.Point(157, 6)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(16, 23)
        Me.LabelX9.TabIndex = 42
        Me.LabelX9.Text = "تا"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaskedTextBox1.Enabled = False
        Me.MaskedTextBox1.Location = New System.Drawing.Point(179, 6)
        Me.MaskedTextBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaskedTextBox1.Mask = "0000/00/00"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaskedTextBox1.Size = New System.Drawing.Size(79, 21)
        Me.MaskedTextBox1.TabIndex = 39
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Location = New System.Drawing.Point(211, 528)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(150, 23)
        Me.btnDelete.TabIndex = 38
        Me.btnDelete.Text = "حذف موارد انتخاب شده"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RowID, Me.FDate, Me.Des})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 56)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(355, 470)
        Me.DataGridView1.StandardTab = True
        Me.DataGridView1.TabIndex = 37
        '
        'RowID
        '
        Me.RowID.DataPropertyName = "RowID"
        Me.RowID.HeaderText = "RowID"
        Me.RowID.Name = "RowID"
        Me.RowID.ReadOnly = True
        Me.RowID.Visible = False
        '
        'FDate
        '
        Me.FDate.DataPropertyName = "FDate"
        Me.FDate.HeaderText = "تاریخ"
        Me.FDate.Name = "FDate"
        Me.FDate.ReadOnly = True
        Me.FDate.Width = 90
        '
        'Des
        '
        Me.Des.DataPropertyName = "Des"
        Me.Des.HeaderText = "متن"
        Me.Des.Name = "Des"
        Me.Des.ReadOnly = True
        Me.Des.Width = 200
        '
        'LabelX10
        '
        Me.LabelX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX10.Location = New System.Drawing.Point(285, 30)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(76, 23)
        Me.LabelX10.TabIndex = 36
        Me.LabelX10.Text = "جستجوی متن"
        '
        'txtSearch
        '
        Me.txtSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.Location = New System.Drawing.Point(6, 32)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(252, 21)
        Me.txtSearch.TabIndex = 35
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(6, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 23)
        Me.btnSearch.TabIndex = 32
        Me.btnSearch.Text = "جستجو"
        '
        'PanelCalendar
        '
        Me.PanelCalendar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCalendar.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelCalendar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelCalendar.Controls.Add(Me.btnposibilities)
        Me.PanelCalendar.Controls.Add(Me.LabelX7)
        Me.PanelCalendar.Controls.Add(Me.txtToday)
        Me.PanelCalendar.Controls.Add(Me.LabelX6)
        Me.PanelCalendar.Controls.Add(Me.LabelX5)
        Me.PanelCalendar.Controls.Add(Me.txtYear)
        Me.PanelCalendar.Controls.Add(Me.LabelX4)
        Me.PanelCalendar.Controls.Add(Me.cmdNextYear)
        Me.PanelCalendar.Controls.Add(Me.LabelX3)
        Me.PanelCalendar.Controls.Add(Me.cmdPreviousYear)
        Me.PanelCalendar.Controls.Add(Me.LabelX2)
        Me.PanelCalendar.Controls.Add(Me.ListBox1)
        Me.PanelCalendar.Controls.Add(Me.LabelX1)
        Me.PanelCalendar.Controls.Add(Me.lblDay0)
        Me.PanelCalendar.Controls.Add(Me.cmdToday)
        Me.PanelCalendar.Controls.Add(Me.lblDay1)
        Me.PanelCalendar.Controls.Add(Me.txtEn_Date)
        Me.PanelCalendar.Controls.Add(Me.lblDay2)
        Me.PanelCalendar.Controls.Add(Me.txtFa_Date)
        Me.PanelCalendar.Controls.Add(Me.lblDay3)
        Me.PanelCalendar.Controls.Add(Me.lblDay38)
        Me.PanelCalendar.Controls.Add(Me.lblDay4)
        Me.PanelCalendar.Controls.Add(Me.lblDay37)
        Me.PanelCalendar.Controls.Add(Me.lblDay5)
        Me.PanelCalendar.Controls.Add(Me.lblDay36)
        Me.PanelCalendar.Controls.Add(Me.lblDay6)
        Me.PanelCalendar.Controls.Add(Me.lblDay35)
        Me.PanelCalendar.Controls.Add(Me.lblDay7)
        Me.PanelCalendar.Controls.Add(Me.lblDay34)
        Me.PanelCalendar.Controls.Add(Me.lblDay8)
        Me.PanelCalendar.Controls.Add(Me.lblDay33)
        Me.PanelCalendar.Controls.Add(Me.lblDay9)
        Me.PanelCalendar.Controls.Add(Me.lblDay32)
        Me.PanelCalendar.Controls.Add(Me.lblDay10)
        Me.PanelCalendar.Controls.Add(Me.lblDay31)
        Me.PanelCalendar.Controls.Add(Me.lblDay11)
        Me.PanelCalendar.Controls.Add(Me.lblDay30)
        Me.PanelCalendar.Controls.Add(Me.lblDay12)
        Me.PanelCalendar.Controls.Add(Me.lblDay29)
        Me.PanelCalendar.Controls.Add(Me.lblDay13)
        Me.PanelCalendar.Controls.Add(Me.lblDay28)
        Me.PanelCalendar.Controls.Add(Me.lblDay14)
        Me.PanelCalendar.Controls.Add(Me.lblDay27)
        Me.PanelCalendar.Controls.Add(Me.lblDay15)
        Me.PanelCalendar.Controls.Add(Me.lblDay26)
        Me.PanelCalendar.Controls.Add(Me.lblDay16)
        Me.PanelCalendar.Controls.Add(Me.lblDay25)
        Me.PanelCalendar.Controls.Add(Me.lblDay17)
        Me.PanelCalendar.Controls.Add(Me.lblDay24)
        Me.PanelCalendar.Controls.Add(Me.lblDay18)
        Me.PanelCalendar.Controls.Add(Me.lblDay23)
        Me.PanelCalendar.Controls.Add(Me.lblDay19)
        Me.PanelCalendar.Controls.Add(Me.lblDay22)
        Me.PanelCalendar.Controls.Add(Me.lblDay20)
        Me.PanelCalendar.Controls.Add(Me.lblDay21)
        Me.PanelCalendar.Location = New System.Drawing.Point(375, 3)
        Me.PanelCalendar.Name = "PanelCalendar"
        Me.PanelCalendar.Size = New System.Drawing.Size(495, 346)
        Me.PanelCalendar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelCalendar.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelCalendar.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelCalendar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelCalendar.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelCalendar.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelCalendar.Style.GradientAngle = 90
        Me.PanelCalendar.TabIndex = 103
        '
        'btnposibilities
        '
        Me.btnposibilities.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnposibilities.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnposibilities.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnposibilities.Location = New System.Drawing.Point(371, 282)
        Me.btnposibilities.Name = "btnposibilities"
        Me.btnposibilities.Size = New System.Drawing.Size(121, 23)
        Me.btnposibilities.TabIndex = 103
        Me.btnposibilities.Text = "سایر امکانات"
        Me.btnposibilities.Visible = False
        '
        'LabelX7
        '
        Me.LabelX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(7, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(50, 24)
        Me.LabelX7.TabIndex = 102
        Me.LabelX7.Text = "جمعه"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtToday
        '
        Me.txtToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtToday.BackColor = System.Drawing.SystemColors.Info
        Me.txtToday.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtToday.Location = New System.Drawing.Point(371, 52)
        Me.txtToday.Name = "txtToday"
        Me.txtToday.ReadOnly = True
        Me.txtToday.Size = New System.Drawing.Size(122, 21)
        Me.txtToday.TabIndex = 48
        Me.txtToday.TabStop = False
        Me.txtToday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(59, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(50, 24)
        Me.LabelX6.TabIndex = 101
        Me.LabelX6.Text = "پنجشنبه"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(111, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(50, 24)
        Me.LabelX5.TabIndex = 100
        Me.LabelX5.Text = "چهارشنبه"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtYear
        '
        Me.txtYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtYear.BackColor = System.Drawing.SystemColors.Info
        Me.txtYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtYear.Location = New System.Drawing.Point(396, 5)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.ReadOnly = True
        Me.txtYear.Size = New System.Drawing.Size(72, 21)
        Me.txtYear.TabIndex = 50
        Me.txtYear.TabStop = False
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(163, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(50, 24)
        Me.LabelX4.TabIndex = 99
        Me.LabelX4.Text = "سه شنبه"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdNextYear
        '
        Me.cmdNextYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNextYear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdNextYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdNextYear.Image = CType(resources.GetObject("cmdNextYear.Image"), System.Drawing.Image)
        Me.cmdNextYear.Location = New System.Drawing.Point(468, 4)
        Me.cmdNextYear.Name = "cmdNextYear"
        Me.cmdNextYear.Size = New System.Drawing.Size(25, 23)
        Me.cmdNextYear.TabIndex = 51
        Me.cmdNextYear.UseVisualStyleBackColor = True
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(214, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 24)
        Me.LabelX3.TabIndex = 98
        Me.LabelX3.Text = "دوشنبه"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdPreviousYear
        '
        Me.cmdPreviousYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPreviousYear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdPreviousYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdPreviousYear.Image = CType(resources.GetObject("cmdPreviousYear.Image"), System.Drawing.Image)
        Me.cmdPreviousYear.Location = New System.Drawing.Point(371, 4)
        Me.cmdPreviousYear.Name = "cmdPreviousYear"
        Me.cmdPreviousYear.Size = New System.Drawing.Size(25, 23)
        Me.cmdPreviousYear.TabIndex = 52
        Me.cmdPreviousYear.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(266, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(50, 24)
        Me.LabelX2.TabIndex = 97
        Me.LabelX2.Text = "یکشنبه"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(371, 75)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(122, 160)
        Me.ListBox1.TabIndex = 53
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(318, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(50, 24)
        Me.LabelX1.TabIndex = 96
        Me.LabelX1.Text = "شنبه"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblDay0
        '
        Me.lblDay0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay0.BackColor = System.Drawing.Color.LightGray
        Me.lblDay0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay0.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay0.Location = New System.Drawing.Point(318, 30)
        Me.lblDay0.Name = "lblDay0"
        Me.lblDay0.Size = New System.Drawing.Size(50, 50)
        Me.lblDay0.TabIndex = 54
        Me.lblDay0.Tag = "شنبه"
        Me.lblDay0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdToday
        '
        Me.cmdToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdToday.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdToday.Location = New System.Drawing.Point(371, 28)
        Me.cmdToday.Name = "cmdToday"
        Me.cmdToday.Size = New System.Drawing.Size(122, 23)
        Me.cmdToday.TabIndex = 95
        Me.cmdToday.Text = "امروز"
        Me.cmdToday.UseVisualStyleBackColor = True
        '
        'lblDay1
        '
        Me.lblDay1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay1.BackColor = System.Drawing.Color.LightGray
        Me.lblDay1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay1.Location = New System.Drawing.Point(266, 30)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(50, 50)
        Me.lblDay1.TabIndex = 55
        Me.lblDay1.Tag = "یکشنبه"
        Me.lblDay1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEn_Date
        '
        Me.txtEn_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEn_Date.BackColor = System.Drawing.SystemColors.Info
        Me.txtEn_Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEn_Date.Enabled = False
        Me.txtEn_Date.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtEn_Date.Location = New System.Drawing.Point(371, 236)
        Me.txtEn_Date.Name = "txtEn_Date"
        Me.txtEn_Date.ReadOnly = True
        Me.txtEn_Date.Size = New System.Drawing.Size(122, 21)
        Me.txtEn_Date.TabIndex = 94
        Me.txtEn_Date.Text = "10/16/2000"
        Me.txtEn_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDay2
        '
        Me.lblDay2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay2.BackColor = System.Drawing.Color.LightGray
        Me.lblDay2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay2.Location = New System.Drawing.Point(214, 30)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(50, 50)
        Me.lblDay2.TabIndex = 56
        Me.lblDay2.Tag = "دوشنبه"
        Me.lblDay2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFa_Date
        '
        Me.txtFa_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFa_Date.BackColor = System.Drawing.SystemColors.Info
        Me.txtFa_Date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFa_Date.Enabled = False
        Me.txtFa_Date.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtFa_Date.Location = New System.Drawing.Point(371, 259)
        Me.txtFa_Date.Name = "txtFa_Date"
        Me.txtFa_Date.ReadOnly = True
        Me.txtFa_Date.Size = New System.Drawing.Size(122, 21)
        Me.txtFa_Date.TabIndex = 93
        Me.txtFa_Date.Text = "1385/10/20"
        Me.txtFa_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDay3
        '
        Me.lblDay3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay3.BackColor = System.Drawing.Color.LightGray
        Me.lblDay3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay3.Location = New System.Drawing.Point(162, 30)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(50, 50)
        Me.lblDay3.TabIndex = 57
        Me.lblDay3.Tag = "سه شنبه"
        Me.lblDay3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay38
        '
        Me.lblDay38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay38.BackColor = System.Drawing.Color.LightGray
        Me.lblDay38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay38.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay38.Location = New System.Drawing.Point(162, 290)
        Me.lblDay38.Name = "lblDay38"
        Me.lblDay38.Size = New System.Drawing.Size(50, 50)
        Me.lblDay38.TabIndex = 92
        Me.lblDay38.Tag = "سه شنبه"
        Me.lblDay38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay4
        '
        Me.lblDay4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay4.BackColor = System.Drawing.Color.LightGray
        Me.lblDay4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay4.Location = New System.Drawing.Point(110, 30)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(50, 50)
        Me.lblDay4.TabIndex = 58
        Me.lblDay4.Tag = "چهارشنبه"
        Me.lblDay4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay37
        '
        Me.lblDay37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay37.BackColor = System.Drawing.Color.LightGray
        Me.lblDay37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay37.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay37.Location = New System.Drawing.Point(214, 290)
        Me.lblDay37.Name = "lblDay37"
        Me.lblDay37.Size = New System.Drawing.Size(50, 50)
        Me.lblDay37.TabIndex = 91
        Me.lblDay37.Tag = "دوشنبه"
        Me.lblDay37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay5
        '
        Me.lblDay5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay5.BackColor = System.Drawing.Color.LightGray
        Me.lblDay5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay5.Location = New System.Drawing.Point(58, 30)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(50, 50)
        Me.lblDay5.TabIndex = 59
        Me.lblDay5.Tag = "پنجشنبه"
        Me.lblDay5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay36
        '
        Me.lblDay36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay36.BackColor = System.Drawing.Color.LightGray
        Me.lblDay36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay36.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay36.Location = New System.Drawing.Point(266, 290)
        Me.lblDay36.Name = "lblDay36"
        Me.lblDay36.Size = New System.Drawing.Size(50, 50)
        Me.lblDay36.TabIndex = 90
        Me.lblDay36.Tag = "یکشنبه"
        Me.lblDay36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay6
        '
        Me.lblDay6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay6.BackColor = System.Drawing.Color.LightGray
        Me.lblDay6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay6.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay6.ForeColor = System.Drawing.Color.Red
        Me.lblDay6.Location = New System.Drawing.Point(6, 30)
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Size = New System.Drawing.Size(50, 50)
        Me.lblDay6.TabIndex = 60
        Me.lblDay6.Tag = "جمعه"
        Me.lblDay6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay35
        '
        Me.lblDay35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay35.BackColor = System.Drawing.Color.LightGray
        Me.lblDay35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay35.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay35.Location = New System.Drawing.Point(318, 290)
        Me.lblDay35.Name = "lblDay35"
        Me.lblDay35.Size = New System.Drawing.Size(50, 50)
        Me.lblDay35.TabIndex = 89
        Me.lblDay35.Tag = "شنبه"
        Me.lblDay35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay7
        '
        Me.lblDay7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay7.BackColor = System.Drawing.Color.LightGray
        Me.lblDay7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay7.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay7.Location = New System.Drawing.Point(318, 82)
        Me.lblDay7.Name = "lblDay7"
        Me.lblDay7.Size = New System.Drawing.Size(50, 50)
        Me.lblDay7.TabIndex = 61
        Me.lblDay7.Tag = "شنبه"
        Me.lblDay7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay34
        '
        Me.lblDay34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay34.BackColor = System.Drawing.Color.LightGray
        Me.lblDay34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay34.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay34.ForeColor = System.Drawing.Color.Red
        Me.lblDay34.Location = New System.Drawing.Point(6, 238)
        Me.lblDay34.Name = "lblDay34"
        Me.lblDay34.Size = New System.Drawing.Size(50, 50)
        Me.lblDay34.TabIndex = 88
        Me.lblDay34.Tag = "جمعه"
        Me.lblDay34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay8
        '
        Me.lblDay8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay8.BackColor = System.Drawing.Color.LightGray
        Me.lblDay8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay8.Location = New System.Drawing.Point(266, 82)
        Me.lblDay8.Name = "lblDay8"
        Me.lblDay8.Size = New System.Drawing.Size(50, 50)
        Me.lblDay8.TabIndex = 62
        Me.lblDay8.Tag = "یکشنبه"
        Me.lblDay8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay33
        '
        Me.lblDay33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay33.BackColor = System.Drawing.Color.LightGray
        Me.lblDay33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay33.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay33.Location = New System.Drawing.Point(58, 238)
        Me.lblDay33.Name = "lblDay33"
        Me.lblDay33.Size = New System.Drawing.Size(50, 50)
        Me.lblDay33.TabIndex = 87
        Me.lblDay33.Tag = "پنجشنبه"
        Me.lblDay33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay9
        '
        Me.lblDay9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay9.BackColor = System.Drawing.Color.LightGray
        Me.lblDay9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay9.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay9.Location = New System.Drawing.Point(214, 82)
        Me.lblDay9.Name = "lblDay9"
        Me.lblDay9.Size = New System.Drawing.Size(50, 50)
        Me.lblDay9.TabIndex = 63
        Me.lblDay9.Tag = "دوشنبه"
        Me.lblDay9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay32
        '
        Me.lblDay32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay32.BackColor = System.Drawing.Color.LightGray
        Me.lblDay32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay32.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay32.Location = New System.Drawing.Point(110, 238)
        Me.lblDay32.Name = "lblDay32"
        Me.lblDay32.Size = New System.Drawing.Size(50, 50)
        Me.lblDay32.TabIndex = 86
        Me.lblDay32.Tag = "چهارشنبه"
        Me.lblDay32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay10
        '
        Me.lblDay10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay10.BackColor = System.Drawing.Color.LightGray
        Me.lblDay10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay10.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay10.Location = New System.Drawing.Point(162, 82)
        Me.lblDay10.Name = "lblDay10"
        Me.lblDay10.Size = New System.Drawing.Size(50, 50)
        Me.lblDay10.TabIndex = 64
        Me.lblDay10.Tag = "سه شنبه"
        Me.lblDay10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay31
        '
        Me.lblDay31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay31.BackColor = System.Drawing.Color.LightGray
        Me.lblDay31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay31.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay31.Location = New System.Drawing.Point(162, 238)
        Me.lblDay31.Name = "lblDay31"
        Me.lblDay31.Size = New System.Drawing.Size(50, 50)
        Me.lblDay31.TabIndex = 85
        Me.lblDay31.Tag = "سه شنبه"
        Me.lblDay31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay11
        '
        Me.lblDay11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay11.BackColor = System.Drawing.Color.LightGray
        Me.lblDay11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay11.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay11.Location = New System.Drawing.Point(110, 82)
        Me.lblDay11.Name = "lblDay11"
        Me.lblDay11.Size = New System.Drawing.Size(50, 50)
        Me.lblDay11.TabIndex = 65
        Me.lblDay11.Tag = "چهارشنبه"
        Me.lblDay11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay30
        '
        Me.lblDay30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay30.BackColor = System.Drawing.Color.LightGray
        Me.lblDay30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay30.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay30.Location = New System.Drawing.Point(214, 238)
        Me.lblDay30.Name = "lblDay30"
        Me.lblDay30.Size = New System.Drawing.Size(50, 50)
        Me.lblDay30.TabIndex = 84
        Me.lblDay30.Tag = "دوشنبه"
        Me.lblDay30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay12
        '
        Me.lblDay12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay12.BackColor = System.Drawing.Color.LightGray
        Me.lblDay12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay12.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay12.Location = New System.Drawing.Point(58, 82)
        Me.lblDay12.Name = "lblDay12"
        Me.lblDay12.Size = New System.Drawing.Size(50, 50)
        Me.lblDay12.TabIndex = 66
        Me.lblDay12.Tag = "پنجشنبه"
        Me.lblDay12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay29
        '
        Me.lblDay29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay29.BackColor = System.Drawing.Color.LightGray
        Me.lblDay29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay29.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay29.Location = New System.Drawing.Point(266, 238)
        Me.lblDay29.Name = "lblDay29"
        Me.lblDay29.Size = New System.Drawing.Size(50, 50)
        Me.lblDay29.TabIndex = 83
        Me.lblDay29.Tag = "یکشنبه"
        Me.lblDay29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay13
        '
        Me.lblDay13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay13.BackColor = System.Drawing.Color.LightGray
        Me.lblDay13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay13.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay13.ForeColor = System.Drawing.Color.Red
        Me.lblDay13.Location = New System.Drawing.Point(6, 82)
        Me.lblDay13.Name = "lblDay13"
        Me.lblDay13.Size = New System.Drawing.Size(50, 50)
        Me.lblDay13.TabIndex = 67
        Me.lblDay13.Tag = "جمعه"
        Me.lblDay13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay28
        '
        Me.lblDay28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay28.BackColor = System.Drawing.Color.LightGray
        Me.lblDay28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay28.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay28.Location = New System.Drawing.Point(318, 238)
        Me.lblDay28.Name = "lblDay28"
        Me.lblDay28.Size = New System.Drawing.Size(50, 50)
        Me.lblDay28.TabIndex = 82
        Me.lblDay28.Tag = "شنبه"
        Me.lblDay28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay14
        '
        Me.lblDay14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay14.BackColor = System.Drawing.Color.LightGray
        Me.lblDay14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay14.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay14.Location = New System.Drawing.Point(318, 134)
        Me.lblDay14.Name = "lblDay14"
        Me.lblDay14.Size = New System.Drawing.Size(50, 50)
        Me.lblDay14.TabIndex = 68
        Me.lblDay14.Tag = "شنبه"
        Me.lblDay14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay27
        '
        Me.lblDay27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay27.BackColor = System.Drawing.Color.LightGray
        Me.lblDay27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay27.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay27.ForeColor = System.Drawing.Color.Red
        Me.lblDay27.Location = New System.Drawing.Point(6, 186)
        Me.lblDay27.Name = "lblDay27"
        Me.lblDay27.Size = New System.Drawing.Size(50, 50)
        Me.lblDay27.TabIndex = 81
        Me.lblDay27.Tag = "جمعه"
        Me.lblDay27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay15
        '
        Me.lblDay15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay15.BackColor = System.Drawing.Color.LightGray
        Me.lblDay15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay15.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay15.Location = New System.Drawing.Point(266, 134)
        Me.lblDay15.Name = "lblDay15"
        Me.lblDay15.Size = New System.Drawing.Size(50, 50)
        Me.lblDay15.TabIndex = 69
        Me.lblDay15.Tag = "یکشنبه"
        Me.lblDay15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay26
        '
        Me.lblDay26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay26.BackColor = System.Drawing.Color.LightGray
        Me.lblDay26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay26.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay26.Location = New System.Drawing.Point(58, 186)
        Me.lblDay26.Name = "lblDay26"
        Me.lblDay26.Size = New System.Drawing.Size(50, 50)
        Me.lblDay26.TabIndex = 80
        Me.lblDay26.Tag = "پنجشنبه"
        Me.lblDay26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay16
        '
        Me.lblDay16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay16.BackColor = System.Drawing.Color.LightGray
        Me.lblDay16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay16.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay16.Location = New System.Drawing.Point(214, 134)
        Me.lblDay16.Name = "lblDay16"
        Me.lblDay16.Size = New System.Drawing.Size(50, 50)
        Me.lblDay16.TabIndex = 70
        Me.lblDay16.Tag = "دوشنبه"
        Me.lblDay16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay25
        '
        Me.lblDay25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay25.BackColor = System.Drawing.Color.LightGray
        Me.lblDay25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay25.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay25.Location = New System.Drawing.Point(110, 186)
        Me.lblDay25.Name = "lblDay25"
        Me.lblDay25.Size = New System.Drawing.Size(50, 50)
        Me.lblDay25.TabIndex = 79
        Me.lblDay25.Tag = "چهارشنبه"
        Me.lblDay25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay17
        '
        Me.lblDay17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay17.BackColor = System.Drawing.Color.LightGray
        Me.lblDay17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay17.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay17.Location = New System.Drawing.Point(162, 134)
        Me.lblDay17.Name = "lblDay17"
        Me.lblDay17.Size = New System.Drawing.Size(50, 50)
        Me.lblDay17.TabIndex = 71
        Me.lblDay17.Tag = "سه شنبه"
        Me.lblDay17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay24
        '
        Me.lblDay24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay24.BackColor = System.Drawing.Color.LightGray
        Me.lblDay24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay24.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay24.Location = New System.Drawing.Point(162, 186)
        Me.lblDay24.Name = "lblDay24"
        Me.lblDay24.Size = New System.Drawing.Size(50, 50)
        Me.lblDay24.TabIndex = 78
        Me.lblDay24.Tag = "سه شنبه"
        Me.lblDay24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay18
        '
        Me.lblDay18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay18.BackColor = System.Drawing.Color.LightGray
        Me.lblDay18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay18.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay18.Location = New System.Drawing.Point(110, 134)
        Me.lblDay18.Name = "lblDay18"
        Me.lblDay18.Size = New System.Drawing.Size(50, 50)
        Me.lblDay18.TabIndex = 72
        Me.lblDay18.Tag = "چهارشنبه"
        Me.lblDay18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay23
        '
        Me.lblDay23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay23.BackColor = System.Drawing.Color.LightGray
        Me.lblDay23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay23.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay23.Location = New System.Drawing.Point(214, 186)
        Me.lblDay23.Name = "lblDay23"
        Me.lblDay23.Size = New System.Drawing.Size(50, 50)
        Me.lblDay23.TabIndex = 77
        Me.lblDay23.Tag = "دوشنبه"
        Me.lblDay23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay19
        '
        Me.lblDay19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay19.BackColor = System.Drawing.Color.LightGray
        Me.lblDay19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay19.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay19.Location = New System.Drawing.Point(58, 134)
        Me.lblDay19.Name = "lblDay19"
        Me.lblDay19.Size = New System.Drawing.Size(50, 50)
        Me.lblDay19.TabIndex = 73
        Me.lblDay19.Tag = "پنجشنبه"
        Me.lblDay19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay22
        '
        Me.lblDay22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay22.BackColor = System.Drawing.Color.LightGray
        Me.lblDay22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay22.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay22.Location = New System.Drawing.Point(266, 186)
        Me.lblDay22.Name = "lblDay22"
        Me.lblDay22.Size = New System.Drawing.Size(50, 50)
        Me.lblDay22.TabIndex = 76
        Me.lblDay22.Tag = "یکشنبه"
        Me.lblDay22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay20
        '
        Me.lblDay20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay20.BackColor = System.Drawing.Color.LightGray
        Me.lblDay20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay20.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay20.ForeColor = System.Drawing.Color.Red
        Me.lblDay20.Location = New System.Drawing.Point(6, 134)
        Me.lblDay20.Name = "lblDay20"
        Me.lblDay20.Size = New System.Drawing.Size(50, 50)
        Me.lblDay20.TabIndex = 74
        Me.lblDay20.Tag = "جمعه"
        Me.lblDay20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay21
        '
        Me.lblDay21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDay21.BackColor = System.Drawing.Color.LightGray
        Me.lblDay21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDay21.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblDay21.Location = New System.Drawing.Point(318, 186)
        Me.lblDay21.Name = "lblDay21"
        Me.lblDay21.Size = New System.Drawing.Size(50, 50)
        Me.lblDay21.TabIndex = 75
        Me.lblDay21.Tag = "شنبه"
        Me.lblDay21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAboutUs
        '
        Me.btnAboutUs.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAboutUs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAboutUs.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAboutUs.Location = New System.Drawing.Point(140, 528)
        Me.btnAboutUs.Name = "btnAboutUs"
        Me.btnAboutUs.Size = New System.Drawing.Size(65, 23)
        Me.btnAboutUs.TabIndex = 46
        Me.btnAboutUs.TabStop = False
        Me.btnAboutUs.Text = "درباره ما"
        '
        'Timer_StartInternetCommunication
        '
        Me.Timer_StartInternetCommunication.Enabled = True
        Me.Timer_StartInternetCommunication.Interval = 150000
        '
        'Timer_SiteView
        '
        Me.Timer_SiteView.Interval = 300000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 561)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "سررسید هجری شمسی"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCalendar.ResumeLayout(False)
        Me.PanelCalendar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
