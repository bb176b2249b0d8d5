<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowWeekToNow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowWeekToNow))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDifWeekHours = New System.Windows.Forms.TextBox
        Me.txtWeekHoursToNow = New System.Windows.Forms.TextBox
        Me.txtHoursToNow = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.List1_4 = New System.Windows.Forms.ListBox
        Me.List1_3 = New System.Windows.Forms.ListBox
        Me.List1_2 = New System.Windows.Forms.ListBox
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.List1_0 = New System.Windows.Forms.ListBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMonthDifHours = New System.Windows.Forms.TextBox
        Me.txtSumMonthHours = New System.Windows.Forms.TextBox
        Me.txtMonthHours = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.List2_4 = New System.Windows.Forms.ListBox
        Me.List2_3 = New System.Windows.Forms.ListBox
        Me.List2_2 = New System.Windows.Forms.ListBox
        Me.List2_1 = New System.Windows.Forms.ListBox
        Me.List2_0 = New System.Windows.Forms.ListBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtTimeBank = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label20)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.Label18)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.txtDifWeekHours)
        Me.Frame1.Controls.Add(Me.txtWeekHoursToNow)
        Me.Frame1.Controls.Add(Me.txtHoursToNow)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.List1_4)
        Me.Frame1.Controls.Add(Me.List1_3)
        Me.Frame1.Controls.Add(Me.List1_2)
        Me.Frame1.Controls.Add(Me.List1_1)
        Me.Frame1.Controls.Add(Me.List1_0)
        Me.Frame1.Location = New System.Drawing.Point(10, 18)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(381, 363)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Week To Now:"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(313, 327)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 19)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Hours"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(313, 299)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 19)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Hours"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(313, 273)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 19)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Hours"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 327)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(172, 19)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "+ - Hours This Week:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(9, 299)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 19)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Sum Weekly Hours:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 275)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 19)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Sum Hours To Now:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDifWeekHours
        '
        Me.txtDifWeekHours.Location = New System.Drawing.Point(195, 326)
        Me.txtDifWeekHours.Name = "txtDifWeekHours"
        Me.txtDifWeekHours.Size = New System.Drawing.Size(112, 20)
        Me.txtDifWeekHours.TabIndex = 12
        Me.txtDifWeekHours.Text = "0"
        Me.txtDifWeekHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeekHoursToNow
        '
        Me.txtWeekHoursToNow.Location = New System.Drawing.Point(194, 300)
        Me.txtWeekHoursToNow.Name = "txtWeekHoursToNow"
        Me.txtWeekHoursToNow.Size = New System.Drawing.Size(113, 20)
        Me.txtWeekHoursToNow.TabIndex = 11
        Me.txtWeekHoursToNow.Text = "0"
        Me.txtWeekHoursToNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHoursToNow
        '
        Me.txtHoursToNow.Location = New System.Drawing.Point(194, 274)
        Me.txtHoursToNow.Name = "txtHoursToNow"
        Me.txtHoursToNow.Size = New System.Drawing.Size(113, 20)
        Me.txtHoursToNow.TabIndex = 10
        Me.txtHoursToNow.Text = "0"
        Me.txtHoursToNow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(262, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 19)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Comments"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(199, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Sum Hours"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(138, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Out Time"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(85, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "In Time"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "In Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'List1_4
        '
        Me.List1_4.FormattingEnabled = True
        Me.List1_4.Location = New System.Drawing.Point(265, 44)
        Me.List1_4.Name = "List1_4"
        Me.List1_4.Size = New System.Drawing.Size(110, 212)
        Me.List1_4.TabIndex = 4
        '
        'List1_3
        '
        Me.List1_3.FormattingEnabled = True
        Me.List1_3.Location = New System.Drawing.Point(194, 44)
        Me.List1_3.Name = "List1_3"
        Me.List1_3.Size = New System.Drawing.Size(70, 212)
        Me.List1_3.TabIndex = 3
        '
        'List1_2
        '
        Me.List1_2.FormattingEnabled = True
        Me.List1_2.Location = New System.Drawing.Point(141, 44)
        Me.List1_2.Name = "List1_2"
        Me.List1_2.Size = New System.Drawing.Size(52, 212)
        Me.List1_2.TabIndex = 2
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(81, 44)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(59, 212)
        Me.List1_1.TabIndex = 1
        '
        'List1_0
        '
        Me.List1_0.FormattingEnabled = True
        Me.List1_0.Location = New System.Drawing.Point(10, 44)
        Me.List1_0.Name = "List1_0"
        Me.List1_0.Size = New System.Drawing.Size(70, 212)
        Me.List1_0.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Label24)
        Me.Frame2.Controls.Add(Me.Label23)
        Me.Frame2.Controls.Add(Me.Label22)
        Me.Frame2.Controls.Add(Me.Label17)
        Me.Frame2.Controls.Add(Me.Label16)
        Me.Frame2.Controls.Add(Me.Label15)
        Me.Frame2.Controls.Add(Me.txtMonthDifHours)
        Me.Frame2.Controls.Add(Me.txtSumMonthHours)
        Me.Frame2.Controls.Add(Me.txtMonthHours)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.List2_4)
        Me.Frame2.Controls.Add(Me.List2_3)
        Me.Frame2.Controls.Add(Me.List2_2)
        Me.Frame2.Controls.Add(Me.List2_1)
        Me.Frame2.Controls.Add(Me.List2_0)
        Me.Frame2.Location = New System.Drawing.Point(407, 21)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(381, 360)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Month To Now:"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(309, 323)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 19)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "Hours"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(309, 296)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 19)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Hours"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(309, 270)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 19)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Hours"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 323)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(206, 19)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "+ - Hours This Month:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(20, 297)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(196, 19)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Sum Monthly Hours:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(26, 272)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(190, 19)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Sum Hours To Now:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMonthDifHours
        '
        Me.txtMonthDifHours.Location = New System.Drawing.Point(222, 323)
        Me.txtMonthDifHours.Name = "txtMonthDifHours"
        Me.txtMonthDifHours.Size = New System.Drawing.Size(80, 20)
        Me.txtMonthDifHours.TabIndex = 22
        Me.txtMonthDifHours.Text = "0"
        Me.txtMonthDifHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumMonthHours
        '
        Me.txtSumMonthHours.Location = New System.Drawing.Point(222, 297)
        Me.txtSumMonthHours.Name = "txtSumMonthHours"
        Me.txtSumMonthHours.Size = New System.Drawing.Size(81, 20)
        Me.txtSumMonthHours.TabIndex = 21
        Me.txtSumMonthHours.Text = "0"
        Me.txtSumMonthHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMonthHours
        '
        Me.txtMonthHours.Location = New System.Drawing.Point(222, 271)
        Me.txtMonthHours.Name = "txtMonthHours"
        Me.txtMonthHours.Size = New System.Drawing.Size(81, 20)
        Me.txtMonthHours.TabIndex = 20
        Me.txtMonthHours.Text = "0"
        Me.txtMonthHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(258, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 19)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Comments"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(195, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 19)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Sum Hours"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(134, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 19)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Out Time"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(81, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "In Time"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(9, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 19)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "In Date"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'List2_4
        '
        Me.List2_4.FormattingEnabled = True
        Me.List2_4.Location = New System.Drawing.Point(261, 41)
        Me.List2_4.Name = "List2_4"
        Me.List2_4.Size = New System.Drawing.Size(110, 212)
        Me.List2_4.TabIndex = 14
        '
        'List2_3
        '
        Me.List2_3.FormattingEnabled = True
        Me.List2_3.Location = New System.Drawing.Point(190, 41)
        Me.List2_3.Name = "List2_3"
        Me.List2_3.Size = New System.Drawing.Size(70, 212)
        Me.List2_3.TabIndex = 13
        '
        'List2_2
        '
        Me.List2_2.FormattingEnabled = True
        Me.List2_2.Location = New System.Drawing.Point(137, 41)
        Me.List2_2.Name = "List2_2"
        Me.List2_2.Size = New System.Drawing.Size(52, 212)
        Me.List2_2.TabIndex = 12
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(77, 41)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(59, 212)
        Me.List2_1.TabIndex = 11
        '
        'List2_0
        '
        Me.List2_0.FormattingEnabled = True
        Me.List2_0.Location = New System.Drawing.Point(6, 41)
        Me.List2_0.Name = "List2_0"
        Me.List2_0.Size = New System.Drawing.Size(70, 212)
        Me.List2_0.TabIndex = 10
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(12, 388)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(53, 20)
        Me.txtUser.TabIndex = 2
        Me.txtUser.Visible = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(716, 388)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 19)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Hours"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(419, 387)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 19)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "TimeBank Saldo:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimeBank
        '
        Me.txtTimeBank.Location = New System.Drawing.Point(597, 387)
        Me.txtTimeBank.Name = "txtTimeBank"
        Me.txtTimeBank.Size = New System.Drawing.Size(113, 20)
        Me.txtTimeBank.TabIndex = 22
        Me.txtTimeBank.Text = "0"
        Me.txtTimeBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60
        '
        'frmShowWeekToNow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(797, 417)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtTimeBank)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtUser)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmShowWeekToNow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Show Week/Month  To Now"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents List1_4 As System.Windows.Forms.ListBox
    Friend WithEvents List1_3 As System.Windows.Forms.ListBox
    Friend WithEvents List1_2 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_0 As System.Windows.Forms.ListBox
    Friend WithEvents txtDifWeekHours As System.Windows.Forms.TextBox
    Friend WithEvents txtWeekHoursToNow As System.Windows.Forms.TextBox
    Friend WithEvents txtHoursToNow As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents List2_4 As System.Windows.Forms.ListBox
    Friend WithEvents List2_3 As System.Windows.Forms.ListBox
    Friend WithEvents List2_2 As System.Windows.Forms.ListBox
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents List2_0 As System.Windows.Forms.ListBox
    Friend WithEvents txtMonthDifHours As System.Windows.Forms.TextBox
    Friend WithEvents txtSumMonthHours As System.Windows.Forms.TextBox
    Friend WithEvents txtMonthHours As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTimeBank As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
