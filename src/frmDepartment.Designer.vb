<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepartment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDepartment))
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtHeadID = New System.Windows.Forms.TextBox
        Me.lstHead = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboHead = New System.Windows.Forms.ComboBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmdDeleteSubDepartment = New System.Windows.Forms.Button
        Me.List2 = New System.Windows.Forms.ListBox
        Me.cmdNewSubDepartment = New System.Windows.Forms.Button
        Me.List2_1 = New System.Windows.Forms.ListBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdTree = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.txtDepartmentID = New System.Windows.Forms.TextBox
        Me.lstDepartment = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdSaveSubDepartment = New System.Windows.Forms.Button
        Me.txtSubDepartment = New System.Windows.Forms.TextBox
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.HorizontalScrollbar = True
        Me.List1.Location = New System.Drawing.Point(12, 36)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(233, 472)
        Me.List1.TabIndex = 0
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(184, 36)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(61, 472)
        Me.List1_1.TabIndex = 1
        Me.List1_1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Departments"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtHeadID)
        Me.Frame1.Controls.Add(Me.lstHead)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.cboHead)
        Me.Frame1.Controls.Add(Me.txtName)
        Me.Frame1.Controls.Add(Me.txtNumber)
        Me.Frame1.Location = New System.Drawing.Point(253, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(421, 125)
        Me.Frame1.TabIndex = 3
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Department Data:"
        '
        'txtHeadID
        '
        Me.txtHeadID.Location = New System.Drawing.Point(336, 90)
        Me.txtHeadID.Name = "txtHeadID"
        Me.txtHeadID.Size = New System.Drawing.Size(47, 20)
        Me.txtHeadID.TabIndex = 7
        Me.txtHeadID.Visible = False
        '
        'lstHead
        '
        Me.lstHead.FormattingEnabled = True
        Me.lstHead.Location = New System.Drawing.Point(191, 90)
        Me.lstHead.Name = "lstHead"
        Me.lstHead.Size = New System.Drawing.Size(101, 17)
        Me.lstHead.TabIndex = 6
        Me.lstHead.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Department Manager:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Department Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Department Number:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboHead
        '
        Me.cboHead.FormattingEnabled = True
        Me.cboHead.Location = New System.Drawing.Point(172, 89)
        Me.cboHead.Name = "cboHead"
        Me.cboHead.Size = New System.Drawing.Size(232, 21)
        Me.cboHead.TabIndex = 2
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(172, 58)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(232, 20)
        Me.txtName.TabIndex = 1
        '
        'txtNumber
        '
        Me.txtNumber.Location = New System.Drawing.Point(172, 32)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(141, 20)
        Me.txtNumber.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cmdDeleteSubDepartment)
        Me.Frame2.Controls.Add(Me.List2)
        Me.Frame2.Controls.Add(Me.cmdNewSubDepartment)
        Me.Frame2.Controls.Add(Me.List2_1)
        Me.Frame2.Location = New System.Drawing.Point(254, 169)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(419, 213)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Consist Of:"
        '
        'cmdDeleteSubDepartment
        '
        Me.cmdDeleteSubDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteSubDepartment.Location = New System.Drawing.Point(16, 182)
        Me.cmdDeleteSubDepartment.Name = "cmdDeleteSubDepartment"
        Me.cmdDeleteSubDepartment.Size = New System.Drawing.Size(222, 25)
        Me.cmdDeleteSubDepartment.TabIndex = 19
        Me.cmdDeleteSubDepartment.Text = "&Delete marked Sub-Department"
        Me.cmdDeleteSubDepartment.UseVisualStyleBackColor = True
        '
        'List2
        '
        Me.List2.FormattingEnabled = True
        Me.List2.HorizontalScrollbar = True
        Me.List2.Location = New System.Drawing.Point(16, 28)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(84, 147)
        Me.List2.TabIndex = 18
        '
        'cmdNewSubDepartment
        '
        Me.cmdNewSubDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewSubDepartment.Location = New System.Drawing.Point(253, 181)
        Me.cmdNewSubDepartment.Name = "cmdNewSubDepartment"
        Me.cmdNewSubDepartment.Size = New System.Drawing.Size(150, 25)
        Me.cmdNewSubDepartment.TabIndex = 17
        Me.cmdNewSubDepartment.Text = "&New Sub-Department"
        Me.cmdNewSubDepartment.UseVisualStyleBackColor = True
        '
        'List2_1
        '
        Me.List2_1.FormattingEnabled = True
        Me.List2_1.HorizontalScrollbar = True
        Me.List2_1.Location = New System.Drawing.Point(101, 28)
        Me.List2_1.Name = "List2_1"
        Me.List2_1.Size = New System.Drawing.Size(302, 147)
        Me.List2_1.TabIndex = 0
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(253, 487)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 24)
        Me.btnHelp.TabIndex = 13
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(566, 487)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(32, 24)
        Me.cmdPrint.TabIndex = 12
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(604, 487)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(32, 24)
        Me.cmdDelete.TabIndex = 11
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(642, 487)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(32, 24)
        Me.cmdNew.TabIndex = 10
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdTree
        '
        Me.cmdTree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdTree.Image = CType(resources.GetObject("cmdTree.Image"), System.Drawing.Image)
        Me.cmdTree.Location = New System.Drawing.Point(302, 487)
        Me.cmdTree.Name = "cmdTree"
        Me.cmdTree.Size = New System.Drawing.Size(31, 24)
        Me.cmdTree.TabIndex = 14
        Me.cmdTree.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.txtDepartmentID)
        Me.Frame3.Controls.Add(Me.lstDepartment)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.Controls.Add(Me.Label5)
        Me.Frame3.Controls.Add(Me.cmdSaveSubDepartment)
        Me.Frame3.Controls.Add(Me.txtSubDepartment)
        Me.Frame3.Controls.Add(Me.cboDepartment)
        Me.Frame3.Enabled = False
        Me.Frame3.Location = New System.Drawing.Point(253, 388)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(421, 93)
        Me.Frame3.TabIndex = 15
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "New Connection:"
        '
        'txtDepartmentID
        '
        Me.txtDepartmentID.Location = New System.Drawing.Point(305, 61)
        Me.txtDepartmentID.Name = "txtDepartmentID"
        Me.txtDepartmentID.Size = New System.Drawing.Size(46, 20)
        Me.txtDepartmentID.TabIndex = 8
        Me.txtDepartmentID.Visible = False
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(254, 34)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(97, 17)
        Me.lstDepartment.TabIndex = 7
        Me.lstDepartment.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(128, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 18)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Selected Department:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(124, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 18)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Select Department:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSaveSubDepartment
        '
        Me.cmdSaveSubDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveSubDepartment.Location = New System.Drawing.Point(12, 27)
        Me.cmdSaveSubDepartment.Name = "cmdSaveSubDepartment"
        Me.cmdSaveSubDepartment.Size = New System.Drawing.Size(110, 60)
        Me.cmdSaveSubDepartment.TabIndex = 2
        Me.cmdSaveSubDepartment.Text = "&Save Selected Sub-Department"
        Me.cmdSaveSubDepartment.UseVisualStyleBackColor = True
        '
        'txtSubDepartment
        '
        Me.txtSubDepartment.Location = New System.Drawing.Point(245, 61)
        Me.txtSubDepartment.Name = "txtSubDepartment"
        Me.txtSubDepartment.Size = New System.Drawing.Size(159, 20)
        Me.txtSubDepartment.TabIndex = 1
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(245, 34)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(159, 21)
        Me.cboDepartment.TabIndex = 0
        '
        'frmDepartment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(686, 516)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.cmdTree)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDepartment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Departments"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboHead As System.Windows.Forms.ComboBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents List2_1 As System.Windows.Forms.ListBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdTree As System.Windows.Forms.Button
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdNewSubDepartment As System.Windows.Forms.Button
    Friend WithEvents cmdSaveSubDepartment As System.Windows.Forms.Button
    Friend WithEvents txtSubDepartment As System.Windows.Forms.TextBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents txtDepartmentID As System.Windows.Forms.TextBox
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeleteSubDepartment As System.Windows.Forms.Button
    Friend WithEvents lstHead As System.Windows.Forms.ListBox
    Friend WithEvents txtHeadID As System.Windows.Forms.TextBox
End Class
