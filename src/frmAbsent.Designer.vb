<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbsent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbsent))
        Me.Tabl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtAbsentTo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.dateAbsentTo = New System.Windows.Forms.DateTimePicker
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.txtDepartmentID = New System.Windows.Forms.TextBox
        Me.lstDepartment = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.chkAbsenceChild = New System.Windows.Forms.CheckBox
        Me.chkWODocu = New System.Windows.Forms.CheckBox
        Me.chkWDocu = New System.Windows.Forms.CheckBox
        Me.dateAbsent = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.List2_1 = New System.Windows.Forms.ListBox
        Me.List2 = New System.Windows.Forms.ListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Month1 = New System.Windows.Forms.MonthCalendar
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.Tabl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tabl1
        '
        Me.Tabl1.Controls.Add(Me.TabPage1)
        Me.Tabl1.Controls.Add(Me.TabPage2)
        Me.Tabl1.Location = New System.Drawing.Point(214, 6)
        Me.Tabl1.Name = "Tabl1"
        Me.Tabl1.SelectedIndex = 0
        Me.Tabl1.Size = New System.Drawing.Size(692, 483)
        Me.Tabl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmdPrint)
        Me.TabPage1.Controls.Add(Me.btnHelp)
        Me.TabPage1.Controls.Add(Me.cmdDelete)
        Me.TabPage1.Controls.Add(Me.cmdNew)
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.List2_1)
        Me.TabPage1.Controls.Add(Me.List2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(684, 457)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Absence"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(256, 420)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(32, 24)
        Me.cmdPrint.TabIndex = 11
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(618, 420)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 24)
        Me.btnHelp.TabIndex = 10
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(218, 420)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(32, 24)
        Me.cmdDelete.TabIndex = 9
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(180, 420)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(32, 24)
        Me.cmdNew.TabIndex = 8
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtAbsentTo)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.cmdCalculate)
        Me.Frame1.Controls.Add(Me.dateAbsentTo)
        Me.Frame1.Controls.Add(Me.txtDate)
        Me.Frame1.Controls.Add(Me.txtDepartmentID)
        Me.Frame1.Controls.Add(Me.lstDepartment)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.cboDepartment)
        Me.Frame1.Controls.Add(Me.txtReason)
        Me.Frame1.Controls.Add(Me.chkAbsenceChild)
        Me.Frame1.Controls.Add(Me.chkWODocu)
        Me.Frame1.Controls.Add(Me.chkWDocu)
        Me.Frame1.Controls.Add(Me.dateAbsent)
        Me.Frame1.Location = New System.Drawing.Point(179, 40)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(470, 374)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'txtAbsentTo
        '
        Me.txtAbsentTo.Enabled = False
        Me.txtAbsentTo.Location = New System.Drawing.Point(169, 46)
        Me.txtAbsentTo.Name = "txtAbsentTo"
        Me.txtAbsentTo.Size = New System.Drawing.Size(94, 20)
        Me.txtAbsentTo.TabIndex = 37
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(157, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Absent date to:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Enabled = False
        Me.cmdCalculate.Image = CType(resources.GetObject("cmdCalculate.Image"), System.Drawing.Image)
        Me.cmdCalculate.Location = New System.Drawing.Point(269, 20)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(42, 45)
        Me.cmdCalculate.TabIndex = 35
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'dateAbsentTo
        '
        Me.dateAbsentTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateAbsentTo.Location = New System.Drawing.Point(169, 45)
        Me.dateAbsentTo.Name = "dateAbsentTo"
        Me.dateAbsentTo.Size = New System.Drawing.Size(94, 20)
        Me.dateAbsentTo.TabIndex = 34
        Me.dateAbsentTo.Visible = False
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(169, 19)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(94, 20)
        Me.txtDate.TabIndex = 18
        Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDepartmentID
        '
        Me.txtDepartmentID.Location = New System.Drawing.Point(324, 321)
        Me.txtDepartmentID.Name = "txtDepartmentID"
        Me.txtDepartmentID.Size = New System.Drawing.Size(47, 20)
        Me.txtDepartmentID.TabIndex = 17
        Me.txtDepartmentID.Text = "0"
        Me.txtDepartmentID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDepartmentID.Visible = False
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(182, 322)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(76, 17)
        Me.lstDepartment.TabIndex = 16
        Me.lstDepartment.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 326)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Employee Department:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(157, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Absent reason:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 34)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Absent on the grounds of Child care:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 34)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Absent without doctor's certificate "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 35)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Absent with doctor's certificate: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Absent date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(169, 321)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(148, 21)
        Me.cboDepartment.TabIndex = 9
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(169, 181)
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReason.Size = New System.Drawing.Size(283, 134)
        Me.txtReason.TabIndex = 8
        '
        'chkAbsenceChild
        '
        Me.chkAbsenceChild.AutoSize = True
        Me.chkAbsenceChild.Location = New System.Drawing.Point(169, 149)
        Me.chkAbsenceChild.Name = "chkAbsenceChild"
        Me.chkAbsenceChild.Size = New System.Drawing.Size(15, 14)
        Me.chkAbsenceChild.TabIndex = 7
        Me.chkAbsenceChild.UseVisualStyleBackColor = True
        '
        'chkWODocu
        '
        Me.chkWODocu.AutoSize = True
        Me.chkWODocu.Location = New System.Drawing.Point(169, 113)
        Me.chkWODocu.Name = "chkWODocu"
        Me.chkWODocu.Size = New System.Drawing.Size(15, 14)
        Me.chkWODocu.TabIndex = 6
        Me.chkWODocu.UseVisualStyleBackColor = True
        '
        'chkWDocu
        '
        Me.chkWDocu.AutoSize = True
        Me.chkWDocu.Location = New System.Drawing.Point(169, 77)
        Me.chkWDocu.Name = "chkWDocu"
        Me.chkWDocu.Size = New System.Drawing.Size(15, 14)
        Me.chkWDocu.TabIndex = 5
        Me.chkWDocu.UseVisualStyleBackColor = True
        '
        'dateAbsent
        '
        Me.dateAbsent.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateAbsent.Location = New System.Drawing.Point(168, 19)
        Me.dateAbsent.Name = "dateAbsent"
        Me.dateAbsent.Size = New System.Drawing.Size(90, 20)
        Me.dateAbsent.TabIndex = 4
        Me.dateAbsent.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(31, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Absent this year"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(72, 40)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(51, 407)
        Me.List2_1.TabIndex = 1
        Me.List2_1.Visible = False
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(29, 40)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(94, 407)
        Me.List2.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Month1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(684, 457)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Absence Calendar"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Month1
        '
        Me.Month1.CalendarDimensions = New System.Drawing.Size(4, 3)
        Me.Month1.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.Month1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Month1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Month1.Location = New System.Drawing.Point(9, 10)
        Me.Month1.Name = "Month1"
        Me.Month1.ShowToday = False
        Me.Month1.ShowTodayCircle = False
        Me.Month1.ShowWeekNumbers = True
        Me.Month1.TabIndex = 0
        Me.Month1.TitleBackColor = System.Drawing.Color.SkyBlue
        Me.Month1.TitleForeColor = System.Drawing.SystemColors.ControlText
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 12)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(193, 446)
        Me.List1.TabIndex = 1
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(132, 13)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(73, 446)
        Me.List1_1.TabIndex = 2
        Me.List1_1.Visible = False
        '
        'txtYear
        '
        Me.txtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear.Location = New System.Drawing.Point(12, 466)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(193, 20)
        Me.txtYear.TabIndex = 3
        Me.txtYear.Text = "2010"
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmAbsent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(918, 498)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Tabl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbsent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Sickness / Absent"
        Me.Tabl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tabl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkWODocu As System.Windows.Forms.CheckBox
    Friend WithEvents chkWDocu As System.Windows.Forms.CheckBox
    Friend WithEvents dateAbsent As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents chkAbsenceChild As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox
    Friend WithEvents txtDepartmentID As System.Windows.Forms.TextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents Month1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents dateAbsentTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAbsentTo As System.Windows.Forms.TextBox
End Class
