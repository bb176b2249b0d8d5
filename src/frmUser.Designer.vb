<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lstContact = New System.Windows.Forms.ListBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtInternet = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCompanyBank = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCompanyReg = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.cboContact = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboCountry = New System.Windows.Forms.ComboBox
        Me.txtCounty = New System.Windows.Forms.TextBox
        Me.txtTown = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtFTPPassword = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.chkWord = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.chkOutlook = New System.Windows.Forms.CheckBox
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtSMTPUser = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtSMTPServer = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtFTPUser = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtFTPDirectory = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtFTPServer = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPhoneComPort = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtOutsidePhone = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtTimeFactor = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboTime = New System.Windows.Forms.ComboBox
        Me.lstDepartment = New System.Windows.Forms.ListBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboLanguagePrint = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboLanguageScreen = New System.Windows.Forms.ComboBox
        Me.cmdPaste = New System.Windows.Forms.Button
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Overtime100To = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Overtime100From = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Overtime50To = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Overtime50From = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Overtime25To = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Overtime25From = New System.Windows.Forms.TextBox
        Me.txtHoursDay = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtHoursLunch = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtHoursWeek = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtHoursYear = New System.Windows.Forms.TextBox
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.chkLogIn = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(626, 494)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Frame1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(618, 468)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Company Information 1"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.lstContact)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.txtInternet)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.txtCompanyBank)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.txtCompanyReg)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.txtEmail)
        Me.Frame1.Controls.Add(Me.txtFax)
        Me.Frame1.Controls.Add(Me.txtPhone)
        Me.Frame1.Controls.Add(Me.cboContact)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.cboCountry)
        Me.Frame1.Controls.Add(Me.txtCounty)
        Me.Frame1.Controls.Add(Me.txtTown)
        Me.Frame1.Controls.Add(Me.txtZip)
        Me.Frame1.Controls.Add(Me.txtAddress3)
        Me.Frame1.Controls.Add(Me.txtAddress2)
        Me.Frame1.Controls.Add(Me.txtAddress1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.txtCompany)
        Me.Frame1.Location = New System.Drawing.Point(6, 22)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(594, 428)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        '
        'lstContact
        '
        Me.lstContact.FormattingEnabled = True
        Me.lstContact.Location = New System.Drawing.Point(343, 331)
        Me.lstContact.Name = "lstContact"
        Me.lstContact.Size = New System.Drawing.Size(169, 17)
        Me.lstContact.TabIndex = 29
        Me.lstContact.Visible = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(51, 307)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(256, 16)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Internet URL:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInternet
        '
        Me.txtInternet.Location = New System.Drawing.Point(317, 303)
        Me.txtInternet.Name = "txtInternet"
        Me.txtInternet.Size = New System.Drawing.Size(261, 20)
        Me.txtInternet.TabIndex = 27
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(51, 398)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(256, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Company Bank Giro No.:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyBank
        '
        Me.txtCompanyBank.Location = New System.Drawing.Point(316, 394)
        Me.txtCompanyBank.Name = "txtCompanyBank"
        Me.txtCompanyBank.Size = New System.Drawing.Size(262, 20)
        Me.txtCompanyBank.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(51, 372)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(256, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Company Registration No.:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyReg
        '
        Me.txtCompanyReg.Location = New System.Drawing.Point(316, 368)
        Me.txtCompanyReg.Name = "txtCompanyReg"
        Me.txtCompanyReg.Size = New System.Drawing.Size(262, 20)
        Me.txtCompanyReg.TabIndex = 23
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(51, 334)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(256, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Contact Person:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(51, 285)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(256, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Email address:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(51, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(256, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Fax No.:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(51, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Telephone No.:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(317, 281)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(261, 20)
        Me.txtEmail.TabIndex = 18
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(317, 255)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(125, 20)
        Me.txtFax.TabIndex = 17
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(317, 229)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(125, 20)
        Me.txtPhone.TabIndex = 16
        '
        'cboContact
        '
        Me.cboContact.FormattingEnabled = True
        Me.cboContact.Location = New System.Drawing.Point(317, 329)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(261, 21)
        Me.cboContact.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(51, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(256, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Country:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(51, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "State:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(51, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(256, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Town:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(51, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(256, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Postal Code:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(55, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCountry
        '
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(317, 202)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(261, 21)
        Me.cboCountry.TabIndex = 9
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(317, 173)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(262, 20)
        Me.txtCounty.TabIndex = 8
        '
        'txtTown
        '
        Me.txtTown.Location = New System.Drawing.Point(317, 147)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(262, 20)
        Me.txtTown.TabIndex = 7
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(317, 121)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(125, 20)
        Me.txtZip.TabIndex = 6
        '
        'txtAddress3
        '
        Me.txtAddress3.Location = New System.Drawing.Point(317, 95)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(262, 20)
        Me.txtAddress3.TabIndex = 5
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(317, 75)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(262, 20)
        Me.txtAddress2.TabIndex = 4
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(317, 55)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(262, 20)
        Me.txtAddress1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(51, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Company Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(317, 29)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(262, 20)
        Me.txtCompany.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Frame2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(618, 468)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Company Information 2"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Label41)
        Me.Frame2.Controls.Add(Me.txtFTPPassword)
        Me.Frame2.Controls.Add(Me.Label30)
        Me.Frame2.Controls.Add(Me.chkWord)
        Me.Frame2.Controls.Add(Me.Label29)
        Me.Frame2.Controls.Add(Me.chkOutlook)
        Me.Frame2.Controls.Add(Me.txtSMTPPassword)
        Me.Frame2.Controls.Add(Me.Label28)
        Me.Frame2.Controls.Add(Me.txtSMTPUser)
        Me.Frame2.Controls.Add(Me.Label27)
        Me.Frame2.Controls.Add(Me.Label26)
        Me.Frame2.Controls.Add(Me.txtSMTPServer)
        Me.Frame2.Controls.Add(Me.Label25)
        Me.Frame2.Controls.Add(Me.txtFTPUser)
        Me.Frame2.Controls.Add(Me.Label24)
        Me.Frame2.Controls.Add(Me.txtFTPDirectory)
        Me.Frame2.Controls.Add(Me.Label23)
        Me.Frame2.Controls.Add(Me.txtFTPServer)
        Me.Frame2.Controls.Add(Me.Label22)
        Me.Frame2.Controls.Add(Me.txtPhoneComPort)
        Me.Frame2.Controls.Add(Me.Label21)
        Me.Frame2.Controls.Add(Me.txtOutsidePhone)
        Me.Frame2.Controls.Add(Me.Label20)
        Me.Frame2.Controls.Add(Me.txtTimeFactor)
        Me.Frame2.Controls.Add(Me.Label19)
        Me.Frame2.Controls.Add(Me.cboCurrency)
        Me.Frame2.Controls.Add(Me.Label18)
        Me.Frame2.Controls.Add(Me.cboTime)
        Me.Frame2.Controls.Add(Me.lstDepartment)
        Me.Frame2.Controls.Add(Me.Label16)
        Me.Frame2.Controls.Add(Me.cboDepartment)
        Me.Frame2.Controls.Add(Me.Label15)
        Me.Frame2.Controls.Add(Me.cboLanguagePrint)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.cboLanguageScreen)
        Me.Frame2.Controls.Add(Me.cmdPaste)
        Me.Frame2.Controls.Add(Me.cmdCopy)
        Me.Frame2.Controls.Add(Me.cmdDelete)
        Me.Frame2.Controls.Add(Me.cmdNew)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.picLogo)
        Me.Frame2.Location = New System.Drawing.Point(13, 17)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(592, 440)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(134, 299)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(256, 16)
        Me.Label41.TabIndex = 50
        Me.Label41.Text = "FTP User Password:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFTPPassword
        '
        Me.txtFTPPassword.Location = New System.Drawing.Point(396, 295)
        Me.txtFTPPassword.Name = "txtFTPPassword"
        Me.txtFTPPassword.Size = New System.Drawing.Size(179, 20)
        Me.txtFTPPassword.TabIndex = 49
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(134, 416)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(256, 16)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "Use MS Office:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkWord
        '
        Me.chkWord.AutoSize = True
        Me.chkWord.Location = New System.Drawing.Point(396, 418)
        Me.chkWord.Name = "chkWord"
        Me.chkWord.Size = New System.Drawing.Size(15, 14)
        Me.chkWord.TabIndex = 47
        Me.chkWord.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(134, 396)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(256, 16)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "Use MS Outlook:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutlook
        '
        Me.chkOutlook.AutoSize = True
        Me.chkOutlook.Location = New System.Drawing.Point(396, 398)
        Me.chkOutlook.Name = "chkOutlook"
        Me.chkOutlook.Size = New System.Drawing.Size(15, 14)
        Me.chkOutlook.TabIndex = 45
        Me.chkOutlook.UseVisualStyleBackColor = True
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Location = New System.Drawing.Point(396, 363)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.Size = New System.Drawing.Size(179, 20)
        Me.txtSMTPPassword.TabIndex = 44
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(134, 366)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(256, 16)
        Me.Label28.TabIndex = 43
        Me.Label28.Text = "SMTP User Password:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSMTPUser
        '
        Me.txtSMTPUser.Location = New System.Drawing.Point(396, 343)
        Me.txtSMTPUser.Name = "txtSMTPUser"
        Me.txtSMTPUser.Size = New System.Drawing.Size(179, 20)
        Me.txtSMTPUser.TabIndex = 42
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(134, 345)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(256, 16)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "SMTP User Name:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(134, 327)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(256, 16)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "SMTP Server Name:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.Location = New System.Drawing.Point(396, 323)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(179, 20)
        Me.txtSMTPServer.TabIndex = 39
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(134, 279)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(256, 16)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "FTP User Name:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFTPUser
        '
        Me.txtFTPUser.Location = New System.Drawing.Point(396, 275)
        Me.txtFTPUser.Name = "txtFTPUser"
        Me.txtFTPUser.Size = New System.Drawing.Size(179, 20)
        Me.txtFTPUser.TabIndex = 37
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(134, 259)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(256, 16)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "FTP Directory:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFTPDirectory
        '
        Me.txtFTPDirectory.Location = New System.Drawing.Point(396, 255)
        Me.txtFTPDirectory.Name = "txtFTPDirectory"
        Me.txtFTPDirectory.Size = New System.Drawing.Size(179, 20)
        Me.txtFTPDirectory.TabIndex = 35
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(134, 236)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(256, 16)
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "FTP Server Name:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFTPServer
        '
        Me.txtFTPServer.Location = New System.Drawing.Point(396, 235)
        Me.txtFTPServer.Name = "txtFTPServer"
        Me.txtFTPServer.Size = New System.Drawing.Size(179, 20)
        Me.txtFTPServer.TabIndex = 33
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(134, 209)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(256, 16)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Telephone Com port:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhoneComPort
        '
        Me.txtPhoneComPort.Location = New System.Drawing.Point(396, 209)
        Me.txtPhoneComPort.Name = "txtPhoneComPort"
        Me.txtPhoneComPort.Size = New System.Drawing.Size(84, 20)
        Me.txtPhoneComPort.TabIndex = 31
        Me.txtPhoneComPort.Text = "0"
        Me.txtPhoneComPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(134, 183)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(256, 16)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Outside telephone line No.:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOutsidePhone
        '
        Me.txtOutsidePhone.Location = New System.Drawing.Point(396, 183)
        Me.txtOutsidePhone.Name = "txtOutsidePhone"
        Me.txtOutsidePhone.Size = New System.Drawing.Size(84, 20)
        Me.txtOutsidePhone.TabIndex = 29
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(134, 158)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(256, 16)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Time Factor:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimeFactor
        '
        Me.txtTimeFactor.Location = New System.Drawing.Point(396, 157)
        Me.txtTimeFactor.Name = "txtTimeFactor"
        Me.txtTimeFactor.Size = New System.Drawing.Size(84, 20)
        Me.txtTimeFactor.TabIndex = 27
        Me.txtTimeFactor.Text = "0"
        Me.txtTimeFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(134, 131)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(256, 16)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Local Currency:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(396, 130)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(84, 21)
        Me.cboCurrency.Sorted = True
        Me.cboCurrency.TabIndex = 25
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(134, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(256, 16)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Time dimension:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTime
        '
        Me.cboTime.FormattingEnabled = True
        Me.cboTime.Location = New System.Drawing.Point(396, 103)
        Me.cboTime.Name = "cboTime"
        Me.cboTime.Size = New System.Drawing.Size(84, 21)
        Me.cboTime.TabIndex = 23
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(414, 79)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(113, 17)
        Me.lstDepartment.TabIndex = 22
        Me.lstDepartment.Visible = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(134, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(256, 16)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Preferred Department:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(396, 76)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(179, 21)
        Me.cboDepartment.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(134, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(256, 16)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Language on print:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboLanguagePrint
        '
        Me.cboLanguagePrint.FormattingEnabled = True
        Me.cboLanguagePrint.Location = New System.Drawing.Point(396, 49)
        Me.cboLanguagePrint.Name = "cboLanguagePrint"
        Me.cboLanguagePrint.Size = New System.Drawing.Size(179, 21)
        Me.cboLanguagePrint.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(134, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(256, 16)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Language on screen:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboLanguageScreen
        '
        Me.cboLanguageScreen.FormattingEnabled = True
        Me.cboLanguageScreen.Location = New System.Drawing.Point(396, 22)
        Me.cboLanguageScreen.Name = "cboLanguageScreen"
        Me.cboLanguageScreen.Size = New System.Drawing.Size(179, 21)
        Me.cboLanguageScreen.TabIndex = 16
        '
        'cmdPaste
        '
        Me.cmdPaste.Image = CType(resources.GetObject("cmdPaste.Image"), System.Drawing.Image)
        Me.cmdPaste.Location = New System.Drawing.Point(58, 141)
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.Size = New System.Drawing.Size(25, 25)
        Me.cmdPaste.TabIndex = 15
        Me.cmdPaste.UseVisualStyleBackColor = True
        '
        'cmdCopy
        '
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.Location = New System.Drawing.Point(83, 141)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(25, 25)
        Me.cmdCopy.TabIndex = 14
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(33, 141)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(25, 25)
        Me.cmdDelete.TabIndex = 13
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(8, 141)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(25, 25)
        Me.cmdNew.TabIndex = 12
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Company Logo"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picLogo
        '
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Location = New System.Drawing.Point(6, 29)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(110, 105)
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.Frame3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(618, 468)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Times"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label42)
        Me.Frame3.Controls.Add(Me.chkLogIn)
        Me.Frame3.Controls.Add(Me.Label39)
        Me.Frame3.Controls.Add(Me.Overtime100To)
        Me.Frame3.Controls.Add(Me.Label40)
        Me.Frame3.Controls.Add(Me.Overtime100From)
        Me.Frame3.Controls.Add(Me.Label38)
        Me.Frame3.Controls.Add(Me.Overtime50To)
        Me.Frame3.Controls.Add(Me.Label37)
        Me.Frame3.Controls.Add(Me.Overtime50From)
        Me.Frame3.Controls.Add(Me.Label36)
        Me.Frame3.Controls.Add(Me.Overtime25To)
        Me.Frame3.Controls.Add(Me.Label35)
        Me.Frame3.Controls.Add(Me.Overtime25From)
        Me.Frame3.Controls.Add(Me.txtHoursDay)
        Me.Frame3.Controls.Add(Me.Label34)
        Me.Frame3.Controls.Add(Me.txtHoursLunch)
        Me.Frame3.Controls.Add(Me.Label33)
        Me.Frame3.Controls.Add(Me.Label32)
        Me.Frame3.Controls.Add(Me.txtHoursWeek)
        Me.Frame3.Controls.Add(Me.Label31)
        Me.Frame3.Controls.Add(Me.txtHoursYear)
        Me.Frame3.Location = New System.Drawing.Point(11, 19)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(591, 431)
        Me.Frame3.TabIndex = 0
        Me.Frame3.TabStop = False
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(140, 316)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(256, 17)
        Me.Label39.TabIndex = 65
        Me.Label39.Text = "100% overtime paid to time:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Overtime100To
        '
        Me.Overtime100To.Location = New System.Drawing.Point(402, 315)
        Me.Overtime100To.Name = "Overtime100To"
        Me.Overtime100To.Size = New System.Drawing.Size(76, 20)
        Me.Overtime100To.TabIndex = 64
        Me.Overtime100To.Text = "00:00"
        Me.Overtime100To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(140, 299)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(256, 16)
        Me.Label40.TabIndex = 63
        Me.Label40.Text = "100% overtime paid from time:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Overtime100From
        '
        Me.Overtime100From.Location = New System.Drawing.Point(402, 295)
        Me.Overtime100From.Name = "Overtime100From"
        Me.Overtime100From.Size = New System.Drawing.Size(76, 20)
        Me.Overtime100From.TabIndex = 62
        Me.Overtime100From.Text = "00:00"
        Me.Overtime100From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(140, 270)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(256, 17)
        Me.Label38.TabIndex = 61
        Me.Label38.Text = "50% overtime paid to time:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Overtime50To
        '
        Me.Overtime50To.Location = New System.Drawing.Point(402, 269)
        Me.Overtime50To.Name = "Overtime50To"
        Me.Overtime50To.Size = New System.Drawing.Size(76, 20)
        Me.Overtime50To.TabIndex = 60
        Me.Overtime50To.Text = "00:00"
        Me.Overtime50To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(140, 253)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(256, 16)
        Me.Label37.TabIndex = 59
        Me.Label37.Text = "50% overtime paid from time:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Overtime50From
        '
        Me.Overtime50From.Location = New System.Drawing.Point(402, 249)
        Me.Overtime50From.Name = "Overtime50From"
        Me.Overtime50From.Size = New System.Drawing.Size(76, 20)
        Me.Overtime50From.TabIndex = 58
        Me.Overtime50From.Text = "00:00"
        Me.Overtime50From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(140, 223)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(256, 17)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "25% overtime paid to time:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Overtime25To
        '
        Me.Overtime25To.Location = New System.Drawing.Point(402, 223)
        Me.Overtime25To.Name = "Overtime25To"
        Me.Overtime25To.Size = New System.Drawing.Size(76, 20)
        Me.Overtime25To.TabIndex = 56
        Me.Overtime25To.Text = "00:00"
        Me.Overtime25To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(140, 204)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(256, 16)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "25% overtime paid from time:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Overtime25From
        '
        Me.Overtime25From.Location = New System.Drawing.Point(402, 203)
        Me.Overtime25From.Name = "Overtime25From"
        Me.Overtime25From.Size = New System.Drawing.Size(76, 20)
        Me.Overtime25From.TabIndex = 54
        Me.Overtime25From.Text = "00:00"
        Me.Overtime25From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHoursDay
        '
        Me.txtHoursDay.Location = New System.Drawing.Point(402, 141)
        Me.txtHoursDay.Name = "txtHoursDay"
        Me.txtHoursDay.Size = New System.Drawing.Size(76, 20)
        Me.txtHoursDay.TabIndex = 53
        Me.txtHoursDay.Text = "0"
        Me.txtHoursDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(140, 142)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(256, 16)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = "Work Hours a Day:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHoursLunch
        '
        Me.txtHoursLunch.Location = New System.Drawing.Point(402, 167)
        Me.txtHoursLunch.Name = "txtHoursLunch"
        Me.txtHoursLunch.Size = New System.Drawing.Size(76, 20)
        Me.txtHoursLunch.TabIndex = 51
        Me.txtHoursLunch.Text = "0"
        Me.txtHoursLunch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(140, 167)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(256, 16)
        Me.Label33.TabIndex = 50
        Me.Label33.Text = "Lunch Hours:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(140, 115)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(256, 16)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "Work Hours a Week:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHoursWeek
        '
        Me.txtHoursWeek.Location = New System.Drawing.Point(402, 115)
        Me.txtHoursWeek.Name = "txtHoursWeek"
        Me.txtHoursWeek.Size = New System.Drawing.Size(146, 20)
        Me.txtHoursWeek.TabIndex = 48
        Me.txtHoursWeek.Text = "0"
        Me.txtHoursWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(140, 93)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(256, 16)
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "Work Hours a Year:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHoursYear
        '
        Me.txtHoursYear.Location = New System.Drawing.Point(402, 89)
        Me.txtHoursYear.Name = "txtHoursYear"
        Me.txtHoursYear.Size = New System.Drawing.Size(146, 20)
        Me.txtHoursYear.TabIndex = 0
        Me.txtHoursYear.Text = "0"
        Me.txtHoursYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'chkLogIn
        '
        Me.chkLogIn.AutoSize = True
        Me.chkLogIn.Location = New System.Drawing.Point(402, 69)
        Me.chkLogIn.Name = "chkLogIn"
        Me.chkLogIn.Size = New System.Drawing.Size(15, 14)
        Me.chkLogIn.TabIndex = 66
        Me.chkLogIn.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(140, 67)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(256, 16)
        Me.Label42.TabIndex = 67
        Me.Label42.Text = "Automatically log in/out ?"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(650, 516)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Record"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtTown As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents cboContact As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyBank As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyReg As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPaste As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cboLanguageScreen As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtInternet As System.Windows.Forms.TextBox
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboLanguagePrint As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtTimeFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboTime As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtOutsidePhone As System.Windows.Forms.TextBox
    Friend WithEvents txtSMTPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtFTPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtFTPDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtFTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneComPort As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkWord As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents chkOutlook As System.Windows.Forms.CheckBox
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHoursDay As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtHoursLunch As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtHoursWeek As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtHoursYear As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Overtime100To As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Overtime100From As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Overtime50To As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Overtime50From As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Overtime25To As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Overtime25From As System.Windows.Forms.TextBox
    Friend WithEvents lstContact As System.Windows.Forms.ListBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtFTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Cmd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents chkLogIn As System.Windows.Forms.CheckBox

End Class
