<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIEmployee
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIEmployee))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UserRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteToMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ChangeLanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditScreenTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmailGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MeetingGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.EvaluationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EvaluationQuestionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompetenceEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanyHolidaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanyHolidaysToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EmployeeHolidaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditInOutLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HourPlanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AbsentStatisticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeStatisticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintEmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu, Me.ReportsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(942, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserRecordToolStripMenuItem, Me.WriteToMeToolStripMenuItem, Me.ToolStripMenuItem2, Me.ChangeLanguageToolStripMenuItem, Me.EditScreenTextToolStripMenuItem, Me.UpdateProgramToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'UserRecordToolStripMenuItem
        '
        Me.UserRecordToolStripMenuItem.Name = "UserRecordToolStripMenuItem"
        Me.UserRecordToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.UserRecordToolStripMenuItem.Text = "User Record"
        '
        'WriteToMeToolStripMenuItem
        '
        Me.WriteToMeToolStripMenuItem.Name = "WriteToMeToolStripMenuItem"
        Me.WriteToMeToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.WriteToMeToolStripMenuItem.Text = "Write To Me"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(167, 6)
        '
        'ChangeLanguageToolStripMenuItem
        '
        Me.ChangeLanguageToolStripMenuItem.Name = "ChangeLanguageToolStripMenuItem"
        Me.ChangeLanguageToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ChangeLanguageToolStripMenuItem.Text = "Change Language"
        '
        'EditScreenTextToolStripMenuItem
        '
        Me.EditScreenTextToolStripMenuItem.Name = "EditScreenTextToolStripMenuItem"
        Me.EditScreenTextToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.EditScreenTextToolStripMenuItem.Text = "Edit Screen Text"
        '
        'UpdateProgramToolStripMenuItem
        '
        Me.UpdateProgramToolStripMenuItem.Name = "UpdateProgramToolStripMenuItem"
        Me.UpdateProgramToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.UpdateProgramToolStripMenuItem.Text = "Update Program"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(167, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.ToolStripMenuItem1, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.EvaluationsToolStripMenuItem, Me.CompanyHolidaysToolStripMenuItem, Me.TimesToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(67, 20)
        Me.HelpMenu.Text = "&Database"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ContentsToolStripMenuItem.Text = "Departments"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.IndexToolStripMenuItem.Text = "&Locations"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem1.Text = "Banks"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmailGroupsToolStripMenuItem, Me.MeetingGroupsToolStripMenuItem})
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SearchToolStripMenuItem.Text = "Groups"
        '
        'EmailGroupsToolStripMenuItem
        '
        Me.EmailGroupsToolStripMenuItem.Name = "EmailGroupsToolStripMenuItem"
        Me.EmailGroupsToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.EmailGroupsToolStripMenuItem.Text = "Email Groups"
        '
        'MeetingGroupsToolStripMenuItem
        '
        Me.MeetingGroupsToolStripMenuItem.Name = "MeetingGroupsToolStripMenuItem"
        Me.MeetingGroupsToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.MeetingGroupsToolStripMenuItem.Text = "Meeting Groups"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(185, 6)
        '
        'EvaluationsToolStripMenuItem
        '
        Me.EvaluationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeeEvaluationToolStripMenuItem, Me.CompetenceEvaluationToolStripMenuItem})
        Me.EvaluationsToolStripMenuItem.Name = "EvaluationsToolStripMenuItem"
        Me.EvaluationsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EvaluationsToolStripMenuItem.Text = "Evaluations"
        '
        'EmployeeEvaluationToolStripMenuItem
        '
        Me.EmployeeEvaluationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EvaluationToolStripMenuItem, Me.EvaluationQuestionsToolStripMenuItem})
        Me.EmployeeEvaluationToolStripMenuItem.Name = "EmployeeEvaluationToolStripMenuItem"
        Me.EmployeeEvaluationToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.EmployeeEvaluationToolStripMenuItem.Text = "Employee Evaluation"
        '
        'EvaluationToolStripMenuItem
        '
        Me.EvaluationToolStripMenuItem.Name = "EvaluationToolStripMenuItem"
        Me.EvaluationToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EvaluationToolStripMenuItem.Text = "Evaluation"
        '
        'EvaluationQuestionsToolStripMenuItem
        '
        Me.EvaluationQuestionsToolStripMenuItem.Name = "EvaluationQuestionsToolStripMenuItem"
        Me.EvaluationQuestionsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.EvaluationQuestionsToolStripMenuItem.Text = "Evaluation Questions"
        '
        'CompetenceEvaluationToolStripMenuItem
        '
        Me.CompetenceEvaluationToolStripMenuItem.Name = "CompetenceEvaluationToolStripMenuItem"
        Me.CompetenceEvaluationToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CompetenceEvaluationToolStripMenuItem.Text = "Competence Evaluation"
        '
        'CompanyHolidaysToolStripMenuItem
        '
        Me.CompanyHolidaysToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanyHolidaysToolStripMenuItem1, Me.EmployeeHolidaysToolStripMenuItem})
        Me.CompanyHolidaysToolStripMenuItem.Name = "CompanyHolidaysToolStripMenuItem"
        Me.CompanyHolidaysToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CompanyHolidaysToolStripMenuItem.Text = "Holidays"
        '
        'CompanyHolidaysToolStripMenuItem1
        '
        Me.CompanyHolidaysToolStripMenuItem1.Name = "CompanyHolidaysToolStripMenuItem1"
        Me.CompanyHolidaysToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.CompanyHolidaysToolStripMenuItem1.Text = "Company Holidays"
        '
        'EmployeeHolidaysToolStripMenuItem
        '
        Me.EmployeeHolidaysToolStripMenuItem.Name = "EmployeeHolidaysToolStripMenuItem"
        Me.EmployeeHolidaysToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.EmployeeHolidaysToolStripMenuItem.Text = "Employee Holidays"
        '
        'TimesToolStripMenuItem
        '
        Me.TimesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditInOutLogToolStripMenuItem, Me.HourPlanToolStripMenuItem})
        Me.TimesToolStripMenuItem.Name = "TimesToolStripMenuItem"
        Me.TimesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.TimesToolStripMenuItem.Text = "Times"
        '
        'EditInOutLogToolStripMenuItem
        '
        Me.EditInOutLogToolStripMenuItem.Name = "EditInOutLogToolStripMenuItem"
        Me.EditInOutLogToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EditInOutLogToolStripMenuItem.Text = "Edit In/Out log"
        '
        'HourPlanToolStripMenuItem
        '
        Me.HourPlanToolStripMenuItem.Name = "HourPlanToolStripMenuItem"
        Me.HourPlanToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HourPlanToolStripMenuItem.Text = "Hour Plan"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbsentStatisticToolStripMenuItem, Me.TimeStatisticToolStripMenuItem, Me.PrintEmployeeToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'AbsentStatisticToolStripMenuItem
        '
        Me.AbsentStatisticToolStripMenuItem.Name = "AbsentStatisticToolStripMenuItem"
        Me.AbsentStatisticToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AbsentStatisticToolStripMenuItem.Text = "Absent Statistic"
        '
        'TimeStatisticToolStripMenuItem
        '
        Me.TimeStatisticToolStripMenuItem.Name = "TimeStatisticToolStripMenuItem"
        Me.TimeStatisticToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.TimeStatisticToolStripMenuItem.Text = "Time Statistic"
        '
        'PrintEmployeeToolStripMenuItem
        '
        Me.PrintEmployeeToolStripMenuItem.Name = "PrintEmployeeToolStripMenuItem"
        Me.PrintEmployeeToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PrintEmployeeToolStripMenuItem.Text = "Print Employee"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.AboutToolStripMenuItem.Text = "About.."
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'ToolStrip
        '
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator2, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripSeparator1, Me.ToolStripSeparator5, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.ToolStripButton9, Me.ToolStripSeparator7, Me.ToolStripSeparator9, Me.ToolStripButton8})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(942, 39)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(95, 36)
        Me.ToolStripButton1.Text = "Employee"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(89, 36)
        Me.ToolStripButton2.Text = "Holidays"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(87, 36)
        Me.ToolStripButton3.Text = "Sickness"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(155, 36)
        Me.ToolStripButton4.Text = "Upcomming Courses"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(103, 36)
        Me.ToolStripButton5.Text = "Work Week"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(121, 36)
        Me.ToolStripButton6.Text = "Work Calendar"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(114, 36)
        Me.ToolStripButton7.Text = "Time Balance"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(98, 36)
        Me.ToolStripButton9.Text = "Evaluation"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(101, 36)
        Me.ToolStripButton8.Text = "Log In/Out"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 659)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(942, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'MDIEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(942, 681)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIEmployee"
        Me.Text = "Employee's Database"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvaluationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeetingGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeEvaluationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompetenceEvaluationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvaluationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvaluationQuestionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbsentStatisticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeStatisticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteToMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChangeLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditScreenTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CompanyHolidaysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents TimesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditInOutLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HourPlanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintEmployeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyHolidaysToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeHolidaysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
