<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvaluation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvaluation))
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.lstEmployee0 = New System.Windows.Forms.ListBox()
        Me.cboEmployee0 = New System.Windows.Forms.ComboBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.List1_1 = New System.Windows.Forms.ListBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.txtManagerID = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboReviewType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstManager = New System.Windows.Forms.ListBox()
        Me.cboManager = New System.Windows.Forms.ComboBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.lstEmployee1 = New System.Windows.Forms.ListBox()
        Me.cboEmployee1 = New System.Windows.Forms.ComboBox()
        Me.txtPointsPos = New System.Windows.Forms.TextBox()
        Me.txtPoints = New System.Windows.Forms.TextBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtEvaluationAnswer = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtEvaluationQuestion = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboEvaluation = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHeading = New System.Windows.Forms.TextBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.cmdDeleteHeading = New System.Windows.Forms.Button()
        Me.cmdNewHeading = New System.Windows.Forms.Button()
        Me.List2_1 = New System.Windows.Forms.ListBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtReviewDate = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtReview = New System.Windows.Forms.TextBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.lstEmployee0)
        Me.Frame1.Controls.Add(Me.cboEmployee0)
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(203, 76)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Employee:"
        '
        'lstEmployee0
        '
        Me.lstEmployee0.FormattingEnabled = True
        Me.lstEmployee0.Location = New System.Drawing.Point(19, 38)
        Me.lstEmployee0.Name = "lstEmployee0"
        Me.lstEmployee0.Size = New System.Drawing.Size(135, 17)
        Me.lstEmployee0.TabIndex = 1
        Me.lstEmployee0.Visible = False
        '
        'cboEmployee0
        '
        Me.cboEmployee0.FormattingEnabled = True
        Me.cboEmployee0.Location = New System.Drawing.Point(6, 34)
        Me.cboEmployee0.Name = "cboEmployee0"
        Me.cboEmployee0.Size = New System.Drawing.Size(182, 21)
        Me.cboEmployee0.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.List1_1)
        Me.Frame2.Controls.Add(Me.List1)
        Me.Frame2.Location = New System.Drawing.Point(12, 94)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(201, 426)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Evaluation Date:"
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(133, 22)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(54, 394)
        Me.List1_1.TabIndex = 1
        Me.List1_1.Visible = False
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(12, 22)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(175, 394)
        Me.List1.TabIndex = 0
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.txtManagerID)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label5)
        Me.Frame3.Controls.Add(Me.cboReviewType)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.Controls.Add(Me.Label1)
        Me.Frame3.Controls.Add(Me.lstManager)
        Me.Frame3.Controls.Add(Me.cboManager)
        Me.Frame3.Controls.Add(Me.txtDate)
        Me.Frame3.Controls.Add(Me.txtPosition)
        Me.Frame3.Controls.Add(Me.lstEmployee1)
        Me.Frame3.Controls.Add(Me.cboEmployee1)
        Me.Frame3.Controls.Add(Me.txtPointsPos)
        Me.Frame3.Controls.Add(Me.txtPoints)
        Me.Frame3.Controls.Add(Me.Picture1)
        Me.Frame3.Location = New System.Drawing.Point(221, 9)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(530, 134)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        '
        'txtManagerID
        '
        Me.txtManagerID.Location = New System.Drawing.Point(474, 57)
        Me.txtManagerID.Name = "txtManagerID"
        Me.txtManagerID.Size = New System.Drawing.Size(49, 20)
        Me.txtManagerID.TabIndex = 15
        Me.txtManagerID.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(59, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 18)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Sum points possible"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(59, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 18)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Sum points"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(180, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Evaluation Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboReviewType
        '
        Me.cboReviewType.FormattingEnabled = True
        Me.cboReviewType.Location = New System.Drawing.Point(341, 103)
        Me.cboReviewType.Name = "cboReviewType"
        Me.cboReviewType.Size = New System.Drawing.Size(94, 21)
        Me.cboReviewType.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(180, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 18)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Evaluation By:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(180, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 18)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Evaluation Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(180, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 18)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Position in Company:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(180, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Employee Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstManager
        '
        Me.lstManager.FormattingEnabled = True
        Me.lstManager.Location = New System.Drawing.Point(351, 79)
        Me.lstManager.Name = "lstManager"
        Me.lstManager.Size = New System.Drawing.Size(135, 17)
        Me.lstManager.TabIndex = 7
        Me.lstManager.Visible = False
        '
        'cboManager
        '
        Me.cboManager.FormattingEnabled = True
        Me.cboManager.Location = New System.Drawing.Point(341, 79)
        Me.cboManager.Name = "cboManager"
        Me.cboManager.Size = New System.Drawing.Size(182, 21)
        Me.cboManager.TabIndex = 6
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(341, 57)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(94, 20)
        Me.txtDate.TabIndex = 5
        Me.txtDate.Text = "01.03.2010"
        Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(341, 36)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(182, 20)
        Me.txtPosition.TabIndex = 4
        '
        'lstEmployee1
        '
        Me.lstEmployee1.FormattingEnabled = True
        Me.lstEmployee1.Location = New System.Drawing.Point(363, 17)
        Me.lstEmployee1.Name = "lstEmployee1"
        Me.lstEmployee1.Size = New System.Drawing.Size(135, 17)
        Me.lstEmployee1.TabIndex = 3
        Me.lstEmployee1.Visible = False
        '
        'cboEmployee1
        '
        Me.cboEmployee1.FormattingEnabled = True
        Me.cboEmployee1.Location = New System.Drawing.Point(341, 13)
        Me.cboEmployee1.Name = "cboEmployee1"
        Me.cboEmployee1.Size = New System.Drawing.Size(182, 21)
        Me.cboEmployee1.TabIndex = 2
        '
        'txtPointsPos
        '
        Me.txtPointsPos.Location = New System.Drawing.Point(12, 59)
        Me.txtPointsPos.Name = "txtPointsPos"
        Me.txtPointsPos.Size = New System.Drawing.Size(41, 20)
        Me.txtPointsPos.TabIndex = 1
        '
        'txtPoints
        '
        Me.txtPoints.Location = New System.Drawing.Point(12, 33)
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.Size = New System.Drawing.Size(41, 20)
        Me.txtPoints.TabIndex = 0
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(132, 16)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(94, 85)
        Me.Picture1.TabIndex = 16
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(223, 158)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(527, 394)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.txtEvaluationAnswer)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtEvaluationQuestion)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cboEvaluation)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtHeading)
        Me.TabPage1.Controls.Add(Me.Frame4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(519, 368)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Evaluation"
        '
        'txtEvaluationAnswer
        '
        Me.txtEvaluationAnswer.Location = New System.Drawing.Point(9, 226)
        Me.txtEvaluationAnswer.Multiline = True
        Me.txtEvaluationAnswer.Name = "txtEvaluationAnswer"
        Me.txtEvaluationAnswer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvaluationAnswer.Size = New System.Drawing.Size(292, 131)
        Me.txtEvaluationAnswer.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(182, 18)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Evaluation Answers:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 18)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Evaluation Questions:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEvaluationQuestion
        '
        Me.txtEvaluationQuestion.Location = New System.Drawing.Point(6, 71)
        Me.txtEvaluationQuestion.Multiline = True
        Me.txtEvaluationQuestion.Name = "txtEvaluationQuestion"
        Me.txtEvaluationQuestion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEvaluationQuestion.Size = New System.Drawing.Size(292, 131)
        Me.txtEvaluationQuestion.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(205, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 18)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Evaluation Points:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEvaluation
        '
        Me.cboEvaluation.FormattingEnabled = True
        Me.cboEvaluation.Location = New System.Drawing.Point(208, 27)
        Me.cboEvaluation.Name = "cboEvaluation"
        Me.cboEvaluation.Size = New System.Drawing.Size(90, 21)
        Me.cboEvaluation.Sorted = True
        Me.cboEvaluation.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(182, 18)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Evaluation Heading:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHeading
        '
        Me.txtHeading.Location = New System.Drawing.Point(6, 27)
        Me.txtHeading.Name = "txtHeading"
        Me.txtHeading.Size = New System.Drawing.Size(182, 20)
        Me.txtHeading.TabIndex = 5
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.cmdDeleteHeading)
        Me.Frame4.Controls.Add(Me.cmdNewHeading)
        Me.Frame4.Controls.Add(Me.List2_1)
        Me.Frame4.Controls.Add(Me.List2)
        Me.Frame4.Location = New System.Drawing.Point(314, 6)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(202, 351)
        Me.Frame4.TabIndex = 0
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Evaluations Headings:"
        '
        'cmdDeleteHeading
        '
        Me.cmdDeleteHeading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteHeading.Image = CType(resources.GetObject("cmdDeleteHeading.Image"), System.Drawing.Image)
        Me.cmdDeleteHeading.Location = New System.Drawing.Point(53, 320)
        Me.cmdDeleteHeading.Name = "cmdDeleteHeading"
        Me.cmdDeleteHeading.Size = New System.Drawing.Size(32, 24)
        Me.cmdDeleteHeading.TabIndex = 32
        Me.cmdDeleteHeading.UseVisualStyleBackColor = True
        '
        'cmdNewHeading
        '
        Me.cmdNewHeading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewHeading.Image = CType(resources.GetObject("cmdNewHeading.Image"), System.Drawing.Image)
        Me.cmdNewHeading.Location = New System.Drawing.Point(15, 320)
        Me.cmdNewHeading.Name = "cmdNewHeading"
        Me.cmdNewHeading.Size = New System.Drawing.Size(32, 24)
        Me.cmdNewHeading.TabIndex = 31
        Me.cmdNewHeading.UseVisualStyleBackColor = True
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.Location = New System.Drawing.Point(135, 24)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(54, 290)
        Me.List2_1.TabIndex = 2
        Me.List2_1.Visible = False
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.Location = New System.Drawing.Point(14, 24)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(175, 290)
        Me.List2.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtReviewDate)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtReview)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(519, 368)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Review Note / Follow Up"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(36, 339)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(132, 18)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Review Follow Up ?"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(15, 342)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(251, 344)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 18)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Review Follow Up Date:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReviewDate
        '
        Me.txtReviewDate.Location = New System.Drawing.Point(409, 342)
        Me.txtReviewDate.Name = "txtReviewDate"
        Me.txtReviewDate.Size = New System.Drawing.Size(94, 20)
        Me.txtReviewDate.TabIndex = 19
        Me.txtReviewDate.Text = "01.03.2010"
        Me.txtReviewDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(182, 18)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Review Note:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReview
        '
        Me.txtReview.Location = New System.Drawing.Point(15, 24)
        Me.txtReview.Multiline = True
        Me.txtReview.Name = "txtReview"
        Me.txtReview.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReview.Size = New System.Drawing.Size(488, 306)
        Me.txtReview.TabIndex = 17
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(12, 524)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 32
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(181, 524)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(32, 24)
        Me.cmdPrint.TabIndex = 31
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(145, 524)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(32, 24)
        Me.cmdDelete.TabIndex = 30
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(107, 524)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(32, 24)
        Me.cmdNew.TabIndex = 29
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'frmEvaluation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(759, 561)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvaluation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Performance Evaluation"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstEmployee0 As System.Windows.Forms.ListBox
    Friend WithEvents cboEmployee0 As System.Windows.Forms.ComboBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstEmployee1 As System.Windows.Forms.ListBox
    Friend WithEvents cboEmployee1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtPointsPos As System.Windows.Forms.TextBox
    Friend WithEvents txtPoints As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstManager As System.Windows.Forms.ListBox
    Friend WithEvents cboManager As System.Windows.Forms.ComboBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents cboReviewType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHeading As System.Windows.Forms.TextBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEvaluationAnswer As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEvaluationQuestion As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboEvaluation As System.Windows.Forms.ComboBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtReviewDate As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtReview As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents txtManagerID As System.Windows.Forms.TextBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDeleteHeading As System.Windows.Forms.Button
    Friend WithEvents cmdNewHeading As System.Windows.Forms.Button
End Class
