<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourseEvaluation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCourseEvaluation))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.lstDepartment = New System.Windows.Forms.ListBox()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTo2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTo1 = New System.Windows.Forms.DateTimePicker()
        Me.DateFrom2 = New System.Windows.Forms.DateTimePicker()
        Me.DateFrom1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtToYear = New System.Windows.Forms.TextBox()
        Me.txtFromYear = New System.Windows.Forms.TextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.RadioButton2)
        Me.Frame1.Controls.Add(Me.RadioButton1)
        Me.Frame1.Location = New System.Drawing.Point(8, 13)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(391, 138)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Evaluation Selection:"
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(257, 16)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(68, 59)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.lstDepartment)
        Me.Frame2.Controls.Add(Me.cboDepartment)
        Me.Frame2.Location = New System.Drawing.Point(13, 74)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(364, 51)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Department:"
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(145, 20)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(148, 17)
        Me.lstDepartment.TabIndex = 1
        Me.lstDepartment.Visible = False
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(124, 19)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(220, 21)
        Me.cboDepartment.TabIndex = 0
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(25, 46)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(103, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "One Department"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(25, 23)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(103, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Whole Company"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Frame4)
        Me.Frame3.Controls.Add(Me.RadioButton4)
        Me.Frame3.Controls.Add(Me.RadioButton3)
        Me.Frame3.Location = New System.Drawing.Point(9, 161)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(389, 184)
        Me.Frame3.TabIndex = 1
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Evaluation Period:"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Frame5)
        Me.Frame4.Controls.Add(Me.Label2)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.Controls.Add(Me.txtToYear)
        Me.Frame4.Controls.Add(Me.txtFromYear)
        Me.Frame4.Location = New System.Drawing.Point(15, 75)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(362, 90)
        Me.Frame4.TabIndex = 3
        Me.Frame4.TabStop = False
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.Label5)
        Me.Frame5.Controls.Add(Me.Label4)
        Me.Frame5.Controls.Add(Me.Label3)
        Me.Frame5.Controls.Add(Me.DateTo2)
        Me.Frame5.Controls.Add(Me.DateTo1)
        Me.Frame5.Controls.Add(Me.DateFrom2)
        Me.Frame5.Controls.Add(Me.DateFrom1)
        Me.Frame5.Location = New System.Drawing.Point(0, 2)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(361, 88)
        Me.Frame5.TabIndex = 4
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Compare:"
        Me.Frame5.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(236, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 21)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Time Block 2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 21)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Time Block 1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(139, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "With:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTo2
        '
        Me.DateTo2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTo2.Location = New System.Drawing.Point(238, 62)
        Me.DateTo2.Name = "DateTo2"
        Me.DateTo2.Size = New System.Drawing.Size(94, 20)
        Me.DateTo2.TabIndex = 3
        '
        'DateTo1
        '
        Me.DateTo1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTo1.Location = New System.Drawing.Point(238, 42)
        Me.DateTo1.Name = "DateTo1"
        Me.DateTo1.Size = New System.Drawing.Size(94, 20)
        Me.DateTo1.TabIndex = 2
        '
        'DateFrom2
        '
        Me.DateFrom2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateFrom2.Location = New System.Drawing.Point(17, 62)
        Me.DateFrom2.Name = "DateFrom2"
        Me.DateFrom2.Size = New System.Drawing.Size(94, 20)
        Me.DateFrom2.TabIndex = 1
        '
        'DateFrom1
        '
        Me.DateFrom1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateFrom1.Location = New System.Drawing.Point(16, 42)
        Me.DateFrom1.Name = "DateFrom1"
        Me.DateFrom1.Size = New System.Drawing.Size(94, 20)
        Me.DateFrom1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(48, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To Year:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 21)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From Year:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtToYear
        '
        Me.txtToYear.Location = New System.Drawing.Point(275, 45)
        Me.txtToYear.Name = "txtToYear"
        Me.txtToYear.Size = New System.Drawing.Size(68, 20)
        Me.txtToYear.TabIndex = 1
        '
        'txtFromYear
        '
        Me.txtFromYear.Location = New System.Drawing.Point(275, 19)
        Me.txtFromYear.Name = "txtFromYear"
        Me.txtFromYear.Size = New System.Drawing.Size(68, 20)
        Me.txtFromYear.TabIndex = 0
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(24, 52)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(135, 17)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "Other Time Comparison"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(24, 29)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(121, 17)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Compare Two Years"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me.CheckBox3)
        Me.Frame6.Controls.Add(Me.CheckBox2)
        Me.Frame6.Controls.Add(Me.CheckBox1)
        Me.Frame6.Location = New System.Drawing.Point(10, 351)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(388, 100)
        Me.Frame6.TabIndex = 2
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Print Selection:"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(22, 70)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Print Via MS Excel"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(22, 47)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Print Via MS Word"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(22, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(162, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Use Windows Default Printer"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(352, 457)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(45, 27)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(10, 454)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 29
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmCourseEvaluation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(408, 488)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCourseEvaluation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Course Evaluation"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTo2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTo1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateFrom2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateFrom1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtToYear As System.Windows.Forms.TextBox
    Friend WithEvents txtFromYear As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
End Class
