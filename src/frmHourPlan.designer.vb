<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHourPlan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHourPlan))
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtSundayTo = New System.Windows.Forms.TextBox
        Me.txtSaturdayTo = New System.Windows.Forms.TextBox
        Me.txtFridayTo = New System.Windows.Forms.TextBox
        Me.txtThursdayTo = New System.Windows.Forms.TextBox
        Me.txtWednesdayTo = New System.Windows.Forms.TextBox
        Me.txtTuesdayTo = New System.Windows.Forms.TextBox
        Me.txtMondayTo = New System.Windows.Forms.TextBox
        Me.txtSundayFrom = New System.Windows.Forms.TextBox
        Me.txtSaturdayFrom = New System.Windows.Forms.TextBox
        Me.txtFridayFrom = New System.Windows.Forms.TextBox
        Me.txtThursdayFrom = New System.Windows.Forms.TextBox
        Me.txtWednesdayFrom = New System.Windows.Forms.TextBox
        Me.txtTuesdayFrom = New System.Windows.Forms.TextBox
        Me.txtMondayFrom = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lstDepartment = New System.Windows.Forms.ListBox
        Me.txtDepartmentID = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSundayHours = New System.Windows.Forms.TextBox
        Me.txtSaturdayHours = New System.Windows.Forms.TextBox
        Me.txtFridayHours = New System.Windows.Forms.TextBox
        Me.txtThursdayHours = New System.Windows.Forms.TextBox
        Me.txtWednesdayHours = New System.Windows.Forms.TextBox
        Me.txtTuesdayHours = New System.Windows.Forms.TextBox
        Me.txtMondayHours = New System.Windows.Forms.TextBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(132, 12)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(73, 238)
        Me.List1_1.TabIndex = 4
        Me.List1_1.Visible = False
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 12)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(193, 238)
        Me.List1.TabIndex = 3
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtSundayTo)
        Me.Frame1.Controls.Add(Me.txtSaturdayTo)
        Me.Frame1.Controls.Add(Me.txtFridayTo)
        Me.Frame1.Controls.Add(Me.txtThursdayTo)
        Me.Frame1.Controls.Add(Me.txtWednesdayTo)
        Me.Frame1.Controls.Add(Me.txtTuesdayTo)
        Me.Frame1.Controls.Add(Me.txtMondayTo)
        Me.Frame1.Controls.Add(Me.txtSundayFrom)
        Me.Frame1.Controls.Add(Me.txtSaturdayFrom)
        Me.Frame1.Controls.Add(Me.txtFridayFrom)
        Me.Frame1.Controls.Add(Me.txtThursdayFrom)
        Me.Frame1.Controls.Add(Me.txtWednesdayFrom)
        Me.Frame1.Controls.Add(Me.txtTuesdayFrom)
        Me.Frame1.Controls.Add(Me.txtMondayFrom)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.lstDepartment)
        Me.Frame1.Controls.Add(Me.txtDepartmentID)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.cboDepartment)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.txtSundayHours)
        Me.Frame1.Controls.Add(Me.txtSaturdayHours)
        Me.Frame1.Controls.Add(Me.txtFridayHours)
        Me.Frame1.Controls.Add(Me.txtThursdayHours)
        Me.Frame1.Controls.Add(Me.txtWednesdayHours)
        Me.Frame1.Controls.Add(Me.txtTuesdayHours)
        Me.Frame1.Controls.Add(Me.txtMondayHours)
        Me.Frame1.Location = New System.Drawing.Point(223, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(394, 266)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        '
        'txtSundayTo
        '
        Me.txtSundayTo.Location = New System.Drawing.Point(307, 226)
        Me.txtSundayTo.Name = "txtSundayTo"
        Me.txtSundayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtSundayTo.TabIndex = 21
        Me.txtSundayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSaturdayTo
        '
        Me.txtSaturdayTo.Location = New System.Drawing.Point(307, 200)
        Me.txtSaturdayTo.Name = "txtSaturdayTo"
        Me.txtSaturdayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtSaturdayTo.TabIndex = 18
        Me.txtSaturdayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFridayTo
        '
        Me.txtFridayTo.Location = New System.Drawing.Point(307, 174)
        Me.txtFridayTo.Name = "txtFridayTo"
        Me.txtFridayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtFridayTo.TabIndex = 15
        Me.txtFridayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtThursdayTo
        '
        Me.txtThursdayTo.Location = New System.Drawing.Point(307, 148)
        Me.txtThursdayTo.Name = "txtThursdayTo"
        Me.txtThursdayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtThursdayTo.TabIndex = 12
        Me.txtThursdayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWednesdayTo
        '
        Me.txtWednesdayTo.Location = New System.Drawing.Point(307, 122)
        Me.txtWednesdayTo.Name = "txtWednesdayTo"
        Me.txtWednesdayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtWednesdayTo.TabIndex = 9
        Me.txtWednesdayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTuesdayTo
        '
        Me.txtTuesdayTo.Location = New System.Drawing.Point(307, 96)
        Me.txtTuesdayTo.Name = "txtTuesdayTo"
        Me.txtTuesdayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtTuesdayTo.TabIndex = 6
        Me.txtTuesdayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMondayTo
        '
        Me.txtMondayTo.Location = New System.Drawing.Point(307, 70)
        Me.txtMondayTo.Name = "txtMondayTo"
        Me.txtMondayTo.Size = New System.Drawing.Size(75, 20)
        Me.txtMondayTo.TabIndex = 3
        Me.txtMondayTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSundayFrom
        '
        Me.txtSundayFrom.Location = New System.Drawing.Point(213, 226)
        Me.txtSundayFrom.Name = "txtSundayFrom"
        Me.txtSundayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtSundayFrom.TabIndex = 20
        Me.txtSundayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSaturdayFrom
        '
        Me.txtSaturdayFrom.Location = New System.Drawing.Point(213, 200)
        Me.txtSaturdayFrom.Name = "txtSaturdayFrom"
        Me.txtSaturdayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtSaturdayFrom.TabIndex = 17
        Me.txtSaturdayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFridayFrom
        '
        Me.txtFridayFrom.Location = New System.Drawing.Point(213, 174)
        Me.txtFridayFrom.Name = "txtFridayFrom"
        Me.txtFridayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtFridayFrom.TabIndex = 14
        Me.txtFridayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtThursdayFrom
        '
        Me.txtThursdayFrom.Location = New System.Drawing.Point(213, 148)
        Me.txtThursdayFrom.Name = "txtThursdayFrom"
        Me.txtThursdayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtThursdayFrom.TabIndex = 11
        Me.txtThursdayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWednesdayFrom
        '
        Me.txtWednesdayFrom.Location = New System.Drawing.Point(213, 122)
        Me.txtWednesdayFrom.Name = "txtWednesdayFrom"
        Me.txtWednesdayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtWednesdayFrom.TabIndex = 8
        Me.txtWednesdayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTuesdayFrom
        '
        Me.txtTuesdayFrom.Location = New System.Drawing.Point(213, 96)
        Me.txtTuesdayFrom.Name = "txtTuesdayFrom"
        Me.txtTuesdayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtTuesdayFrom.TabIndex = 5
        Me.txtTuesdayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMondayFrom
        '
        Me.txtMondayFrom.Location = New System.Drawing.Point(213, 70)
        Me.txtMondayFrom.Name = "txtMondayFrom"
        Me.txtMondayFrom.Size = New System.Drawing.Size(75, 20)
        Me.txtMondayFrom.TabIndex = 2
        Me.txtMondayFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(127, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 18)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Hours"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(304, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 18)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Time To"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(213, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 18)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Time From"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(144, 22)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(103, 17)
        Me.lstDepartment.TabIndex = 31
        Me.lstDepartment.Visible = False
        '
        'txtDepartmentID
        '
        Me.txtDepartmentID.Location = New System.Drawing.Point(312, 20)
        Me.txtDepartmentID.Name = "txtDepartmentID"
        Me.txtDepartmentID.Size = New System.Drawing.Size(67, 20)
        Me.txtDepartmentID.TabIndex = 30
        Me.txtDepartmentID.Text = "0"
        Me.txtDepartmentID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDepartmentID.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 18)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Department:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(127, 19)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(166, 21)
        Me.cboDepartment.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(13, 227)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 18)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Sunday:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(13, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 18)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Saturday:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(13, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 18)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Friday"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(13, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 18)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Thursday:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(13, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Wednesday:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 18)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Tuesday:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 18)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Monday:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSundayHours
        '
        Me.txtSundayHours.Location = New System.Drawing.Point(127, 226)
        Me.txtSundayHours.Name = "txtSundayHours"
        Me.txtSundayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtSundayHours.TabIndex = 19
        Me.txtSundayHours.Text = "0"
        Me.txtSundayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaturdayHours
        '
        Me.txtSaturdayHours.Location = New System.Drawing.Point(127, 200)
        Me.txtSaturdayHours.Name = "txtSaturdayHours"
        Me.txtSaturdayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtSaturdayHours.TabIndex = 16
        Me.txtSaturdayHours.Text = "0"
        Me.txtSaturdayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFridayHours
        '
        Me.txtFridayHours.Location = New System.Drawing.Point(127, 174)
        Me.txtFridayHours.Name = "txtFridayHours"
        Me.txtFridayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtFridayHours.TabIndex = 13
        Me.txtFridayHours.Text = "0"
        Me.txtFridayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtThursdayHours
        '
        Me.txtThursdayHours.Location = New System.Drawing.Point(127, 148)
        Me.txtThursdayHours.Name = "txtThursdayHours"
        Me.txtThursdayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtThursdayHours.TabIndex = 10
        Me.txtThursdayHours.Text = "0"
        Me.txtThursdayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWednesdayHours
        '
        Me.txtWednesdayHours.Location = New System.Drawing.Point(127, 122)
        Me.txtWednesdayHours.Name = "txtWednesdayHours"
        Me.txtWednesdayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtWednesdayHours.TabIndex = 7
        Me.txtWednesdayHours.Text = "0"
        Me.txtWednesdayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTuesdayHours
        '
        Me.txtTuesdayHours.Location = New System.Drawing.Point(127, 96)
        Me.txtTuesdayHours.Name = "txtTuesdayHours"
        Me.txtTuesdayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtTuesdayHours.TabIndex = 4
        Me.txtTuesdayHours.Text = "0"
        Me.txtTuesdayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMondayHours
        '
        Me.txtMondayHours.Location = New System.Drawing.Point(127, 70)
        Me.txtMondayHours.Name = "txtMondayHours"
        Me.txtMondayHours.Size = New System.Drawing.Size(67, 20)
        Me.txtMondayHours.TabIndex = 1
        Me.txtMondayHours.Text = "0"
        Me.txtMondayHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(12, 256)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 29
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(145, 256)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 26)
        Me.cmdDelete.TabIndex = 28
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(175, 256)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(30, 26)
        Me.cmdNew.TabIndex = 27
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'frmHourPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(632, 289)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHourPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Weekly Work Plan"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSundayHours As System.Windows.Forms.TextBox
    Friend WithEvents txtSaturdayHours As System.Windows.Forms.TextBox
    Friend WithEvents txtFridayHours As System.Windows.Forms.TextBox
    Friend WithEvents txtThursdayHours As System.Windows.Forms.TextBox
    Friend WithEvents txtWednesdayHours As System.Windows.Forms.TextBox
    Friend WithEvents txtTuesdayHours As System.Windows.Forms.TextBox
    Friend WithEvents txtMondayHours As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox
    Friend WithEvents txtDepartmentID As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtThursdayFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtWednesdayFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtTuesdayFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtMondayFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtSundayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtSaturdayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtFridayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtThursdayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtWednesdayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtTuesdayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtMondayTo As System.Windows.Forms.TextBox
    Friend WithEvents txtSundayFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtSaturdayFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtFridayFrom As System.Windows.Forms.TextBox
End Class
