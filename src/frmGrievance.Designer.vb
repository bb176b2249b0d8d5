<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrievance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrievance))
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtInChargeiD = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkNotification = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtInChargeMail = New System.Windows.Forms.TextBox
        Me.lstPersonInCharge = New System.Windows.Forms.ListBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboPersonInCharge = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFollowUp = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAction = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboDays = New System.Windows.Forms.ComboBox
        Me.txtNumDays = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkReminder = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dateActionDone = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dateAction = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkClosed = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDetails = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dateGrievance = New System.Windows.Forms.DateTimePicker
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 69)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(84, 407)
        Me.List1.TabIndex = 0
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(49, 69)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(47, 407)
        Me.List1_1.TabIndex = 1
        Me.List1_1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Former Dates"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUser
        '
        Me.txtUser.Enabled = False
        Me.txtUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(174, 30)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(90, 20)
        Me.txtUser.TabIndex = 3
        Me.txtUser.Text = "0"
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtName
        '
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(270, 30)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(397, 20)
        Me.txtName.TabIndex = 4
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtInChargeiD)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.chkNotification)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.txtInChargeMail)
        Me.Frame1.Controls.Add(Me.lstPersonInCharge)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.cboPersonInCharge)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.txtFollowUp)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.txtAction)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.cboDays)
        Me.Frame1.Controls.Add(Me.txtNumDays)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.chkReminder)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.dateActionDone)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.dateAction)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.chkClosed)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.txtDetails)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.dateGrievance)
        Me.Frame1.Location = New System.Drawing.Point(102, 56)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(578, 459)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        '
        'txtInChargeiD
        '
        Me.txtInChargeiD.Location = New System.Drawing.Point(322, 404)
        Me.txtInChargeiD.Name = "txtInChargeiD"
        Me.txtInChargeiD.Size = New System.Drawing.Size(49, 20)
        Me.txtInChargeiD.TabIndex = 28
        Me.txtInChargeiD.Visible = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(371, 401)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 19)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Notification send:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkNotification
        '
        Me.chkNotification.AutoSize = True
        Me.chkNotification.Location = New System.Drawing.Point(550, 403)
        Me.chkNotification.Name = "chkNotification"
        Me.chkNotification.Size = New System.Drawing.Size(15, 14)
        Me.chkNotification.TabIndex = 26
        Me.chkNotification.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 427)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 30)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Person in Charge Email:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInChargeMail
        '
        Me.txtInChargeMail.Location = New System.Drawing.Point(119, 433)
        Me.txtInChargeMail.Name = "txtInChargeMail"
        Me.txtInChargeMail.Size = New System.Drawing.Size(446, 20)
        Me.txtInChargeMail.TabIndex = 24
        '
        'lstPersonInCharge
        '
        Me.lstPersonInCharge.FormattingEnabled = True
        Me.lstPersonInCharge.Location = New System.Drawing.Point(149, 403)
        Me.lstPersonInCharge.Name = "lstPersonInCharge"
        Me.lstPersonInCharge.Size = New System.Drawing.Size(133, 17)
        Me.lstPersonInCharge.TabIndex = 23
        Me.lstPersonInCharge.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 402)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 19)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Person in Charge:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPersonInCharge
        '
        Me.cboPersonInCharge.FormattingEnabled = True
        Me.cboPersonInCharge.Location = New System.Drawing.Point(119, 402)
        Me.cboPersonInCharge.Name = "cboPersonInCharge"
        Me.cboPersonInCharge.Size = New System.Drawing.Size(192, 21)
        Me.cboPersonInCharge.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 290)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 28)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Follow Up Notes:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFollowUp
        '
        Me.txtFollowUp.Location = New System.Drawing.Point(119, 280)
        Me.txtFollowUp.Multiline = True
        Me.txtFollowUp.Name = "txtFollowUp"
        Me.txtFollowUp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFollowUp.Size = New System.Drawing.Size(448, 108)
        Me.txtFollowUp.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 193)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 19)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Action description:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAction
        '
        Me.txtAction.Location = New System.Drawing.Point(119, 193)
        Me.txtAction.Multiline = True
        Me.txtAction.Name = "txtAction"
        Me.txtAction.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAction.Size = New System.Drawing.Size(448, 81)
        Me.txtAction.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(310, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 19)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Before"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDays
        '
        Me.cboDays.FormattingEnabled = True
        Me.cboDays.Location = New System.Drawing.Point(220, 166)
        Me.cboDays.Name = "cboDays"
        Me.cboDays.Size = New System.Drawing.Size(84, 21)
        Me.cboDays.Sorted = True
        Me.cboDays.TabIndex = 15
        '
        'txtNumDays
        '
        Me.txtNumDays.Location = New System.Drawing.Point(149, 166)
        Me.txtNumDays.Name = "txtNumDays"
        Me.txtNumDays.Size = New System.Drawing.Size(61, 20)
        Me.txtNumDays.TabIndex = 14
        Me.txtNumDays.Text = "0"
        Me.txtNumDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(15, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 19)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Reminder:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkReminder
        '
        Me.chkReminder.AutoSize = True
        Me.chkReminder.Location = New System.Drawing.Point(119, 169)
        Me.chkReminder.Name = "chkReminder"
        Me.chkReminder.Size = New System.Drawing.Size(15, 14)
        Me.chkReminder.TabIndex = 12
        Me.chkReminder.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(370, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 19)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Action performed:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateActionDone
        '
        Me.dateActionDone.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateActionDone.Location = New System.Drawing.Point(474, 135)
        Me.dateActionDone.Name = "dateActionDone"
        Me.dateActionDone.Size = New System.Drawing.Size(91, 20)
        Me.dateActionDone.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 25)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "To be actioned the:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateAction
        '
        Me.dateAction.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateAction.Location = New System.Drawing.Point(119, 134)
        Me.dateAction.Name = "dateAction"
        Me.dateAction.Size = New System.Drawing.Size(91, 20)
        Me.dateAction.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(368, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 19)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "This Grievance is Closed:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkClosed
        '
        Me.chkClosed.AutoSize = True
        Me.chkClosed.Location = New System.Drawing.Point(550, 25)
        Me.chkClosed.Name = "chkClosed"
        Me.chkClosed.Size = New System.Drawing.Size(15, 14)
        Me.chkClosed.TabIndex = 6
        Me.chkClosed.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(15, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Details:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDetails
        '
        Me.txtDetails.Location = New System.Drawing.Point(119, 45)
        Me.txtDetails.Multiline = True
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetails.Size = New System.Drawing.Size(448, 85)
        Me.txtDetails.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Grievance Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateGrievance
        '
        Me.dateGrievance.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateGrievance.Location = New System.Drawing.Point(119, 19)
        Me.dateGrievance.Name = "dateGrievance"
        Me.dateGrievance.Size = New System.Drawing.Size(91, 20)
        Me.dateGrievance.TabIndex = 0
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(66, 489)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(30, 26)
        Me.cmdNew.TabIndex = 6
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(37, 489)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 26)
        Me.cmdDelete.TabIndex = 7
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(7, 489)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 27
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmGrievance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(690, 527)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGrievance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grievance"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkClosed As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dateGrievance As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboDays As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumDays As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkReminder As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dateActionDone As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dateAction As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFollowUp As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAction As System.Windows.Forms.TextBox
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtInChargeMail As System.Windows.Forms.TextBox
    Friend WithEvents lstPersonInCharge As System.Windows.Forms.ListBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboPersonInCharge As System.Windows.Forms.ComboBox
    Friend WithEvents txtInChargeiD As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkNotification As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
