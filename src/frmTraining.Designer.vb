<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTraining
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTraining))
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboEvaluation = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.chkNotification = New System.Windows.Forms.CheckBox()
        Me.dateCertification = New System.Windows.Forms.DateTimePicker()
        Me.chkCertification = New System.Windows.Forms.CheckBox()
        Me.txtGrade = New System.Windows.Forms.TextBox()
        Me.txtInstructor = New System.Windows.Forms.TextBox()
        Me.chkExternal = New System.Windows.Forms.CheckBox()
        Me.chkInternal = New System.Windows.Forms.CheckBox()
        Me.cboExpenseDim = New System.Windows.Forms.ComboBox()
        Me.txtExpense = New System.Windows.Forms.TextBox()
        Me.cboCostDim = New System.Windows.Forms.ComboBox()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.cboDurationDim = New System.Windows.Forms.ComboBox()
        Me.txtDuration = New System.Windows.Forms.TextBox()
        Me.txtCourseText = New System.Windows.Forms.TextBox()
        Me.dateCource = New System.Windows.Forms.DateTimePicker()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserEmail = New System.Windows.Forms.TextBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(11, 76)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(91, 394)
        Me.List1.TabIndex = 0
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(50, 76)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(52, 381)
        Me.List1_1.TabIndex = 1
        Me.List1_1.Visible = False
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(320, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(397, 20)
        Me.txtName.TabIndex = 8
        '
        'txtUser
        '
        Me.txtUser.Enabled = False
        Me.txtUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(224, 12)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(90, 20)
        Me.txtUser.TabIndex = 7
        Me.txtUser.Text = "0"
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cboEvaluation)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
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
        Me.GroupBox1.Controls.Add(Me.chkNotification)
        Me.GroupBox1.Controls.Add(Me.dateCertification)
        Me.GroupBox1.Controls.Add(Me.chkCertification)
        Me.GroupBox1.Controls.Add(Me.txtGrade)
        Me.GroupBox1.Controls.Add(Me.txtInstructor)
        Me.GroupBox1.Controls.Add(Me.chkExternal)
        Me.GroupBox1.Controls.Add(Me.chkInternal)
        Me.GroupBox1.Controls.Add(Me.cboExpenseDim)
        Me.GroupBox1.Controls.Add(Me.txtExpense)
        Me.GroupBox1.Controls.Add(Me.cboCostDim)
        Me.GroupBox1.Controls.Add(Me.txtCost)
        Me.GroupBox1.Controls.Add(Me.cboDurationDim)
        Me.GroupBox1.Controls.Add(Me.txtDuration)
        Me.GroupBox1.Controls.Add(Me.txtCourseText)
        Me.GroupBox1.Controls.Add(Me.dateCource)
        Me.GroupBox1.Location = New System.Drawing.Point(108, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(609, 437)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(17, 244)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(200, 20)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Evaluation Key:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboEvaluation
        '
        Me.cboEvaluation.FormattingEnabled = True
        Me.cboEvaluation.Location = New System.Drawing.Point(223, 245)
        Me.cboEvaluation.Name = "cboEvaluation"
        Me.cboEvaluation.Size = New System.Drawing.Size(57, 21)
        Me.cboEvaluation.TabIndex = 38
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(17, 349)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 20)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Course Note:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(17, 316)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 20)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Re-Sertification Mail Send ?"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(17, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 20)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Re-Sertificate Date:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(17, 268)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 20)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Re-Sertification ?"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(17, 218)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 20)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Grade achived:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(17, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 20)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Name of Instructor:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(17, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 20)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "External Course?"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(17, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 20)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Inhouse Course?"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(17, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Extra Expences:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(17, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Course Cost:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(17, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Duration:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(17, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(17, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Course Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(223, 349)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(380, 82)
        Me.txtNote.TabIndex = 15
        '
        'chkNotification
        '
        Me.chkNotification.AutoSize = True
        Me.chkNotification.Location = New System.Drawing.Point(223, 320)
        Me.chkNotification.Name = "chkNotification"
        Me.chkNotification.Size = New System.Drawing.Size(15, 14)
        Me.chkNotification.TabIndex = 14
        Me.chkNotification.UseVisualStyleBackColor = True
        '
        'dateCertification
        '
        Me.dateCertification.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateCertification.Location = New System.Drawing.Point(223, 292)
        Me.dateCertification.Name = "dateCertification"
        Me.dateCertification.Size = New System.Drawing.Size(113, 20)
        Me.dateCertification.TabIndex = 13
        Me.dateCertification.Visible = False
        '
        'chkCertification
        '
        Me.chkCertification.AutoSize = True
        Me.chkCertification.Location = New System.Drawing.Point(223, 272)
        Me.chkCertification.Name = "chkCertification"
        Me.chkCertification.Size = New System.Drawing.Size(15, 14)
        Me.chkCertification.TabIndex = 12
        Me.chkCertification.UseVisualStyleBackColor = True
        '
        'txtGrade
        '
        Me.txtGrade.Location = New System.Drawing.Point(223, 218)
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.Size = New System.Drawing.Size(253, 20)
        Me.txtGrade.TabIndex = 11
        '
        'txtInstructor
        '
        Me.txtInstructor.Location = New System.Drawing.Point(223, 192)
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Size = New System.Drawing.Size(380, 20)
        Me.txtInstructor.TabIndex = 10
        '
        'chkExternal
        '
        Me.chkExternal.AutoSize = True
        Me.chkExternal.Location = New System.Drawing.Point(223, 172)
        Me.chkExternal.Name = "chkExternal"
        Me.chkExternal.Size = New System.Drawing.Size(15, 14)
        Me.chkExternal.TabIndex = 9
        Me.chkExternal.UseVisualStyleBackColor = True
        '
        'chkInternal
        '
        Me.chkInternal.AutoSize = True
        Me.chkInternal.Location = New System.Drawing.Point(223, 153)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(15, 14)
        Me.chkInternal.TabIndex = 8
        Me.chkInternal.UseVisualStyleBackColor = True
        '
        'cboExpenseDim
        '
        Me.cboExpenseDim.FormattingEnabled = True
        Me.cboExpenseDim.Location = New System.Drawing.Point(303, 127)
        Me.cboExpenseDim.Name = "cboExpenseDim"
        Me.cboExpenseDim.Size = New System.Drawing.Size(74, 21)
        Me.cboExpenseDim.Sorted = True
        Me.cboExpenseDim.TabIndex = 7
        '
        'txtExpense
        '
        Me.txtExpense.Location = New System.Drawing.Point(223, 127)
        Me.txtExpense.Name = "txtExpense"
        Me.txtExpense.Size = New System.Drawing.Size(74, 20)
        Me.txtExpense.TabIndex = 6
        Me.txtExpense.Text = "0"
        Me.txtExpense.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboCostDim
        '
        Me.cboCostDim.FormattingEnabled = True
        Me.cboCostDim.Location = New System.Drawing.Point(303, 101)
        Me.cboCostDim.Name = "cboCostDim"
        Me.cboCostDim.Size = New System.Drawing.Size(74, 21)
        Me.cboCostDim.Sorted = True
        Me.cboCostDim.TabIndex = 5
        '
        'txtCost
        '
        Me.txtCost.Location = New System.Drawing.Point(223, 101)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(74, 20)
        Me.txtCost.TabIndex = 4
        Me.txtCost.Text = "0"
        Me.txtCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboDurationDim
        '
        Me.cboDurationDim.FormattingEnabled = True
        Me.cboDurationDim.Location = New System.Drawing.Point(303, 74)
        Me.cboDurationDim.Name = "cboDurationDim"
        Me.cboDurationDim.Size = New System.Drawing.Size(74, 21)
        Me.cboDurationDim.Sorted = True
        Me.cboDurationDim.TabIndex = 3
        '
        'txtDuration
        '
        Me.txtDuration.Location = New System.Drawing.Point(223, 74)
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(74, 20)
        Me.txtDuration.TabIndex = 2
        Me.txtDuration.Text = "0"
        Me.txtDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourseText
        '
        Me.txtCourseText.Location = New System.Drawing.Point(223, 48)
        Me.txtCourseText.Name = "txtCourseText"
        Me.txtCourseText.Size = New System.Drawing.Size(380, 20)
        Me.txtCourseText.TabIndex = 1
        '
        'dateCource
        '
        Me.dateCource.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateCource.Location = New System.Drawing.Point(223, 22)
        Me.dateCource.Name = "dateCource"
        Me.dateCource.Size = New System.Drawing.Size(113, 20)
        Me.dateCource.TabIndex = 0
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(42, 476)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 26)
        Me.cmdDelete.TabIndex = 23
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(72, 476)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(30, 26)
        Me.cmdNew.TabIndex = 22
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Course Dates"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserEmail
        '
        Me.txtUserEmail.Enabled = False
        Me.txtUserEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserEmail.Location = New System.Drawing.Point(320, 38)
        Me.txtUserEmail.Name = "txtUserEmail"
        Me.txtUserEmail.Size = New System.Drawing.Size(397, 20)
        Me.txtUserEmail.TabIndex = 25
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(11, 476)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 26
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmTraining
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(737, 523)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.txtUserEmail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTraining"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Courses / Training"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDurationDim As System.Windows.Forms.ComboBox
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents txtCourseText As System.Windows.Forms.TextBox
    Friend WithEvents dateCource As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateCertification As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkCertification As System.Windows.Forms.CheckBox
    Friend WithEvents txtGrade As System.Windows.Forms.TextBox
    Friend WithEvents txtInstructor As System.Windows.Forms.TextBox
    Friend WithEvents chkExternal As System.Windows.Forms.CheckBox
    Friend WithEvents chkInternal As System.Windows.Forms.CheckBox
    Friend WithEvents cboExpenseDim As System.Windows.Forms.ComboBox
    Friend WithEvents txtExpense As System.Windows.Forms.TextBox
    Friend WithEvents cboCostDim As System.Windows.Forms.ComboBox
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents chkNotification As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboEvaluation As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
