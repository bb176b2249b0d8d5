<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidays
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHolidays))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtHolidayTo = New System.Windows.Forms.TextBox
        Me.txtHolidayFrom = New System.Windows.Forms.TextBox
        Me.txtWhere = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.chkOKToCall = New System.Windows.Forms.CheckBox
        Me.dateHolidayTo = New System.Windows.Forms.DateTimePicker
        Me.dateHolidayFrom = New System.Windows.Forms.DateTimePicker
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.lstEmployee = New System.Windows.Forms.ListBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.txtEmployeeID = New System.Windows.Forms.TextBox
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtHolidayTo)
        Me.Frame1.Controls.Add(Me.txtHolidayFrom)
        Me.Frame1.Controls.Add(Me.txtWhere)
        Me.Frame1.Controls.Add(Me.cmdCalculate)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.txtPhone)
        Me.Frame1.Controls.Add(Me.chkOKToCall)
        Me.Frame1.Controls.Add(Me.dateHolidayTo)
        Me.Frame1.Controls.Add(Me.dateHolidayFrom)
        Me.Frame1.Controls.Add(Me.List1_1)
        Me.Frame1.Controls.Add(Me.List1)
        Me.Frame1.Location = New System.Drawing.Point(198, 15)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(540, 327)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'txtHolidayTo
        '
        Me.txtHolidayTo.Enabled = False
        Me.txtHolidayTo.Location = New System.Drawing.Point(155, 58)
        Me.txtHolidayTo.Name = "txtHolidayTo"
        Me.txtHolidayTo.Size = New System.Drawing.Size(94, 20)
        Me.txtHolidayTo.TabIndex = 35
        '
        'txtHolidayFrom
        '
        Me.txtHolidayFrom.Location = New System.Drawing.Point(155, 24)
        Me.txtHolidayFrom.Name = "txtHolidayFrom"
        Me.txtHolidayFrom.Size = New System.Drawing.Size(93, 20)
        Me.txtHolidayFrom.TabIndex = 34
        '
        'txtWhere
        '
        Me.txtWhere.Location = New System.Drawing.Point(156, 124)
        Me.txtWhere.Multiline = True
        Me.txtWhere.Name = "txtWhere"
        Me.txtWhere.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWhere.Size = New System.Drawing.Size(259, 132)
        Me.txtWhere.TabIndex = 33
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Enabled = False
        Me.cmdCalculate.Image = CType(resources.GetObject("cmdCalculate.Image"), System.Drawing.Image)
        Me.cmdCalculate.Location = New System.Drawing.Point(259, 24)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(42, 54)
        Me.cmdCalculate.TabIndex = 32
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 31)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Phone number to call:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "OK to call ?"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Where to reach:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Holiday Date To:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Holiday Date From:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(446, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "From Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(156, 292)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(259, 20)
        Me.txtPhone.TabIndex = 9
        '
        'chkOKToCall
        '
        Me.chkOKToCall.AutoSize = True
        Me.chkOKToCall.Location = New System.Drawing.Point(156, 267)
        Me.chkOKToCall.Name = "chkOKToCall"
        Me.chkOKToCall.Size = New System.Drawing.Size(15, 14)
        Me.chkOKToCall.TabIndex = 8
        Me.chkOKToCall.UseVisualStyleBackColor = True
        '
        'dateHolidayTo
        '
        Me.dateHolidayTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateHolidayTo.Location = New System.Drawing.Point(156, 57)
        Me.dateHolidayTo.Name = "dateHolidayTo"
        Me.dateHolidayTo.Size = New System.Drawing.Size(94, 20)
        Me.dateHolidayTo.TabIndex = 6
        Me.dateHolidayTo.Visible = False
        '
        'dateHolidayFrom
        '
        Me.dateHolidayFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateHolidayFrom.Location = New System.Drawing.Point(156, 26)
        Me.dateHolidayFrom.Name = "dateHolidayFrom"
        Me.dateHolidayFrom.Size = New System.Drawing.Size(93, 20)
        Me.dateHolidayFrom.TabIndex = 5
        Me.dateHolidayFrom.Visible = False
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(493, 31)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(41, 290)
        Me.List1_1.TabIndex = 4
        Me.List1_1.Visible = False
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(445, 31)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(89, 290)
        Me.List1.TabIndex = 3
        '
        'lstEmployee
        '
        Me.lstEmployee.FormattingEnabled = True
        Me.lstEmployee.Location = New System.Drawing.Point(127, 21)
        Me.lstEmployee.Name = "lstEmployee"
        Me.lstEmployee.Size = New System.Drawing.Size(65, 316)
        Me.lstEmployee.TabIndex = 35
        Me.lstEmployee.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(12, 343)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 32
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(127, 342)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 26)
        Me.cmdDelete.TabIndex = 31
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(163, 343)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(30, 26)
        Me.cmdNew.TabIndex = 30
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(643, 347)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(89, 20)
        Me.txtYear.TabIndex = 33
        Me.txtYear.Text = "2010"
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 21)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(180, 316)
        Me.ListBox1.TabIndex = 34
        '
        'txtEmployeeID
        '
        Me.txtEmployeeID.Location = New System.Drawing.Point(49, 349)
        Me.txtEmployeeID.Name = "txtEmployeeID"
        Me.txtEmployeeID.Size = New System.Drawing.Size(63, 20)
        Me.txtEmployeeID.TabIndex = 36
        Me.txtEmployeeID.Text = "0"
        Me.txtEmployeeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEmployeeID.Visible = False
        '
        'frmHolidays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(748, 375)
        Me.Controls.Add(Me.txtEmployeeID)
        Me.Controls.Add(Me.lstEmployee)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHolidays"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holidays"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents dateHolidayTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateHolidayFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents chkOKToCall As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents txtWhere As System.Windows.Forms.TextBox
    Friend WithEvents lstEmployee As System.Windows.Forms.ListBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents txtEmployeeID As System.Windows.Forms.TextBox
    Friend WithEvents txtHolidayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtHolidayFrom As System.Windows.Forms.TextBox
End Class
