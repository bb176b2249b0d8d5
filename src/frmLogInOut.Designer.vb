<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogInOut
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogInOut))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.lstEmployee = New System.Windows.Forms.ListBox
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.cmdLogIn = New System.Windows.Forms.Button
        Me.cmdLogOut = New System.Windows.Forms.Button
        Me.cmdShowWeek = New System.Windows.Forms.Button
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Location = New System.Drawing.Point(10, 13)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(356, 65)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "25.02.2010"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "00:00:00"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.lstEmployee)
        Me.Frame2.Controls.Add(Me.cboEmployee)
        Me.Frame2.Location = New System.Drawing.Point(13, 92)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(353, 81)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Employee Registration:"
        '
        'lstEmployee
        '
        Me.lstEmployee.FormattingEnabled = True
        Me.lstEmployee.Location = New System.Drawing.Point(106, 36)
        Me.lstEmployee.Name = "lstEmployee"
        Me.lstEmployee.Size = New System.Drawing.Size(93, 17)
        Me.lstEmployee.TabIndex = 2
        Me.lstEmployee.Visible = False
        '
        'cboEmployee
        '
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(99, 35)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(173, 21)
        Me.cboEmployee.TabIndex = 0
        '
        'cmdLogIn
        '
        Me.cmdLogIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogIn.Image = CType(resources.GetObject("cmdLogIn.Image"), System.Drawing.Image)
        Me.cmdLogIn.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdLogIn.Location = New System.Drawing.Point(271, 185)
        Me.cmdLogIn.Name = "cmdLogIn"
        Me.cmdLogIn.Size = New System.Drawing.Size(95, 88)
        Me.cmdLogIn.TabIndex = 2
        Me.cmdLogIn.Text = "Log &In"
        Me.cmdLogIn.UseVisualStyleBackColor = True
        '
        'cmdLogOut
        '
        Me.cmdLogOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogOut.Image = CType(resources.GetObject("cmdLogOut.Image"), System.Drawing.Image)
        Me.cmdLogOut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdLogOut.Location = New System.Drawing.Point(13, 185)
        Me.cmdLogOut.Name = "cmdLogOut"
        Me.cmdLogOut.Size = New System.Drawing.Size(95, 88)
        Me.cmdLogOut.TabIndex = 3
        Me.cmdLogOut.Text = "Log &Out"
        Me.cmdLogOut.UseVisualStyleBackColor = True
        '
        'cmdShowWeek
        '
        Me.cmdShowWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowWeek.Location = New System.Drawing.Point(135, 206)
        Me.cmdShowWeek.Name = "cmdShowWeek"
        Me.cmdShowWeek.Size = New System.Drawing.Size(95, 67)
        Me.cmdShowWeek.TabIndex = 4
        Me.cmdShowWeek.Text = "Show Week To Now"
        Me.cmdShowWeek.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(10, 279)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(356, 80)
        Me.txtMessage.TabIndex = 5
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60
        '
        'frmLogInOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(376, 367)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.cmdShowWeek)
        Me.Controls.Add(Me.cmdLogIn)
        Me.Controls.Add(Me.cmdLogOut)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogInOut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employeee Log In / Out"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents cmdLogIn As System.Windows.Forms.Button
    Friend WithEvents cmdLogOut As System.Windows.Forms.Button
    Friend WithEvents cmdShowWeek As System.Windows.Forms.Button
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lstEmployee As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
