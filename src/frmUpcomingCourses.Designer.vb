<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpcomingCourses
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpcomingCourses))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.cmdStartPrint = New System.Windows.Forms.Button
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.radBut2 = New System.Windows.Forms.RadioButton
        Me.radBut1 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.lstGroup1 = New System.Windows.Forms.ListBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.dateCourse = New System.Windows.Forms.DateTimePicker
        Me.cmdInternet = New System.Windows.Forms.Button
        Me.cmdMail = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.cboDimension = New System.Windows.Forms.ComboBox
        Me.txtInternet = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.txtSignUp = New System.Windows.Forms.TextBox
        Me.txtCost = New System.Windows.Forms.TextBox
        Me.txtDuration = New System.Windows.Forms.TextBox
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtSupplier = New System.Windows.Forms.TextBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtCourse = New System.Windows.Forms.TextBox
        Me.cboGroup1 = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.cmdDeleteDocument = New System.Windows.Forms.Button
        Me.List4_1 = New System.Windows.Forms.ListBox
        Me.List4 = New System.Windows.Forms.ListBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.cmdShow = New System.Windows.Forms.Button
        Me.txtDocumentName = New System.Windows.Forms.TextBox
        Me.txtDocumentDescrip = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmdDelteParticipants = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.cmdAddEmployee = New System.Windows.Forms.Button
        Me.lstEmployee = New System.Windows.Forms.ListBox
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.List3_1 = New System.Windows.Forms.ListBox
        Me.List3 = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lstGroup0 = New System.Windows.Forms.ListBox
        Me.cboGroup0 = New System.Windows.Forms.ComboBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List2 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.CMD1 = New System.Windows.Forms.OpenFileDialog
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(287, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(453, 485)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Frame5)
        Me.TabPage1.Controls.Add(Me.Frame2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(445, 459)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Course Description"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Honeydew
        Me.Frame5.Controls.Add(Me.cmdStartPrint)
        Me.Frame5.Controls.Add(Me.chk2)
        Me.Frame5.Controls.Add(Me.chk1)
        Me.Frame5.Controls.Add(Me.radBut2)
        Me.Frame5.Controls.Add(Me.radBut1)
        Me.Frame5.Location = New System.Drawing.Point(3, 286)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(185, 167)
        Me.Frame5.TabIndex = 1
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Print Options:"
        Me.Frame5.Visible = False
        '
        'cmdStartPrint
        '
        Me.cmdStartPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStartPrint.Location = New System.Drawing.Point(10, 133)
        Me.cmdStartPrint.Name = "cmdStartPrint"
        Me.cmdStartPrint.Size = New System.Drawing.Size(155, 24)
        Me.cmdStartPrint.TabIndex = 4
        Me.cmdStartPrint.Text = "Start Printing"
        Me.cmdStartPrint.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Location = New System.Drawing.Point(10, 106)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(123, 17)
        Me.chk2.TabIndex = 3
        Me.chk2.Text = "Print using MS Word"
        Me.chk2.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Location = New System.Drawing.Point(10, 85)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(142, 17)
        Me.chk1.TabIndex = 2
        Me.chk1.Text = "Print using default printer"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'radBut2
        '
        Me.radBut2.AutoSize = True
        Me.radBut2.Location = New System.Drawing.Point(10, 46)
        Me.radBut2.Name = "radBut2"
        Me.radBut2.Size = New System.Drawing.Size(116, 17)
        Me.radBut2.TabIndex = 1
        Me.radBut2.Text = "Print marked Group"
        Me.radBut2.UseVisualStyleBackColor = True
        '
        'radBut1
        '
        Me.radBut1.AutoSize = True
        Me.radBut1.Checked = True
        Me.radBut1.Location = New System.Drawing.Point(10, 24)
        Me.radBut1.Name = "radBut1"
        Me.radBut1.Size = New System.Drawing.Size(101, 17)
        Me.radBut1.TabIndex = 0
        Me.radBut1.TabStop = True
        Me.radBut1.Text = "Print All Courses"
        Me.radBut1.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.lstGroup1)
        Me.Frame2.Controls.Add(Me.DateTimePicker1)
        Me.Frame2.Controls.Add(Me.dateCourse)
        Me.Frame2.Controls.Add(Me.cmdInternet)
        Me.Frame2.Controls.Add(Me.cmdMail)
        Me.Frame2.Controls.Add(Me.Label15)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.cboCurrency)
        Me.Frame2.Controls.Add(Me.cboDimension)
        Me.Frame2.Controls.Add(Me.txtInternet)
        Me.Frame2.Controls.Add(Me.txtEmail)
        Me.Frame2.Controls.Add(Me.txtFax)
        Me.Frame2.Controls.Add(Me.txtPhone)
        Me.Frame2.Controls.Add(Me.txtSignUp)
        Me.Frame2.Controls.Add(Me.txtCost)
        Me.Frame2.Controls.Add(Me.txtDuration)
        Me.Frame2.Controls.Add(Me.txtLocation)
        Me.Frame2.Controls.Add(Me.txtSupplier)
        Me.Frame2.Controls.Add(Me.txtDescription)
        Me.Frame2.Controls.Add(Me.txtName)
        Me.Frame2.Controls.Add(Me.txtCourse)
        Me.Frame2.Controls.Add(Me.cboGroup1)
        Me.Frame2.Location = New System.Drawing.Point(12, 14)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(419, 431)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        '
        'lstGroup1
        '
        Me.lstGroup1.FormattingEnabled = True
        Me.lstGroup1.Location = New System.Drawing.Point(185, 22)
        Me.lstGroup1.Name = "lstGroup1"
        Me.lstGroup1.Size = New System.Drawing.Size(91, 17)
        Me.lstGroup1.TabIndex = 33
        Me.lstGroup1.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(180, 294)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(81, 20)
        Me.DateTimePicker1.TabIndex = 32
        Me.DateTimePicker1.Visible = False
        '
        'dateCourse
        '
        Me.dateCourse.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateCourse.Location = New System.Drawing.Point(185, 50)
        Me.dateCourse.Name = "dateCourse"
        Me.dateCourse.Size = New System.Drawing.Size(95, 20)
        Me.dateCourse.TabIndex = 31
        Me.dateCourse.Visible = False
        '
        'cmdInternet
        '
        Me.cmdInternet.Image = CType(resources.GetObject("cmdInternet.Image"), System.Drawing.Image)
        Me.cmdInternet.Location = New System.Drawing.Point(386, 398)
        Me.cmdInternet.Name = "cmdInternet"
        Me.cmdInternet.Size = New System.Drawing.Size(26, 21)
        Me.cmdInternet.TabIndex = 30
        Me.cmdInternet.UseVisualStyleBackColor = True
        '
        'cmdMail
        '
        Me.cmdMail.Image = CType(resources.GetObject("cmdMail.Image"), System.Drawing.Image)
        Me.cmdMail.Location = New System.Drawing.Point(386, 373)
        Me.cmdMail.Name = "cmdMail"
        Me.cmdMail.Size = New System.Drawing.Size(26, 19)
        Me.cmdMail.TabIndex = 29
        Me.cmdMail.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 399)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 22)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Internet Homepage:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 373)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(159, 22)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Email Address:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 347)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(159, 22)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Fax Number:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 321)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 22)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Phone Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(159, 22)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Last Sign-Up Date:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(159, 22)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Course Cost:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 243)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 22)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Course Duration:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(159, 22)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Course Location:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 191)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 22)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Course Supplier:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(159, 22)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Course Description:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 22)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Course Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 22)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Course Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Course Group:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(252, 268)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(74, 21)
        Me.cboCurrency.Sorted = True
        Me.cboCurrency.TabIndex = 15
        '
        'cboDimension
        '
        Me.cboDimension.FormattingEnabled = True
        Me.cboDimension.Location = New System.Drawing.Point(252, 242)
        Me.cboDimension.Name = "cboDimension"
        Me.cboDimension.Size = New System.Drawing.Size(74, 21)
        Me.cboDimension.TabIndex = 14
        '
        'txtInternet
        '
        Me.txtInternet.Location = New System.Drawing.Point(179, 399)
        Me.txtInternet.Name = "txtInternet"
        Me.txtInternet.Size = New System.Drawing.Size(201, 20)
        Me.txtInternet.TabIndex = 13
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(179, 373)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(201, 20)
        Me.txtEmail.TabIndex = 12
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(179, 347)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(234, 20)
        Me.txtFax.TabIndex = 11
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(179, 321)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(234, 20)
        Me.txtPhone.TabIndex = 10
        '
        'txtSignUp
        '
        Me.txtSignUp.Location = New System.Drawing.Point(179, 295)
        Me.txtSignUp.Name = "txtSignUp"
        Me.txtSignUp.Size = New System.Drawing.Size(96, 20)
        Me.txtSignUp.TabIndex = 9
        Me.txtSignUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSignUp.Visible = False
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(179, 269)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(67, 20)
        Me.txtCost.TabIndex = 8
        Me.txtCost.Text = "0"
        Me.txtCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDuration
        '
        Me.txtDuration.Location = New System.Drawing.Point(179, 243)
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(67, 20)
        Me.txtDuration.TabIndex = 7
        Me.txtDuration.Text = "0"
        Me.txtDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(179, 217)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(234, 20)
        Me.txtLocation.TabIndex = 6
        '
        'txtSupplier
        '
        Me.txtSupplier.Location = New System.Drawing.Point(179, 191)
        Me.txtSupplier.Name = "txtSupplier"
        Me.txtSupplier.Size = New System.Drawing.Size(234, 20)
        Me.txtSupplier.TabIndex = 5
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(179, 102)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(234, 83)
        Me.txtDescription.TabIndex = 4
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(179, 76)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(234, 20)
        Me.txtName.TabIndex = 3
        '
        'txtCourse
        '
        Me.txtCourse.Location = New System.Drawing.Point(180, 50)
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Size = New System.Drawing.Size(96, 20)
        Me.txtCourse.TabIndex = 2
        Me.txtCourse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboGroup1
        '
        Me.cboGroup1.FormattingEnabled = True
        Me.cboGroup1.Location = New System.Drawing.Point(179, 19)
        Me.cboGroup1.Name = "cboGroup1"
        Me.cboGroup1.Size = New System.Drawing.Size(135, 21)
        Me.cboGroup1.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Frame3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(445, 459)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Course Documents"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.cmdDeleteDocument)
        Me.Frame3.Controls.Add(Me.List4_1)
        Me.Frame3.Controls.Add(Me.List4)
        Me.Frame3.Controls.Add(Me.Label17)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.cmdOpen)
        Me.Frame3.Controls.Add(Me.cmdShow)
        Me.Frame3.Controls.Add(Me.txtDocumentName)
        Me.Frame3.Controls.Add(Me.txtDocumentDescrip)
        Me.Frame3.Location = New System.Drawing.Point(17, 19)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(412, 427)
        Me.Frame3.TabIndex = 0
        Me.Frame3.TabStop = False
        '
        'cmdDeleteDocument
        '
        Me.cmdDeleteDocument.Enabled = False
        Me.cmdDeleteDocument.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteDocument.Location = New System.Drawing.Point(15, 393)
        Me.cmdDeleteDocument.Name = "cmdDeleteDocument"
        Me.cmdDeleteDocument.Size = New System.Drawing.Size(170, 26)
        Me.cmdDeleteDocument.TabIndex = 32
        Me.cmdDeleteDocument.Text = "Delete The Document"
        Me.cmdDeleteDocument.UseVisualStyleBackColor = True
        '
        'List4_1
        '
        Me.List4_1.FormattingEnabled = True
        Me.List4_1.Location = New System.Drawing.Point(87, 103)
        Me.List4_1.Name = "List4_1"
        Me.List4_1.Size = New System.Drawing.Size(30, 251)
        Me.List4_1.TabIndex = 31
        Me.List4_1.Visible = False
        '
        'List4
        '
        Me.List4.FormattingEnabled = True
        Me.List4.Location = New System.Drawing.Point(15, 103)
        Me.List4.Name = "List4"
        Me.List4.Size = New System.Drawing.Size(102, 251)
        Me.List4.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(36, 51)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(159, 22)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Document Description:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(36, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(159, 22)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Document Name:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.Location = New System.Drawing.Point(381, 19)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(24, 24)
        Me.cmdOpen.TabIndex = 8
        Me.cmdOpen.UseVisualStyleBackColor = True
        '
        'cmdShow
        '
        Me.cmdShow.Enabled = False
        Me.cmdShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShow.Location = New System.Drawing.Point(15, 360)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.Size = New System.Drawing.Size(170, 26)
        Me.cmdShow.TabIndex = 7
        Me.cmdShow.Text = "Show The Document"
        Me.cmdShow.UseVisualStyleBackColor = True
        '
        'txtDocumentName
        '
        Me.txtDocumentName.Location = New System.Drawing.Point(201, 19)
        Me.txtDocumentName.Name = "txtDocumentName"
        Me.txtDocumentName.Size = New System.Drawing.Size(174, 20)
        Me.txtDocumentName.TabIndex = 6
        '
        'txtDocumentDescrip
        '
        Me.txtDocumentDescrip.Location = New System.Drawing.Point(201, 51)
        Me.txtDocumentDescrip.Multiline = True
        Me.txtDocumentDescrip.Name = "txtDocumentDescrip"
        Me.txtDocumentDescrip.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDocumentDescrip.Size = New System.Drawing.Size(205, 359)
        Me.txtDocumentDescrip.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.cmdDelteParticipants)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Frame4)
        Me.TabPage3.Controls.Add(Me.List3_1)
        Me.TabPage3.Controls.Add(Me.List3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(445, 459)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Course Participants"
        '
        'cmdDelteParticipants
        '
        Me.cmdDelteParticipants.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelteParticipants.Location = New System.Drawing.Point(18, 425)
        Me.cmdDelteParticipants.Name = "cmdDelteParticipants"
        Me.cmdDelteParticipants.Size = New System.Drawing.Size(172, 23)
        Me.cmdDelteParticipants.TabIndex = 29
        Me.cmdDelteParticipants.Text = "Delete Participant"
        Me.cmdDelteParticipants.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(15, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(176, 22)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Course Participants"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.cmdAddEmployee)
        Me.Frame4.Controls.Add(Me.lstEmployee)
        Me.Frame4.Controls.Add(Me.cboEmployee)
        Me.Frame4.Location = New System.Drawing.Point(206, 36)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(227, 146)
        Me.Frame4.TabIndex = 2
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Add New Participant:"
        '
        'cmdAddEmployee
        '
        Me.cmdAddEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddEmployee.Location = New System.Drawing.Point(16, 96)
        Me.cmdAddEmployee.Name = "cmdAddEmployee"
        Me.cmdAddEmployee.Size = New System.Drawing.Size(201, 26)
        Me.cmdAddEmployee.TabIndex = 2
        Me.cmdAddEmployee.Text = "Add This Employee"
        Me.cmdAddEmployee.UseVisualStyleBackColor = True
        '
        'lstEmployee
        '
        Me.lstEmployee.FormattingEnabled = True
        Me.lstEmployee.Location = New System.Drawing.Point(35, 55)
        Me.lstEmployee.Name = "lstEmployee"
        Me.lstEmployee.Size = New System.Drawing.Size(137, 17)
        Me.lstEmployee.TabIndex = 1
        Me.lstEmployee.Visible = False
        '
        'cboEmployee
        '
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(16, 53)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(201, 21)
        Me.cboEmployee.TabIndex = 0
        '
        'List3_1
        '
        Me.List3_1.FormattingEnabled = True
        Me.List3_1.Location = New System.Drawing.Point(136, 37)
        Me.List3_1.Name = "List3_1"
        Me.List3_1.Size = New System.Drawing.Size(55, 381)
        Me.List3_1.TabIndex = 1
        Me.List3_1.Visible = False
        '
        'List3
        '
        Me.List3.FormattingEnabled = True
        Me.List3.Location = New System.Drawing.Point(18, 37)
        Me.List3.Name = "List3"
        Me.List3.Size = New System.Drawing.Size(173, 381)
        Me.List3.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.lstGroup0)
        Me.Frame1.Controls.Add(Me.cboGroup0)
        Me.Frame1.Location = New System.Drawing.Point(9, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(272, 66)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Course Groups:"
        '
        'lstGroup0
        '
        Me.lstGroup0.FormattingEnabled = True
        Me.lstGroup0.Location = New System.Drawing.Point(77, 34)
        Me.lstGroup0.Name = "lstGroup0"
        Me.lstGroup0.Size = New System.Drawing.Size(91, 17)
        Me.lstGroup0.TabIndex = 1
        Me.lstGroup0.Visible = False
        '
        'cboGroup0
        '
        Me.cboGroup0.FormattingEnabled = True
        Me.cboGroup0.Location = New System.Drawing.Point(64, 31)
        Me.cboGroup0.Name = "cboGroup0"
        Me.cboGroup0.Size = New System.Drawing.Size(135, 21)
        Me.cboGroup0.TabIndex = 0
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 103)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(87, 368)
        Me.List1.TabIndex = 2
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(100, 103)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(181, 368)
        Me.List2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Course Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(97, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Course Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(56, 104)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(43, 368)
        Me.List1_1.TabIndex = 6
        Me.List1_1.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(12, 471)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 29
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(221, 471)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 26)
        Me.cmdDelete.TabIndex = 28
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(190, 471)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(30, 26)
        Me.cmdNew.TabIndex = 27
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(251, 471)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(30, 26)
        Me.cmdPrint.TabIndex = 30
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'CMD1
        '
        Me.CMD1.FileName = "OpenFileDialog1"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(202, 5)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(78, 67)
        Me.Picture1.TabIndex = 31
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'frmUpcomingCourses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(749, 503)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Picture1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpcomingCourses"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upcoming Courses"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboGroup0 As System.Windows.Forms.ComboBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboGroup1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtSupplier As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCourse As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents cboDimension As System.Windows.Forms.ComboBox
    Friend WithEvents txtInternet As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtSignUp As System.Windows.Forms.TextBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents txtDocumentName As System.Windows.Forms.TextBox
    Friend WithEvents txtDocumentDescrip As System.Windows.Forms.TextBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents List3_1 As System.Windows.Forms.ListBox
    Friend WithEvents List3 As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdAddEmployee As System.Windows.Forms.Button
    Friend WithEvents lstEmployee As System.Windows.Forms.ListBox
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents cmdInternet As System.Windows.Forms.Button
    Friend WithEvents cmdMail As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateCourse As System.Windows.Forms.DateTimePicker
    Friend WithEvents CMD1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lstGroup1 As System.Windows.Forms.ListBox
    Friend WithEvents lstGroup0 As System.Windows.Forms.ListBox
    Friend WithEvents List4_1 As System.Windows.Forms.ListBox
    Friend WithEvents List4 As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeleteDocument As System.Windows.Forms.Button
    Friend WithEvents cmdDelteParticipants As System.Windows.Forms.Button
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents radBut2 As System.Windows.Forms.RadioButton
    Friend WithEvents radBut1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdStartPrint As System.Windows.Forms.Button
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
End Class
