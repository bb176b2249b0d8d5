<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBank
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBank))
        Me.List1 = New System.Windows.Forms.ListBox
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.txtBankName = New System.Windows.Forms.TextBox
        Me.txtBankReg = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtTown = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.txtContactPhone = New System.Windows.Forms.TextBox
        Me.txtContactEmail = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtUrl = New System.Windows.Forms.TextBox
        Me.txtIban = New System.Windows.Forms.TextBox
        Me.txtSwift = New System.Windows.Forms.TextBox
        Me.txtCountry = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdContactMail = New System.Windows.Forms.Button
        Me.cmdBankUrl = New System.Windows.Forms.Button
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtBankID = New System.Windows.Forms.TextBox
        Me.cmdBankMail = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(3, 27)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(207, 446)
        Me.List1.TabIndex = 0
        '
        'List1_1
        '
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(135, 27)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(75, 446)
        Me.List1_1.TabIndex = 1
        Me.List1_1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Banks in the Database"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(102, 480)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(32, 24)
        Me.cmdPrint.TabIndex = 8
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(140, 480)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(32, 24)
        Me.cmdDelete.TabIndex = 7
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(178, 480)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(32, 24)
        Me.cmdNew.TabIndex = 6
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'txtBankName
        '
        Me.txtBankName.Location = New System.Drawing.Point(148, 60)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(247, 20)
        Me.txtBankName.TabIndex = 0
        '
        'txtBankReg
        '
        Me.txtBankReg.Location = New System.Drawing.Point(148, 34)
        Me.txtBankReg.Name = "txtBankReg"
        Me.txtBankReg.Size = New System.Drawing.Size(247, 20)
        Me.txtBankReg.TabIndex = 1
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(148, 98)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(247, 20)
        Me.txtAddress1.TabIndex = 2
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(148, 118)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(247, 20)
        Me.txtAddress2.TabIndex = 3
        '
        'txtAddress3
        '
        Me.txtAddress3.Location = New System.Drawing.Point(148, 138)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(247, 20)
        Me.txtAddress3.TabIndex = 4
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(148, 164)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(247, 20)
        Me.txtZip.TabIndex = 5
        '
        'txtTown
        '
        Me.txtTown.Location = New System.Drawing.Point(148, 187)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(247, 20)
        Me.txtTown.TabIndex = 6
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(148, 211)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(247, 20)
        Me.txtState.TabIndex = 7
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(148, 351)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(247, 20)
        Me.txtContact.TabIndex = 8
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(148, 375)
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(247, 20)
        Me.txtContactPhone.TabIndex = 9
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(148, 395)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(247, 20)
        Me.txtContactEmail.TabIndex = 10
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(148, 258)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(247, 20)
        Me.txtPhone.TabIndex = 11
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(148, 281)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(247, 20)
        Me.txtFax.TabIndex = 12
        '
        'txtUrl
        '
        Me.txtUrl.Location = New System.Drawing.Point(148, 325)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(247, 20)
        Me.txtUrl.TabIndex = 13
        '
        'txtIban
        '
        Me.txtIban.Location = New System.Drawing.Point(148, 420)
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Size = New System.Drawing.Size(247, 20)
        Me.txtIban.TabIndex = 14
        '
        'txtSwift
        '
        Me.txtSwift.Location = New System.Drawing.Point(148, 443)
        Me.txtSwift.Name = "txtSwift"
        Me.txtSwift.Size = New System.Drawing.Size(247, 20)
        Me.txtSwift.TabIndex = 15
        '
        'txtCountry
        '
        Me.txtCountry.FormattingEnabled = True
        Me.txtCountry.Location = New System.Drawing.Point(148, 234)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(245, 21)
        Me.txtCountry.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 18)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Bank Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 38)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Bank Registration Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 18)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Address:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 18)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Zip Code:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 18)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Town:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 18)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "State:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 18)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Country:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 352)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 18)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Contact Person:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 375)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 18)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Contact Telephone:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(5, 395)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 18)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Contact Email:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 258)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 18)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Phone Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 281)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 18)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Fax Number:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 325)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(132, 18)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Internet URL:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(4, 417)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(132, 18)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "IBAN Number:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(4, 443)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(132, 18)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "SWIFT Number:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdContactMail
        '
        Me.cmdContactMail.Image = CType(resources.GetObject("cmdContactMail.Image"), System.Drawing.Image)
        Me.cmdContactMail.Location = New System.Drawing.Point(399, 397)
        Me.cmdContactMail.Name = "cmdContactMail"
        Me.cmdContactMail.Size = New System.Drawing.Size(23, 19)
        Me.cmdContactMail.TabIndex = 32
        Me.cmdContactMail.UseVisualStyleBackColor = True
        '
        'cmdBankUrl
        '
        Me.cmdBankUrl.Image = CType(resources.GetObject("cmdBankUrl.Image"), System.Drawing.Image)
        Me.cmdBankUrl.Location = New System.Drawing.Point(399, 327)
        Me.cmdBankUrl.Name = "cmdBankUrl"
        Me.cmdBankUrl.Size = New System.Drawing.Size(23, 26)
        Me.cmdBankUrl.TabIndex = 33
        Me.cmdBankUrl.UseVisualStyleBackColor = True
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(148, 304)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(247, 20)
        Me.txtEmail.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 304)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 18)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Email Address:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtBankID)
        Me.Frame1.Controls.Add(Me.cmdBankMail)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.txtEmail)
        Me.Frame1.Controls.Add(Me.cmdBankUrl)
        Me.Frame1.Controls.Add(Me.cmdContactMail)
        Me.Frame1.Controls.Add(Me.Label16)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.txtCountry)
        Me.Frame1.Controls.Add(Me.txtSwift)
        Me.Frame1.Controls.Add(Me.txtIban)
        Me.Frame1.Controls.Add(Me.txtUrl)
        Me.Frame1.Controls.Add(Me.txtFax)
        Me.Frame1.Controls.Add(Me.txtPhone)
        Me.Frame1.Controls.Add(Me.txtContactEmail)
        Me.Frame1.Controls.Add(Me.txtContactPhone)
        Me.Frame1.Controls.Add(Me.txtContact)
        Me.Frame1.Controls.Add(Me.txtState)
        Me.Frame1.Controls.Add(Me.txtTown)
        Me.Frame1.Controls.Add(Me.txtZip)
        Me.Frame1.Controls.Add(Me.txtAddress3)
        Me.Frame1.Controls.Add(Me.txtAddress2)
        Me.Frame1.Controls.Add(Me.txtAddress1)
        Me.Frame1.Controls.Add(Me.txtBankReg)
        Me.Frame1.Controls.Add(Me.txtBankName)
        Me.Frame1.Location = New System.Drawing.Point(219, 27)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(428, 477)
        Me.Frame1.TabIndex = 3
        Me.Frame1.TabStop = False
        '
        'txtBankID
        '
        Me.txtBankID.Enabled = False
        Me.txtBankID.Location = New System.Drawing.Point(8, 16)
        Me.txtBankID.Name = "txtBankID"
        Me.txtBankID.Size = New System.Drawing.Size(38, 20)
        Me.txtBankID.TabIndex = 37
        Me.txtBankID.Visible = False
        '
        'cmdBankMail
        '
        Me.cmdBankMail.Image = CType(resources.GetObject("cmdBankMail.Image"), System.Drawing.Image)
        Me.cmdBankMail.Location = New System.Drawing.Point(399, 305)
        Me.cmdBankMail.Name = "cmdBankMail"
        Me.cmdBankMail.Size = New System.Drawing.Size(23, 19)
        Me.cmdBankMail.TabIndex = 36
        Me.cmdBankMail.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(3, 479)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 24)
        Me.btnHelp.TabIndex = 9
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(659, 516)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.List1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBank"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banks"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents List1_1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents txtBankName As System.Windows.Forms.TextBox
    Friend WithEvents txtBankReg As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtTown As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    Friend WithEvents txtIban As System.Windows.Forms.TextBox
    Friend WithEvents txtSwift As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdContactMail As System.Windows.Forms.Button
    Friend WithEvents cmdBankUrl As System.Windows.Forms.Button
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBankID As System.Windows.Forms.TextBox
    Friend WithEvents cmdBankMail As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
