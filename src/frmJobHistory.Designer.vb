<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJobHistory))
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.txtReferance = New System.Windows.Forms.TextBox
        Me.cboEvaluation = New System.Windows.Forms.ComboBox
        Me.txtPayPeriod = New System.Windows.Forms.TextBox
        Me.txtYearlyPay = New System.Windows.Forms.TextBox
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.datePeriodTo = New System.Windows.Forms.DateTimePicker
        Me.datePeriodFrom = New System.Windows.Forms.DateTimePicker
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(216, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(397, 20)
        Me.txtName.TabIndex = 6
        '
        'txtUser
        '
        Me.txtUser.Enabled = False
        Me.txtUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(116, 12)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(90, 20)
        Me.txtUser.TabIndex = 5
        Me.txtUser.Text = "0"
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Controls.Add(Me.txtReferance)
        Me.GroupBox1.Controls.Add(Me.cboEvaluation)
        Me.GroupBox1.Controls.Add(Me.txtPayPeriod)
        Me.GroupBox1.Controls.Add(Me.txtYearlyPay)
        Me.GroupBox1.Controls.Add(Me.txtPosition)
        Me.GroupBox1.Controls.Add(Me.txtCompany)
        Me.GroupBox1.Controls.Add(Me.datePeriodTo)
        Me.GroupBox1.Controls.Add(Me.datePeriodFrom)
        Me.GroupBox1.Location = New System.Drawing.Point(116, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(497, 404)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 245)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 21)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "History Note:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 209)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 21)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Evaluation Key:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 183)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 21)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Company Referance:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 21)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Payment Periods:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 21)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Yearly Pay:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 21)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Position in Company:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 21)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Company Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 21)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Date To:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 21)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Date From:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(164, 236)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(235, 152)
        Me.txtNote.TabIndex = 24
        '
        'txtReferance
        '
        Me.txtReferance.Location = New System.Drawing.Point(164, 183)
        Me.txtReferance.Name = "txtReferance"
        Me.txtReferance.Size = New System.Drawing.Size(235, 20)
        Me.txtReferance.TabIndex = 23
        '
        'cboEvaluation
        '
        Me.cboEvaluation.FormattingEnabled = True
        Me.cboEvaluation.Location = New System.Drawing.Point(164, 209)
        Me.cboEvaluation.Name = "cboEvaluation"
        Me.cboEvaluation.Size = New System.Drawing.Size(101, 21)
        Me.cboEvaluation.TabIndex = 22
        '
        'txtPayPeriod
        '
        Me.txtPayPeriod.Location = New System.Drawing.Point(164, 157)
        Me.txtPayPeriod.Name = "txtPayPeriod"
        Me.txtPayPeriod.Size = New System.Drawing.Size(101, 20)
        Me.txtPayPeriod.TabIndex = 21
        '
        'txtYearlyPay
        '
        Me.txtYearlyPay.Location = New System.Drawing.Point(164, 131)
        Me.txtYearlyPay.Name = "txtYearlyPay"
        Me.txtYearlyPay.Size = New System.Drawing.Size(101, 20)
        Me.txtYearlyPay.TabIndex = 20
        Me.txtYearlyPay.Text = "0"
        Me.txtYearlyPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(164, 105)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(235, 20)
        Me.txtPosition.TabIndex = 19
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(164, 79)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(323, 20)
        Me.txtCompany.TabIndex = 18
        '
        'datePeriodTo
        '
        Me.datePeriodTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datePeriodTo.Location = New System.Drawing.Point(164, 46)
        Me.datePeriodTo.Name = "datePeriodTo"
        Me.datePeriodTo.Size = New System.Drawing.Size(101, 20)
        Me.datePeriodTo.TabIndex = 17
        '
        'datePeriodFrom
        '
        Me.datePeriodFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.datePeriodFrom.Location = New System.Drawing.Point(164, 20)
        Me.datePeriodFrom.Name = "datePeriodFrom"
        Me.datePeriodFrom.Size = New System.Drawing.Size(101, 20)
        Me.datePeriodFrom.TabIndex = 16
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 48)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(89, 355)
        Me.List1.TabIndex = 17
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(56, 48)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(45, 355)
        Me.List1_1.TabIndex = 18
        Me.List1_1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 21)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Job Dates"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(41, 416)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 26)
        Me.cmdDelete.TabIndex = 21
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(71, 416)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(30, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(10, 416)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 27
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmJobHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(622, 451)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtUser)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmJobHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job History"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtReferance As System.Windows.Forms.TextBox
    Friend WithEvents cboEvaluation As System.Windows.Forms.ComboBox
    Friend WithEvents txtPayPeriod As System.Windows.Forms.TextBox
    Friend WithEvents txtYearlyPay As System.Windows.Forms.TextBox
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents datePeriodTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents datePeriodFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
