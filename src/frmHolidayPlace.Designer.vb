<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayPlace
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
        Me.cmdPreviousMonth = New System.Windows.Forms.Button
        Me.cmdNextMonth = New System.Windows.Forms.Button
        Me.cmdNewHoliday = New System.Windows.Forms.Button
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.cmdMonday = New System.Windows.Forms.Button
        Me.cmdTuesday = New System.Windows.Forms.Button
        Me.cmdWednesday = New System.Windows.Forms.Button
        Me.cmdThursday = New System.Windows.Forms.Button
        Me.cmdFriday = New System.Windows.Forms.Button
        Me.cmdSaturday = New System.Windows.Forms.Button
        Me.cmdSunday = New System.Windows.Forms.Button
        Me.cmdWeek = New System.Windows.Forms.Button
        Me.frame1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.frame2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.frame3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.frame4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.frame5 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.frame6 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lstDays1 = New System.Windows.Forms.TextBox
        Me.lstDays2 = New System.Windows.Forms.TextBox
        Me.lstDays3 = New System.Windows.Forms.TextBox
        Me.lstDays4 = New System.Windows.Forms.TextBox
        Me.lstDays5 = New System.Windows.Forms.TextBox
        Me.lstDays6 = New System.Windows.Forms.TextBox
        Me.lstDays7 = New System.Windows.Forms.TextBox
        Me.lstDays8 = New System.Windows.Forms.TextBox
        Me.lstDays9 = New System.Windows.Forms.TextBox
        Me.lstDays10 = New System.Windows.Forms.TextBox
        Me.lstDays11 = New System.Windows.Forms.TextBox
        Me.lstDays12 = New System.Windows.Forms.TextBox
        Me.lstDays13 = New System.Windows.Forms.TextBox
        Me.lstDays14 = New System.Windows.Forms.TextBox
        Me.lstDays15 = New System.Windows.Forms.TextBox
        Me.lstDays16 = New System.Windows.Forms.TextBox
        Me.lstDays17 = New System.Windows.Forms.TextBox
        Me.lstDays18 = New System.Windows.Forms.TextBox
        Me.lstDays19 = New System.Windows.Forms.TextBox
        Me.lstDays20 = New System.Windows.Forms.TextBox
        Me.lstDays21 = New System.Windows.Forms.TextBox
        Me.lstDays22 = New System.Windows.Forms.TextBox
        Me.lstDays23 = New System.Windows.Forms.TextBox
        Me.lstDays24 = New System.Windows.Forms.TextBox
        Me.lstDays25 = New System.Windows.Forms.TextBox
        Me.lstDays26 = New System.Windows.Forms.TextBox
        Me.lstDays27 = New System.Windows.Forms.TextBox
        Me.lstDays28 = New System.Windows.Forms.TextBox
        Me.lstDays29 = New System.Windows.Forms.TextBox
        Me.lstDays30 = New System.Windows.Forms.TextBox
        Me.lstDays31 = New System.Windows.Forms.TextBox
        Me.lstDays32 = New System.Windows.Forms.TextBox
        Me.lstDays33 = New System.Windows.Forms.TextBox
        Me.lstDays34 = New System.Windows.Forms.TextBox
        Me.lstDays35 = New System.Windows.Forms.TextBox
        Me.lstDays36 = New System.Windows.Forms.TextBox
        Me.lstDays37 = New System.Windows.Forms.TextBox
        Me.lstDays38 = New System.Windows.Forms.TextBox
        Me.lstDays39 = New System.Windows.Forms.TextBox
        Me.lstDays40 = New System.Windows.Forms.TextBox
        Me.lstDays41 = New System.Windows.Forms.TextBox
        Me.lstDays42 = New System.Windows.Forms.TextBox
        Me.txtMonthNo = New System.Windows.Forms.NumericUpDown
        Me.txtMonthName = New System.Windows.Forms.TextBox
        Me.frame1.SuspendLayout()
        Me.frame2.SuspendLayout()
        Me.frame3.SuspendLayout()
        Me.frame4.SuspendLayout()
        Me.frame5.SuspendLayout()
        Me.frame6.SuspendLayout()
        CType(Me.txtMonthNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPreviousMonth
        '
        Me.cmdPreviousMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreviousMonth.Location = New System.Drawing.Point(12, 8)
        Me.cmdPreviousMonth.Name = "cmdPreviousMonth"
        Me.cmdPreviousMonth.Size = New System.Drawing.Size(66, 25)
        Me.cmdPreviousMonth.TabIndex = 0
        Me.cmdPreviousMonth.Text = "<<"
        Me.cmdPreviousMonth.UseVisualStyleBackColor = True
        '
        'cmdNextMonth
        '
        Me.cmdNextMonth.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdNextMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNextMonth.Location = New System.Drawing.Point(929, 7)
        Me.cmdNextMonth.Name = "cmdNextMonth"
        Me.cmdNextMonth.Size = New System.Drawing.Size(66, 24)
        Me.cmdNextMonth.TabIndex = 1
        Me.cmdNextMonth.Text = ">>"
        Me.cmdNextMonth.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNextMonth.UseVisualStyleBackColor = True
        '
        'cmdNewHoliday
        '
        Me.cmdNewHoliday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewHoliday.Location = New System.Drawing.Point(156, 9)
        Me.cmdNewHoliday.Name = "cmdNewHoliday"
        Me.cmdNewHoliday.Size = New System.Drawing.Size(138, 23)
        Me.cmdNewHoliday.TabIndex = 2
        Me.cmdNewHoliday.Text = "&New Holiday"
        Me.cmdNewHoliday.UseVisualStyleBackColor = True
        '
        'txtYear
        '
        Me.txtYear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtYear.Location = New System.Drawing.Point(505, 12)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(89, 20)
        Me.txtYear.TabIndex = 3
        Me.txtYear.Text = "2010"
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdMonday
        '
        Me.cmdMonday.Location = New System.Drawing.Point(60, 43)
        Me.cmdMonday.Name = "cmdMonday"
        Me.cmdMonday.Size = New System.Drawing.Size(136, 25)
        Me.cmdMonday.TabIndex = 12
        Me.cmdMonday.Text = "Monday"
        Me.cmdMonday.UseVisualStyleBackColor = True
        '
        'cmdTuesday
        '
        Me.cmdTuesday.Location = New System.Drawing.Point(194, 43)
        Me.cmdTuesday.Name = "cmdTuesday"
        Me.cmdTuesday.Size = New System.Drawing.Size(137, 25)
        Me.cmdTuesday.TabIndex = 13
        Me.cmdTuesday.Text = "Tuesday"
        Me.cmdTuesday.UseVisualStyleBackColor = True
        '
        'cmdWednesday
        '
        Me.cmdWednesday.Location = New System.Drawing.Point(328, 43)
        Me.cmdWednesday.Name = "cmdWednesday"
        Me.cmdWednesday.Size = New System.Drawing.Size(137, 25)
        Me.cmdWednesday.TabIndex = 14
        Me.cmdWednesday.Text = "Wednesday"
        Me.cmdWednesday.UseVisualStyleBackColor = True
        '
        'cmdThursday
        '
        Me.cmdThursday.Location = New System.Drawing.Point(462, 43)
        Me.cmdThursday.Name = "cmdThursday"
        Me.cmdThursday.Size = New System.Drawing.Size(135, 25)
        Me.cmdThursday.TabIndex = 15
        Me.cmdThursday.Text = "Thursday"
        Me.cmdThursday.UseVisualStyleBackColor = True
        '
        'cmdFriday
        '
        Me.cmdFriday.Location = New System.Drawing.Point(596, 43)
        Me.cmdFriday.Name = "cmdFriday"
        Me.cmdFriday.Size = New System.Drawing.Size(135, 25)
        Me.cmdFriday.TabIndex = 16
        Me.cmdFriday.Text = "Friday"
        Me.cmdFriday.UseVisualStyleBackColor = True
        '
        'cmdSaturday
        '
        Me.cmdSaturday.Location = New System.Drawing.Point(730, 43)
        Me.cmdSaturday.Name = "cmdSaturday"
        Me.cmdSaturday.Size = New System.Drawing.Size(135, 25)
        Me.cmdSaturday.TabIndex = 18
        Me.cmdSaturday.Text = "Saturday"
        Me.cmdSaturday.UseVisualStyleBackColor = True
        '
        'cmdSunday
        '
        Me.cmdSunday.Location = New System.Drawing.Point(865, 43)
        Me.cmdSunday.Name = "cmdSunday"
        Me.cmdSunday.Size = New System.Drawing.Size(135, 25)
        Me.cmdSunday.TabIndex = 19
        Me.cmdSunday.Text = "Sunday"
        Me.cmdSunday.UseVisualStyleBackColor = True
        '
        'cmdWeek
        '
        Me.cmdWeek.Location = New System.Drawing.Point(9, 43)
        Me.cmdWeek.Name = "cmdWeek"
        Me.cmdWeek.Size = New System.Drawing.Size(49, 25)
        Me.cmdWeek.TabIndex = 21
        Me.cmdWeek.Text = "Week"
        Me.cmdWeek.UseVisualStyleBackColor = True
        '
        'frame1
        '
        Me.frame1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.frame1.Controls.Add(Me.Label1)
        Me.frame1.Location = New System.Drawing.Point(8, 66)
        Me.frame1.Name = "frame1"
        Me.frame1.Size = New System.Drawing.Size(50, 107)
        Me.frame1.TabIndex = 22
        Me.frame1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "10"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame2
        '
        Me.frame2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.frame2.Controls.Add(Me.Label2)
        Me.frame2.Location = New System.Drawing.Point(6, 172)
        Me.frame2.Name = "frame2"
        Me.frame2.Size = New System.Drawing.Size(52, 107)
        Me.frame2.TabIndex = 30
        Me.frame2.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "10"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame3
        '
        Me.frame3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.frame3.Controls.Add(Me.Label3)
        Me.frame3.Location = New System.Drawing.Point(7, 280)
        Me.frame3.Name = "frame3"
        Me.frame3.Size = New System.Drawing.Size(51, 107)
        Me.frame3.TabIndex = 38
        Me.frame3.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "10"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame4
        '
        Me.frame4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.frame4.Controls.Add(Me.Label4)
        Me.frame4.Location = New System.Drawing.Point(7, 386)
        Me.frame4.Name = "frame4"
        Me.frame4.Size = New System.Drawing.Size(51, 102)
        Me.frame4.TabIndex = 46
        Me.frame4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "10"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame5
        '
        Me.frame5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.frame5.Controls.Add(Me.Label5)
        Me.frame5.Location = New System.Drawing.Point(6, 487)
        Me.frame5.Name = "frame5"
        Me.frame5.Size = New System.Drawing.Size(52, 107)
        Me.frame5.TabIndex = 54
        Me.frame5.TabStop = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "10"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frame6
        '
        Me.frame6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.frame6.Controls.Add(Me.Label6)
        Me.frame6.Location = New System.Drawing.Point(7, 594)
        Me.frame6.Name = "frame6"
        Me.frame6.Size = New System.Drawing.Size(51, 112)
        Me.frame6.TabIndex = 62
        Me.frame6.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 18)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "10"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDays1
        '
        Me.lstDays1.Location = New System.Drawing.Point(60, 66)
        Me.lstDays1.Multiline = True
        Me.lstDays1.Name = "lstDays1"
        Me.lstDays1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays1.Size = New System.Drawing.Size(135, 107)
        Me.lstDays1.TabIndex = 64
        '
        'lstDays2
        '
        Me.lstDays2.Location = New System.Drawing.Point(196, 66)
        Me.lstDays2.Multiline = True
        Me.lstDays2.Name = "lstDays2"
        Me.lstDays2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays2.Size = New System.Drawing.Size(142, 107)
        Me.lstDays2.TabIndex = 65
        '
        'lstDays3
        '
        Me.lstDays3.Location = New System.Drawing.Point(337, 66)
        Me.lstDays3.Multiline = True
        Me.lstDays3.Name = "lstDays3"
        Me.lstDays3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays3.Size = New System.Drawing.Size(128, 107)
        Me.lstDays3.TabIndex = 66
        '
        'lstDays4
        '
        Me.lstDays4.Location = New System.Drawing.Point(463, 66)
        Me.lstDays4.Multiline = True
        Me.lstDays4.Name = "lstDays4"
        Me.lstDays4.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays4.Size = New System.Drawing.Size(134, 107)
        Me.lstDays4.TabIndex = 67
        '
        'lstDays5
        '
        Me.lstDays5.Location = New System.Drawing.Point(597, 66)
        Me.lstDays5.Multiline = True
        Me.lstDays5.Name = "lstDays5"
        Me.lstDays5.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays5.Size = New System.Drawing.Size(134, 107)
        Me.lstDays5.TabIndex = 68
        '
        'lstDays6
        '
        Me.lstDays6.Location = New System.Drawing.Point(731, 66)
        Me.lstDays6.Multiline = True
        Me.lstDays6.Name = "lstDays6"
        Me.lstDays6.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays6.Size = New System.Drawing.Size(134, 107)
        Me.lstDays6.TabIndex = 69
        '
        'lstDays7
        '
        Me.lstDays7.Location = New System.Drawing.Point(866, 66)
        Me.lstDays7.Multiline = True
        Me.lstDays7.Name = "lstDays7"
        Me.lstDays7.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays7.Size = New System.Drawing.Size(134, 107)
        Me.lstDays7.TabIndex = 70
        '
        'lstDays8
        '
        Me.lstDays8.Location = New System.Drawing.Point(60, 172)
        Me.lstDays8.Multiline = True
        Me.lstDays8.Name = "lstDays8"
        Me.lstDays8.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays8.Size = New System.Drawing.Size(138, 107)
        Me.lstDays8.TabIndex = 71
        '
        'lstDays9
        '
        Me.lstDays9.Location = New System.Drawing.Point(196, 172)
        Me.lstDays9.Multiline = True
        Me.lstDays9.Name = "lstDays9"
        Me.lstDays9.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays9.Size = New System.Drawing.Size(143, 107)
        Me.lstDays9.TabIndex = 72
        '
        'lstDays10
        '
        Me.lstDays10.Location = New System.Drawing.Point(337, 172)
        Me.lstDays10.Multiline = True
        Me.lstDays10.Name = "lstDays10"
        Me.lstDays10.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays10.Size = New System.Drawing.Size(129, 107)
        Me.lstDays10.TabIndex = 73
        '
        'lstDays11
        '
        Me.lstDays11.Location = New System.Drawing.Point(463, 172)
        Me.lstDays11.Multiline = True
        Me.lstDays11.Name = "lstDays11"
        Me.lstDays11.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays11.Size = New System.Drawing.Size(135, 107)
        Me.lstDays11.TabIndex = 74
        '
        'lstDays12
        '
        Me.lstDays12.Location = New System.Drawing.Point(597, 172)
        Me.lstDays12.Multiline = True
        Me.lstDays12.Name = "lstDays12"
        Me.lstDays12.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays12.Size = New System.Drawing.Size(135, 107)
        Me.lstDays12.TabIndex = 75
        '
        'lstDays13
        '
        Me.lstDays13.Location = New System.Drawing.Point(731, 172)
        Me.lstDays13.Multiline = True
        Me.lstDays13.Name = "lstDays13"
        Me.lstDays13.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays13.Size = New System.Drawing.Size(135, 107)
        Me.lstDays13.TabIndex = 76
        '
        'lstDays14
        '
        Me.lstDays14.Location = New System.Drawing.Point(866, 172)
        Me.lstDays14.Multiline = True
        Me.lstDays14.Name = "lstDays14"
        Me.lstDays14.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays14.Size = New System.Drawing.Size(135, 107)
        Me.lstDays14.TabIndex = 77
        '
        'lstDays15
        '
        Me.lstDays15.Location = New System.Drawing.Point(57, 280)
        Me.lstDays15.Multiline = True
        Me.lstDays15.Name = "lstDays15"
        Me.lstDays15.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays15.Size = New System.Drawing.Size(139, 107)
        Me.lstDays15.TabIndex = 78
        '
        'lstDays16
        '
        Me.lstDays16.Location = New System.Drawing.Point(196, 280)
        Me.lstDays16.Multiline = True
        Me.lstDays16.Name = "lstDays16"
        Me.lstDays16.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays16.Size = New System.Drawing.Size(143, 107)
        Me.lstDays16.TabIndex = 79
        '
        'lstDays17
        '
        Me.lstDays17.Location = New System.Drawing.Point(337, 280)
        Me.lstDays17.Multiline = True
        Me.lstDays17.Name = "lstDays17"
        Me.lstDays17.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays17.Size = New System.Drawing.Size(129, 107)
        Me.lstDays17.TabIndex = 80
        '
        'lstDays18
        '
        Me.lstDays18.Location = New System.Drawing.Point(463, 280)
        Me.lstDays18.Multiline = True
        Me.lstDays18.Name = "lstDays18"
        Me.lstDays18.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays18.Size = New System.Drawing.Size(135, 107)
        Me.lstDays18.TabIndex = 81
        '
        'lstDays19
        '
        Me.lstDays19.Location = New System.Drawing.Point(597, 280)
        Me.lstDays19.Multiline = True
        Me.lstDays19.Name = "lstDays19"
        Me.lstDays19.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays19.Size = New System.Drawing.Size(135, 107)
        Me.lstDays19.TabIndex = 82
        '
        'lstDays20
        '
        Me.lstDays20.Location = New System.Drawing.Point(731, 280)
        Me.lstDays20.Multiline = True
        Me.lstDays20.Name = "lstDays20"
        Me.lstDays20.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays20.Size = New System.Drawing.Size(135, 107)
        Me.lstDays20.TabIndex = 83
        '
        'lstDays21
        '
        Me.lstDays21.Location = New System.Drawing.Point(866, 280)
        Me.lstDays21.Multiline = True
        Me.lstDays21.Name = "lstDays21"
        Me.lstDays21.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays21.Size = New System.Drawing.Size(135, 107)
        Me.lstDays21.TabIndex = 84
        '
        'lstDays22
        '
        Me.lstDays22.Location = New System.Drawing.Point(57, 388)
        Me.lstDays22.Multiline = True
        Me.lstDays22.Name = "lstDays22"
        Me.lstDays22.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays22.Size = New System.Drawing.Size(139, 107)
        Me.lstDays22.TabIndex = 85
        '
        'lstDays23
        '
        Me.lstDays23.Location = New System.Drawing.Point(196, 388)
        Me.lstDays23.Multiline = True
        Me.lstDays23.Name = "lstDays23"
        Me.lstDays23.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays23.Size = New System.Drawing.Size(143, 104)
        Me.lstDays23.TabIndex = 86
        '
        'lstDays24
        '
        Me.lstDays24.Location = New System.Drawing.Point(337, 388)
        Me.lstDays24.Multiline = True
        Me.lstDays24.Name = "lstDays24"
        Me.lstDays24.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays24.Size = New System.Drawing.Size(129, 104)
        Me.lstDays24.TabIndex = 87
        '
        'lstDays25
        '
        Me.lstDays25.Location = New System.Drawing.Point(463, 388)
        Me.lstDays25.Multiline = True
        Me.lstDays25.Name = "lstDays25"
        Me.lstDays25.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays25.Size = New System.Drawing.Size(135, 104)
        Me.lstDays25.TabIndex = 88
        '
        'lstDays26
        '
        Me.lstDays26.Location = New System.Drawing.Point(597, 386)
        Me.lstDays26.Multiline = True
        Me.lstDays26.Name = "lstDays26"
        Me.lstDays26.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays26.Size = New System.Drawing.Size(135, 104)
        Me.lstDays26.TabIndex = 89
        '
        'lstDays27
        '
        Me.lstDays27.Location = New System.Drawing.Point(731, 387)
        Me.lstDays27.Multiline = True
        Me.lstDays27.Name = "lstDays27"
        Me.lstDays27.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays27.Size = New System.Drawing.Size(135, 104)
        Me.lstDays27.TabIndex = 90
        '
        'lstDays28
        '
        Me.lstDays28.Location = New System.Drawing.Point(866, 384)
        Me.lstDays28.Multiline = True
        Me.lstDays28.Name = "lstDays28"
        Me.lstDays28.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays28.Size = New System.Drawing.Size(135, 104)
        Me.lstDays28.TabIndex = 91
        '
        'lstDays29
        '
        Me.lstDays29.Location = New System.Drawing.Point(57, 492)
        Me.lstDays29.Multiline = True
        Me.lstDays29.Name = "lstDays29"
        Me.lstDays29.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays29.Size = New System.Drawing.Size(139, 107)
        Me.lstDays29.TabIndex = 92
        '
        'lstDays30
        '
        Me.lstDays30.Location = New System.Drawing.Point(196, 492)
        Me.lstDays30.Multiline = True
        Me.lstDays30.Name = "lstDays30"
        Me.lstDays30.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays30.Size = New System.Drawing.Size(143, 107)
        Me.lstDays30.TabIndex = 93
        '
        'lstDays31
        '
        Me.lstDays31.Location = New System.Drawing.Point(337, 492)
        Me.lstDays31.Multiline = True
        Me.lstDays31.Name = "lstDays31"
        Me.lstDays31.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays31.Size = New System.Drawing.Size(129, 107)
        Me.lstDays31.TabIndex = 94
        '
        'lstDays32
        '
        Me.lstDays32.Location = New System.Drawing.Point(463, 492)
        Me.lstDays32.Multiline = True
        Me.lstDays32.Name = "lstDays32"
        Me.lstDays32.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays32.Size = New System.Drawing.Size(135, 107)
        Me.lstDays32.TabIndex = 95
        '
        'lstDays33
        '
        Me.lstDays33.Location = New System.Drawing.Point(597, 492)
        Me.lstDays33.Multiline = True
        Me.lstDays33.Name = "lstDays33"
        Me.lstDays33.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays33.Size = New System.Drawing.Size(135, 107)
        Me.lstDays33.TabIndex = 96
        '
        'lstDays34
        '
        Me.lstDays34.Location = New System.Drawing.Point(731, 492)
        Me.lstDays34.Multiline = True
        Me.lstDays34.Name = "lstDays34"
        Me.lstDays34.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays34.Size = New System.Drawing.Size(135, 107)
        Me.lstDays34.TabIndex = 97
        '
        'lstDays35
        '
        Me.lstDays35.Location = New System.Drawing.Point(866, 490)
        Me.lstDays35.Multiline = True
        Me.lstDays35.Name = "lstDays35"
        Me.lstDays35.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays35.Size = New System.Drawing.Size(135, 107)
        Me.lstDays35.TabIndex = 98
        '
        'lstDays36
        '
        Me.lstDays36.Location = New System.Drawing.Point(58, 599)
        Me.lstDays36.Multiline = True
        Me.lstDays36.Name = "lstDays36"
        Me.lstDays36.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays36.Size = New System.Drawing.Size(138, 107)
        Me.lstDays36.TabIndex = 99
        '
        'lstDays37
        '
        Me.lstDays37.Location = New System.Drawing.Point(196, 600)
        Me.lstDays37.Multiline = True
        Me.lstDays37.Name = "lstDays37"
        Me.lstDays37.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays37.Size = New System.Drawing.Size(143, 107)
        Me.lstDays37.TabIndex = 100
        '
        'lstDays38
        '
        Me.lstDays38.Location = New System.Drawing.Point(337, 598)
        Me.lstDays38.Multiline = True
        Me.lstDays38.Name = "lstDays38"
        Me.lstDays38.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays38.Size = New System.Drawing.Size(128, 107)
        Me.lstDays38.TabIndex = 101
        '
        'lstDays39
        '
        Me.lstDays39.Location = New System.Drawing.Point(463, 598)
        Me.lstDays39.Multiline = True
        Me.lstDays39.Name = "lstDays39"
        Me.lstDays39.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays39.Size = New System.Drawing.Size(135, 107)
        Me.lstDays39.TabIndex = 102
        '
        'lstDays40
        '
        Me.lstDays40.Location = New System.Drawing.Point(597, 599)
        Me.lstDays40.Multiline = True
        Me.lstDays40.Name = "lstDays40"
        Me.lstDays40.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays40.Size = New System.Drawing.Size(135, 107)
        Me.lstDays40.TabIndex = 103
        '
        'lstDays41
        '
        Me.lstDays41.Location = New System.Drawing.Point(731, 599)
        Me.lstDays41.Multiline = True
        Me.lstDays41.Name = "lstDays41"
        Me.lstDays41.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays41.Size = New System.Drawing.Size(135, 107)
        Me.lstDays41.TabIndex = 104
        '
        'lstDays42
        '
        Me.lstDays42.Location = New System.Drawing.Point(866, 598)
        Me.lstDays42.Multiline = True
        Me.lstDays42.Name = "lstDays42"
        Me.lstDays42.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.lstDays42.Size = New System.Drawing.Size(135, 107)
        Me.lstDays42.TabIndex = 105
        '
        'txtMonthNo
        '
        Me.txtMonthNo.Location = New System.Drawing.Point(347, 13)
        Me.txtMonthNo.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMonthNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMonthNo.Name = "txtMonthNo"
        Me.txtMonthNo.Size = New System.Drawing.Size(39, 20)
        Me.txtMonthNo.TabIndex = 106
        Me.txtMonthNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtMonthName
        '
        Me.txtMonthName.Location = New System.Drawing.Point(390, 13)
        Me.txtMonthName.Name = "txtMonthName"
        Me.txtMonthName.Size = New System.Drawing.Size(114, 20)
        Me.txtMonthName.TabIndex = 107
        Me.txtMonthName.Text = "January"
        Me.txtMonthName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmHolidayPlace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1009, 715)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtMonthName)
        Me.Controls.Add(Me.txtMonthNo)
        Me.Controls.Add(Me.lstDays42)
        Me.Controls.Add(Me.frame3)
        Me.Controls.Add(Me.lstDays41)
        Me.Controls.Add(Me.lstDays40)
        Me.Controls.Add(Me.lstDays39)
        Me.Controls.Add(Me.lstDays38)
        Me.Controls.Add(Me.lstDays37)
        Me.Controls.Add(Me.lstDays36)
        Me.Controls.Add(Me.lstDays35)
        Me.Controls.Add(Me.lstDays34)
        Me.Controls.Add(Me.lstDays33)
        Me.Controls.Add(Me.lstDays32)
        Me.Controls.Add(Me.lstDays31)
        Me.Controls.Add(Me.lstDays30)
        Me.Controls.Add(Me.lstDays29)
        Me.Controls.Add(Me.lstDays28)
        Me.Controls.Add(Me.lstDays27)
        Me.Controls.Add(Me.lstDays26)
        Me.Controls.Add(Me.lstDays25)
        Me.Controls.Add(Me.lstDays24)
        Me.Controls.Add(Me.lstDays23)
        Me.Controls.Add(Me.lstDays22)
        Me.Controls.Add(Me.lstDays21)
        Me.Controls.Add(Me.lstDays20)
        Me.Controls.Add(Me.lstDays19)
        Me.Controls.Add(Me.lstDays18)
        Me.Controls.Add(Me.lstDays17)
        Me.Controls.Add(Me.lstDays16)
        Me.Controls.Add(Me.lstDays15)
        Me.Controls.Add(Me.lstDays14)
        Me.Controls.Add(Me.lstDays13)
        Me.Controls.Add(Me.lstDays12)
        Me.Controls.Add(Me.lstDays11)
        Me.Controls.Add(Me.lstDays10)
        Me.Controls.Add(Me.lstDays9)
        Me.Controls.Add(Me.lstDays8)
        Me.Controls.Add(Me.lstDays7)
        Me.Controls.Add(Me.lstDays6)
        Me.Controls.Add(Me.lstDays5)
        Me.Controls.Add(Me.lstDays4)
        Me.Controls.Add(Me.lstDays3)
        Me.Controls.Add(Me.lstDays2)
        Me.Controls.Add(Me.lstDays1)
        Me.Controls.Add(Me.frame6)
        Me.Controls.Add(Me.frame5)
        Me.Controls.Add(Me.frame4)
        Me.Controls.Add(Me.frame2)
        Me.Controls.Add(Me.frame1)
        Me.Controls.Add(Me.cmdWeek)
        Me.Controls.Add(Me.cmdSunday)
        Me.Controls.Add(Me.cmdSaturday)
        Me.Controls.Add(Me.cmdFriday)
        Me.Controls.Add(Me.cmdThursday)
        Me.Controls.Add(Me.cmdWednesday)
        Me.Controls.Add(Me.cmdTuesday)
        Me.Controls.Add(Me.cmdMonday)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.cmdNewHoliday)
        Me.Controls.Add(Me.cmdNextMonth)
        Me.Controls.Add(Me.cmdPreviousMonth)
        Me.KeyPreview = True
        Me.Name = "frmMeetingPlace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Holidays"
        Me.frame1.ResumeLayout(False)
        Me.frame2.ResumeLayout(False)
        Me.frame3.ResumeLayout(False)
        Me.frame4.ResumeLayout(False)
        Me.frame5.ResumeLayout(False)
        Me.frame6.ResumeLayout(False)
        CType(Me.txtMonthNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdPreviousMonth As System.Windows.Forms.Button
    Friend WithEvents cmdNextMonth As System.Windows.Forms.Button
    Friend WithEvents cmdNewHoliday As System.Windows.Forms.Button
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents cmdMonday As System.Windows.Forms.Button
    Friend WithEvents cmdTuesday As System.Windows.Forms.Button
    Friend WithEvents cmdWednesday As System.Windows.Forms.Button
    Friend WithEvents cmdThursday As System.Windows.Forms.Button
    Friend WithEvents cmdFriday As System.Windows.Forms.Button
    Friend WithEvents cmdSaturday As System.Windows.Forms.Button
    Friend WithEvents cmdSunday As System.Windows.Forms.Button
    Friend WithEvents cmdWeek As System.Windows.Forms.Button
    Friend WithEvents frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lstDays1 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays2 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays3 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays4 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays5 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays6 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays7 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays8 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays9 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays10 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays11 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays12 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays13 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays14 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays15 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays16 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays17 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays18 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays19 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays20 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays21 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays22 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays23 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays24 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays25 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays26 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays27 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays28 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays29 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays30 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays31 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays32 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays33 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays34 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays35 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays36 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays37 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays38 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays39 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays40 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays41 As System.Windows.Forms.TextBox
    Friend WithEvents lstDays42 As System.Windows.Forms.TextBox
    Friend WithEvents txtMonthNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtMonthName As System.Windows.Forms.TextBox
End Class
