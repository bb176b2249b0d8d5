<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeWork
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeeWork))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmdCalcWeek = New System.Windows.Forms.Button()
        Me.lstDepartment = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.cmbWeekNumber = New System.Windows.Forms.ComboBox()
        Me.cboMonth = New System.Windows.Forms.ComboBox()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Grid3 = New System.Windows.Forms.DataGridView()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHours_2 = New System.Windows.Forms.TextBox()
        Me.txtHours_1 = New System.Windows.Forms.TextBox()
        Me.txtHours_0 = New System.Windows.Forms.TextBox()
        Me.txtHours_3 = New System.Windows.Forms.TextBox()
        Me.txtNumber_2 = New System.Windows.Forms.TextBox()
        Me.txtNumber_1 = New System.Windows.Forms.TextBox()
        Me.txtNumber_0 = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdCalc = New System.Windows.Forms.Button()
        Me.txtToYear = New System.Windows.Forms.TextBox()
        Me.cboToWeek = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFromYear = New System.Windows.Forms.TextBox()
        Me.cboFromWeek = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.cmdStartPrint = New System.Windows.Forms.Button()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Frame1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.cmdCalcWeek)
        Me.Frame1.Controls.Add(Me.lstDepartment)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.btnHelp)
        Me.Frame1.Controls.Add(Me.cmdPrint)
        Me.Frame1.Controls.Add(Me.txtYear)
        Me.Frame1.Controls.Add(Me.cmbWeekNumber)
        Me.Frame1.Controls.Add(Me.cboMonth)
        Me.Frame1.Controls.Add(Me.cboDepartment)
        Me.Frame1.Location = New System.Drawing.Point(11, 13)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(679, 79)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'cmdCalcWeek
        '
        Me.cmdCalcWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcWeek.Location = New System.Drawing.Point(553, 12)
        Me.cmdCalcWeek.Name = "cmdCalcWeek"
        Me.cmdCalcWeek.Size = New System.Drawing.Size(74, 61)
        Me.cmdCalcWeek.TabIndex = 35
        Me.cmdCalcWeek.Text = "Calculate Week"
        Me.cmdCalcWeek.UseVisualStyleBackColor = True
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(20, 42)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(121, 17)
        Me.lstDepartment.TabIndex = 34
        Me.lstDepartment.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(430, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 14)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Year:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(221, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 18)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Week:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(221, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 18)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Month:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Department:"
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(638, 12)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 31)
        Me.btnHelp.TabIndex = 29
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(637, 42)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(36, 32)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(433, 46)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(75, 20)
        Me.txtYear.TabIndex = 3
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbWeekNumber
        '
        Me.cmbWeekNumber.FormattingEnabled = True
        Me.cmbWeekNumber.Location = New System.Drawing.Point(306, 46)
        Me.cmbWeekNumber.Name = "cmbWeekNumber"
        Me.cmbWeekNumber.Size = New System.Drawing.Size(83, 21)
        Me.cmbWeekNumber.TabIndex = 2
        '
        'cboMonth
        '
        Me.cboMonth.FormattingEnabled = True
        Me.cboMonth.Location = New System.Drawing.Point(306, 19)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(83, 21)
        Me.cboMonth.TabIndex = 1
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(20, 40)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(195, 21)
        Me.cboDepartment.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(13, 101)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(681, 435)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Grid1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(673, 409)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Weekly"
        '
        'Grid1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Grid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.Grid1.Location = New System.Drawing.Point(6, 6)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.Size = New System.Drawing.Size(651, 390)
        Me.Grid1.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.HeaderText = "Employee Name"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        'Column2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "Monday"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 90
        '
        'Column3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = "Tuesday"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 90
        '
        'Column4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "Wednesday"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 90
        '
        'Column5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column5.HeaderText = "Thursday"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 90
        '
        'Column6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column6.HeaderText = "Friday"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 90
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Frame5)
        Me.TabPage2.Controls.Add(Me.Frame4)
        Me.TabPage2.Controls.Add(Me.Frame3)
        Me.TabPage2.Controls.Add(Me.Frame2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(673, 409)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "From Date To Date"
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.Grid3)
        Me.Frame5.Location = New System.Drawing.Point(344, 216)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(316, 181)
        Me.Frame5.TabIndex = 3
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Part time employee:"
        '
        'Grid3
        '
        Me.Grid3.AllowUserToAddRows = False
        Me.Grid3.AllowUserToDeleteRows = False
        Me.Grid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8})
        Me.Grid3.Location = New System.Drawing.Point(10, 23)
        Me.Grid3.Name = "Grid3"
        Me.Grid3.Size = New System.Drawing.Size(292, 148)
        Me.Grid3.TabIndex = 1
        '
        'Column8
        '
        Me.Column8.HeaderText = "Employee Name"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 250
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Grid2)
        Me.Frame4.Location = New System.Drawing.Point(12, 216)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(315, 181)
        Me.Frame4.TabIndex = 2
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Full time employee:"
        '
        'Grid2
        '
        Me.Grid2.AllowUserToAddRows = False
        Me.Grid2.AllowUserToDeleteRows = False
        Me.Grid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7})
        Me.Grid2.Location = New System.Drawing.Point(12, 23)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.Size = New System.Drawing.Size(292, 148)
        Me.Grid2.TabIndex = 0
        '
        'Column7
        '
        Me.Column7.HeaderText = "Employee Name"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 250
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Controls.Add(Me.txtHours_2)
        Me.Frame3.Controls.Add(Me.txtHours_1)
        Me.Frame3.Controls.Add(Me.txtHours_0)
        Me.Frame3.Controls.Add(Me.txtHours_3)
        Me.Frame3.Controls.Add(Me.txtNumber_2)
        Me.Frame3.Controls.Add(Me.txtNumber_1)
        Me.Frame3.Controls.Add(Me.txtNumber_0)
        Me.Frame3.Location = New System.Drawing.Point(11, 94)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(648, 113)
        Me.Frame3.TabIndex = 1
        Me.Frame3.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(340, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 18)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Number Of Work Years:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(340, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 18)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Total number of Employee:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(340, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 18)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Number of part time Employee:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(340, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 18)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Number of full time Employee:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(11, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 18)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Sum Hours:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(11, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(190, 18)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Sum Hours parttime employee:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 18)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Sum Hours fulltime employee:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHours_2
        '
        Me.txtHours_2.Location = New System.Drawing.Point(207, 62)
        Me.txtHours_2.Name = "txtHours_2"
        Me.txtHours_2.Size = New System.Drawing.Size(127, 20)
        Me.txtHours_2.TabIndex = 6
        Me.txtHours_2.Text = "0"
        Me.txtHours_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHours_1
        '
        Me.txtHours_1.Location = New System.Drawing.Point(207, 40)
        Me.txtHours_1.Name = "txtHours_1"
        Me.txtHours_1.Size = New System.Drawing.Size(127, 20)
        Me.txtHours_1.TabIndex = 5
        Me.txtHours_1.Text = "0"
        Me.txtHours_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHours_0
        '
        Me.txtHours_0.Location = New System.Drawing.Point(207, 19)
        Me.txtHours_0.Name = "txtHours_0"
        Me.txtHours_0.Size = New System.Drawing.Size(127, 20)
        Me.txtHours_0.TabIndex = 4
        Me.txtHours_0.Text = "0"
        Me.txtHours_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHours_3
        '
        Me.txtHours_3.Location = New System.Drawing.Point(506, 81)
        Me.txtHours_3.Name = "txtHours_3"
        Me.txtHours_3.Size = New System.Drawing.Size(127, 20)
        Me.txtHours_3.TabIndex = 3
        Me.txtHours_3.Text = "0"
        Me.txtHours_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNumber_2
        '
        Me.txtNumber_2.Location = New System.Drawing.Point(506, 59)
        Me.txtNumber_2.Name = "txtNumber_2"
        Me.txtNumber_2.Size = New System.Drawing.Size(127, 20)
        Me.txtNumber_2.TabIndex = 2
        Me.txtNumber_2.Text = "0"
        Me.txtNumber_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNumber_1
        '
        Me.txtNumber_1.Location = New System.Drawing.Point(506, 38)
        Me.txtNumber_1.Name = "txtNumber_1"
        Me.txtNumber_1.Size = New System.Drawing.Size(127, 20)
        Me.txtNumber_1.TabIndex = 1
        Me.txtNumber_1.Text = "0"
        Me.txtNumber_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNumber_0
        '
        Me.txtNumber_0.Location = New System.Drawing.Point(506, 17)
        Me.txtNumber_0.Name = "txtNumber_0"
        Me.txtNumber_0.Size = New System.Drawing.Size(127, 20)
        Me.txtNumber_0.TabIndex = 0
        Me.txtNumber_0.Text = "0"
        Me.txtNumber_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cmdCalc)
        Me.Frame2.Controls.Add(Me.txtToYear)
        Me.Frame2.Controls.Add(Me.cboToWeek)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.txtFromYear)
        Me.Frame2.Controls.Add(Me.cboFromWeek)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Location = New System.Drawing.Point(10, 16)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(650, 68)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        '
        'cmdCalc
        '
        Me.cmdCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalc.Location = New System.Drawing.Point(559, 11)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(85, 51)
        Me.cmdCalc.TabIndex = 39
        Me.cmdCalc.Text = "Calculate"
        Me.cmdCalc.UseVisualStyleBackColor = True
        '
        'txtToYear
        '
        Me.txtToYear.Location = New System.Drawing.Point(441, 29)
        Me.txtToYear.Name = "txtToYear"
        Me.txtToYear.Size = New System.Drawing.Size(75, 20)
        Me.txtToYear.TabIndex = 38
        Me.txtToYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboToWeek
        '
        Me.cboToWeek.FormattingEnabled = True
        Me.cboToWeek.Location = New System.Drawing.Point(352, 29)
        Me.cboToWeek.Name = "cboToWeek"
        Me.cboToWeek.Size = New System.Drawing.Size(83, 21)
        Me.cboToWeek.TabIndex = 37
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(273, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 18)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "To Week:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFromYear
        '
        Me.txtFromYear.Location = New System.Drawing.Point(183, 28)
        Me.txtFromYear.Name = "txtFromYear"
        Me.txtFromYear.Size = New System.Drawing.Size(75, 20)
        Me.txtFromYear.TabIndex = 35
        Me.txtFromYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboFromWeek
        '
        Me.cboFromWeek.FormattingEnabled = True
        Me.cboFromWeek.Location = New System.Drawing.Point(94, 28)
        Me.cboFromWeek.Name = "cboFromWeek"
        Me.cboFromWeek.Size = New System.Drawing.Size(83, 21)
        Me.cboFromWeek.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 18)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "From Week:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Frame6.Controls.Add(Me.cmdStartPrint)
        Me.Frame6.Controls.Add(Me.Check2)
        Me.Frame6.Controls.Add(Me.Check1)
        Me.Frame6.Location = New System.Drawing.Point(450, 12)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(193, 99)
        Me.Frame6.TabIndex = 3
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Print Options:"
        Me.Frame6.Visible = False
        '
        'cmdStartPrint
        '
        Me.cmdStartPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStartPrint.Location = New System.Drawing.Point(15, 68)
        Me.cmdStartPrint.Name = "cmdStartPrint"
        Me.cmdStartPrint.Size = New System.Drawing.Size(172, 23)
        Me.cmdStartPrint.TabIndex = 2
        Me.cmdStartPrint.Text = "Start Printing"
        Me.cmdStartPrint.UseVisualStyleBackColor = True
        '
        'Check2
        '
        Me.Check2.AutoSize = True
        Me.Check2.Checked = True
        Me.Check2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check2.Location = New System.Drawing.Point(15, 45)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(93, 17)
        Me.Check2.TabIndex = 1
        Me.Check2.Text = "Use MS Word"
        Me.Check2.UseVisualStyleBackColor = True
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Location = New System.Drawing.Point(15, 22)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(157, 17)
        Me.Check1.TabIndex = 0
        Me.Check1.Text = "Use Windows default prnter"
        Me.Check1.UseVisualStyleBackColor = True
        '
        'frmEmployeeWork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(700, 546)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployeeWork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employe Work Week"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        CType(Me.Grid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents cmbWeekNumber As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents txtToYear As System.Windows.Forms.TextBox
    Friend WithEvents cboToWeek As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFromYear As System.Windows.Forms.TextBox
    Friend WithEvents cboFromWeek As System.Windows.Forms.ComboBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtHours_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHours_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHours_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtHours_3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNumber_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNumber_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNumber_0 As System.Windows.Forms.TextBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid3 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid2 As System.Windows.Forms.DataGridView
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdCalcWeek As System.Windows.Forms.Button
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdStartPrint As System.Windows.Forms.Button
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox

End Class
