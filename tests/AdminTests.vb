' The administrator's jobs: registering and applying for a key, birthday cards, screen language and
' texts, countries, program update, mail to the supplier, help, the user record, About, and the
' items a user of low security may not open. Each is reached from the program's own menus and buttons.
<Collection("program")>
Public Class AdminTests
    Private Const Refused As String = "Sorry, your security is not heigh enough to see this menu item!"

    Public Sub New()
        Reset()
    End Sub

    Private Shared Function MainWindow() As MDIEmployee
        Return OpenForm(Of MDIEmployee)()
    End Function

    Private Shared Sub AddGermany()
        Scalar("INSERT INTO Country (Country, Currency, ExchangeRate, CountryPrefix, CountryFix, CountryLanguage) VALUES ('Deutschland', 'EUR', 1.2, 49, 'DE', 'Deutsch')")
    End Sub

    ''' <summary>Answers the dialog's next showing with the given file, as a user types it in Mono's file dialog and clicks Open.</summary>
    Private Shared Sub ChooseFile(dialog As FileDialog, file As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim form = CType(GetType(FileDialog).GetField("form", flags).GetValue(dialog), Form)
                               If form Is Nothing OrElse Not form.Visible Then Return
                               t.Stop()
                               CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = file
                               CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub WrongLiberationKeyIsRefusedAndTheFailureMailed()
        Dim before = SinkMail.Files()
        StartProgram()
        Run(Sub()
                Dim register = OpenForm(Of frmRegister)()
                register.txtLiberationKey.Text = "ABCDEF0123456789"
                register.cmdRegister.PerformClick()
                Pump()
                Assert.NotNull(OpenForm(Of frmRegister)())
                Assert.True(m_ProgramInvalid)
            End Sub)
        Assert.Contains(CStr(Scalar("SELECT Msg1 FROM EmployeeLang.frmRegister WHERE Language = 'English'")), Messages)
        Dim m = Assert.Single(SinkMail.Since(before))
        Assert.Contains("To: supplier@localhost", m)
        Assert.Contains("Liberation Key used: ABCDEF0123456789", m)
        Assert.Contains("- failed to register!", m)
        Assert.Null(Scalar("SELECT RegistrationKey FROM MyRec"))
    End Sub

    <Fact>
    Public Sub KeyApplicationIsFilledInMailedAndStored()
        StartProgram()
        Dim before = SinkMail.Files()
        Dim code As String = Nothing
        Run(Sub()
                Dim register = OpenForm(Of frmRegister)()
                code = register.txtSoftwareCode.Text
                register.cmdSendAplication.PerformClick()
                Pump()
                Dim a = OpenForm(Of frmRegistration)()
                Assert.Equal(GetHDSerial("C:\"), a.txtSerial.Text)
                Assert.Equal(code, a.txtCode.Text)
                Assert.Equal(Format(Now, m_strDateFormat), a.txtDate.Text)
                Assert.NotEqual("", a.txtOS.Text)
                Assert.Equal("Example Ltd", a.txtFirstName.Text)
                Assert.Equal("Exampleton", a.txtTown.Text)
                Assert.Equal("office@localhost", a.txtMail.Text)
                a.txtFirstName.Text = "Acme Staffing Ltd"
                a.txtTown.Text = "Leeds"
                a.txtCounty.Text = "West Yorkshire"
                a.txtMail.Text = "hr@acme.example"
                a.txtExtra.Text = "Ten users."
                a.chkInfo.Checked = True
                a.btnSend.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmRegistration)())
                Assert.NotNull(OpenForm(Of frmRegister)())
            End Sub)
        Dim m = Assert.Single(SinkMail.Since(before))
        Assert.Contains("Subject: MasterEmp_Net Registration", m)
        Assert.Contains("To: supplier@localhost", m)
        Assert.Contains("Acme Staffing Ltd", m)
        Assert.Contains("Software Code:               " & code, m)
        Assert.Contains("Ten users.", m)
        Assert.Contains("Send me regular E-mail information: Yes", m)
        Assert.Equal("Acme Staffing Ltd", Scalar("SELECT Company FROM MyRec"))
        Assert.Equal("Leeds", Scalar("SELECT Town FROM MyRec"))
        Assert.Equal("West Yorkshire", Scalar("SELECT County FROM MyRec"))
        Assert.Equal("hr@acme.example", Scalar("SELECT `E-MailAdress` FROM MyRec"))
    End Sub

    <Fact>
    Public Sub BirthdayCardShowsForEachActiveEmployeeBornToday()
        Const Add As String = "INSERT INTO Employee (FirstName, SurName, DateOfBirth, LeftCompany, EmployeePicture) VALUES (?, ?, ?, ?, ?)"
        Scalar(Add, "Bea", "Born", Today.AddYears(-30), 0, Png(Drawing.Color.Green))
        Scalar(Add, "Cid", "Cake", Today.AddYears(-41), 0, DBNull.Value)
        Scalar(Add, "Lea", "Left", Today.AddYears(-25), 1, DBNull.Value)
        Scalar(Add, "Tom", "Morrow", Today.AddDays(1).AddYears(-30), 0, DBNull.Value)
        StartProgram()
        Run(Sub()
                Dim cards = Application.OpenForms.OfType(Of frmBirthdays)().ToList()
                cards.ForEach(AddressOf Activate)
                Assert.Equal({"Bea Born", "Cid Cake"}, cards.Select(Function(c) c.lblName.Text).OrderBy(Function(n) n))
                Assert.NotNull(cards.Single(Function(c) c.lblName.Text = "Bea Born").Picture1.Image)
                Assert.Equal({"30", "41"}, cards.OrderBy(Function(c) c.lblName.Text).Select(Function(c) c.lblYears.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub NewLanguageCopiesTheEnglishTextsOfEveryForm()
        AddGermany()
        LogIn()
        Run(Sub()
                MainWindow().ChangeLanguageToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmCountry)()
                Activate(f)
                Assert.Equal({"Deutsch", "English"}, f.List1.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                f.List1.SelectedItem = "Deutsch"
                f.btnOK.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmCountry)())
                Assert.NotNull(OpenForm(Of frmScreenText)())
                Assert.Equal("Deutsch", m_FileExt)
            End Sub)
        Assert.Contains(Messages, Function(m) m.StartsWith("The requested Language was not found in the Language Database."))
        Assert.Equal("Deutsch", Scalar("SELECT LanguageScreen FROM MyRec"))
        Dim tables = CStr(Scalar("SELECT GROUP_CONCAT(table_name) FROM information_schema.tables WHERE table_schema = 'EmployeeLang'")).Split(","c)
        Assert.True(tables.Length > 40)
        For Each t In tables
            Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLang.`" & t & "` WHERE Language = 'Deutsch'"))
        Next
        Assert.Equal("Write To Me", Scalar("SELECT Form FROM EmployeeLang.frmWriteToMe WHERE Language = 'Deutsch'"))
        Assert.Equal("January", Scalar("SELECT January FROM EmployeeLang.DayMonths WHERE Language = 'Deutsch'"))
    End Sub

    <Fact>
    Public Sub LanguageAlreadyPresentRecaptionsTheFormsOpenedAfterwards()
        AddGermany()
        Scalar("INSERT INTO EmployeeLang.frmCountry (Language, Form) VALUES ('Deutsch', 'Land')")
        Scalar("INSERT INTO EmployeeLang.frmWriteToMe (Language, Form, Label1, btnSend) VALUES ('Deutsch', 'Schreib mir', 'Bitte:', 'Senden')")
        LogIn()
        Run(Sub()
                MainWindow().ChangeLanguageToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmCountry)()
                Activate(f)
                f.List1.SelectedItem = "Deutsch"
                f.btnOK.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmCountry)())
                Assert.Null(OpenForm(Of frmScreenText)())
                MainWindow().WriteToMeToolStripMenuItem.PerformClick()
                Pump()
                Dim w = OpenForm(Of frmWriteToMe)()
                Assert.Equal("Schreib mir", w.Text)
                Assert.Equal("Senden", w.btnSend.Text)
            End Sub)
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("The requested Language was not found"))
        Assert.Equal("Deutsch", Scalar("SELECT LanguageScreen FROM MyRec"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM EmployeeLang.frmUpdate WHERE Language = 'Deutsch'"))
    End Sub

    <Fact>
    Public Sub EditedScreenTextShowsWhenTheFormIsNextOpened()
        LogIn()
        Run(Sub()
                MainWindow().EditScreenTextToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmScreenText)()
                Activate(f)
                f.cboTable.SelectedItem = f.cboTable.Items.Cast(Of String)().Single(Function(t) t.ToLower() = "frmwritetome")
                Dim rows = f.Grid1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow)
                Assert.Equal("Write To Me", rows.Single(Function(r) CStr(r.Cells(0).Value) = "Form").Cells(1).Value)
                rows.Single(Function(r) CStr(r.Cells(0).Value) = "Form").Cells(2).Value = "Tell Us"
                rows.Single(Function(r) CStr(r.Cells(0).Value) = "btnSend").Cells(2).Value = "Post It"
                f.cmdSave.PerformClick()
                MainWindow().WriteToMeToolStripMenuItem.PerformClick()
                Pump()
                Dim w = OpenForm(Of frmWriteToMe)()
                Assert.Equal("Tell Us", w.Text)
                Assert.Equal("Post It", w.btnSend.Text)
            End Sub)
        Assert.Equal("Tell Us", Scalar("SELECT Form FROM EmployeeLang.frmWriteToMe WHERE Language = 'English'"))
    End Sub

    <Fact>
    Public Sub CountriesAreListedEditedAddedAndDeleted()
        AddGermany()
        LogIn()
        Run(Sub()
                MainWindow().ChangeLanguageToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmCountry)()
                Activate(f)
                f.TabControl1.SelectedTab = f.TabPage2
                Pump()
                f.btnDelete.PerformClick()
                Assert.Equal({"Deutschland", "United Kingdom"}, f.List2.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                f.List2.SelectedItem = "United Kingdom"
                Assert.Equal("GBP", f.Text2.Text)
                Assert.Equal("44", f.Text4.Text)
                f.Text2.Text = "GBX"
                f.Text3.Text = "1.5"
                f.List2.SelectedItem = "Deutschland"
                Assert.Equal("EUR", f.Text2.Text)
                f.btnNew.PerformClick()
                Assert.Equal("???", f.Text1.Text)
                f.Text1.Text = "Norge"
                f.Text2.Text = "NOK"
                f.Text3.Text = "0.1"
                f.Text4.Text = "47"
                f.Text5.Text = "NO"
                f.Text6.Text = "Norsk"
                f.List2.SelectedItem = "United Kingdom"
                f.List2.SelectedItem = "Deutschland"
                f.btnDelete.PerformClick()
                Pump()
                Assert.Equal({"Norge", "United Kingdom"}, f.List2.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                f.List2.SelectedItem = "United Kingdom"
                Assert.Equal("GBX", f.Text2.Text)
                f.Text5.Text = "UK"
                f.Close()
            End Sub)
        Assert.Equal("UK", Scalar("SELECT CountryFix FROM Country WHERE Country = 'United Kingdom'"))
        Assert.Equal("GBX", Scalar("SELECT Currency FROM Country WHERE Country = 'United Kingdom'"))
        Assert.Equal(1.5, Scalar("SELECT ExchangeRate FROM Country WHERE Country = 'United Kingdom'"))
        Assert.Equal("NOK", Scalar("SELECT Currency FROM Country WHERE Country = 'Norge'"))
        Assert.Equal("Norsk", Scalar("SELECT CountryLanguage FROM Country WHERE Country = 'Norge'"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Country WHERE Country IN ('???', 'Deutschland')"))
    End Sub

    <Fact>
    Public Sub UpdateProgramComparesVersionsAndDownloadsTheNewerZip()
        Dim zip = IO.Path.Combine(Global.MasterEmp.My.Application.Info.DirectoryPath, "MasterEmp_Net.zip")
        IO.File.Delete(zip)
        LogIn()
        Run(Sub()
                MainWindow().UpdateProgramToolStripMenuItem.PerformClick()
                Pump(1000)
                Dim f = OpenForm(Of frmUpdate)()
                Activate(f)
                Assert.Contains("Downloaded checkfile from internet!", f.Text1.Text)
                Assert.Contains("Your Application Data:" & vbCrLf & "Major: 1     Minor: 0     Revision: 0", f.Text1.Text)
                Assert.Contains("Update Application Data:" & vbCrLf & "Major: 1     Minor: 0     Revision: 1", f.Text1.Text)
                Assert.True(f.btnDownload.Enabled)
                f.btnDownload.PerformClick()
                Assert.Contains("Downloaded file sucessfully", f.Text1.Text)
                Assert.False(f.btnDownload.Enabled)
            End Sub)
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Root, "stubs/updates/downloads/MasterEmp_Net.zip")), IO.File.ReadAllBytes(zip))
    End Sub

    <Fact>
    Public Sub WriteToMeMailsTheTextToTheSupplier()
        LogIn()
        Dim before = SinkMail.Files()
        Run(Sub()
                MainWindow().WriteToMeToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmWriteToMe)()
                f.Tex1.Text = "Please add a holiday planner." & vbCrLf & "Regards, Ada"
                f.btnSend.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmWriteToMe)())
            End Sub)
        Assert.Contains("Mail Send !", Messages)
        Dim m = Assert.Single(SinkMail.Since(before))
        Assert.Contains("Subject: MasterEmp_Net: Mail from Customer Example Ltd", m)
        Assert.Contains("From: office@localhost", m)
        Assert.Contains("To: supplier@localhost", m)
        Assert.Contains("Please add a holiday planner." & vbCrLf & "Regards, Ada", m.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
    End Sub

    <Fact>
    Public Sub WriteToMeWithoutASenderAddressShowsTheError()
        Scalar("UPDATE MyRec SET `E-MailAdress` = ''")
        LogIn()
        Dim before = SinkMail.Files()
        Dim shown = 0
        Run(Sub()
                shown = Messages.Count
                MainWindow().WriteToMeToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmWriteToMe)()
                f.Tex1.Text = "Hello"
                f.btnSend.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmWriteToMe)())
            End Sub)
        Assert.Equal(shown + 1, Messages.Count)
        Assert.Contains("address", Messages.Last())
        Assert.Empty(SinkMail.Since(before))
    End Sub

    <Fact>
    Public Sub HelpShowsAndSavesTheFormsHelpInTheCurrentLanguage()
        Scalar("UPDATE EmployeeLang.frmUpdate SET Help = ? WHERE Language = 'English'", "{\rtf1\ansi Old help\par}")
        Scalar("INSERT INTO EmployeeLang.frmUpdate (Language, Form, Help) VALUES ('Deutsch', 'Aktualisieren', ?)", "{\rtf1\ansi Hilfe\par}")
        LogIn()
        Run(Sub()
                MainWindow().UpdateProgramToolStripMenuItem.PerformClick()
                Pump()
                OpenForm(Of frmUpdate)().cmdHelp.PerformClick()
                Pump()
                Dim h = OpenForm(Of frmHelp)()
                Activate(h)
                Assert.Equal("frmUpdate", h.Label1.Text)
                Assert.Equal("Old help", h.Text1.Text.Trim())
                h.Text1.Text = "Press Download to fetch the new version."
                Activate(h)
                Assert.Equal("Press Download to fetch the new version.", h.Text1.Text.Trim())
                h.Close()
                Pump()
                OpenForm(Of frmUpdate)().cmdHelp.PerformClick()
                Pump()
                h = OpenForm(Of frmHelp)()
                Activate(h)
                Assert.Equal("Press Download to fetch the new version.", h.Text1.Text.Trim())
            End Sub)
        Assert.Contains("Press Download to fetch the new version.", CStr(Scalar("SELECT Help FROM EmployeeLang.frmUpdate WHERE Language = 'English'")))
        Assert.Equal("{\rtf1\ansi Hilfe\par}", Scalar("SELECT Help FROM EmployeeLang.frmUpdate WHERE Language = 'Deutsch'"))
    End Sub

    <Fact>
    Public Sub UserRecordShowsAndSavesTheCompanySettings()
        LogIn()
        Run(Sub()
                MainWindow().UserRecordToolStripMenuItem.PerformClick()
                Pump()
                Dim f = OpenForm(Of frmUser)()
                Activate(f)
                Assert.Equal("Example Ltd", f.txtCompany.Text)
                Assert.Equal("United Kingdom", f.cboCountry.Text)
                Assert.Contains("United Kingdom", f.cboCountry.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                Assert.Contains("GBP", f.cboCurrency.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                Assert.Equal("Administration", f.cboDepartment.Text)
                Assert.Equal("37.50", f.txtHoursWeek.Text)
                f.txtCompany.Text = "Acme Staffing Ltd"
                f.txtTown.Text = "York"
                f.txtHoursWeek.Text = "40"
                f.chkLogIn.Checked = True
                Activate(f)
                f.Close()
            End Sub)
        Assert.Equal("Acme Staffing Ltd", Scalar("SELECT Company FROM MyRec"))
        Assert.Equal("York", Scalar("SELECT Town FROM MyRec"))
        Assert.Equal("United Kingdom", Scalar("SELECT Country FROM MyRec"))
        Assert.Equal(40.0, Scalar("SELECT WeekWorkHours FROM MyRec"))
        Assert.Equal(True, CBool(Scalar("SELECT UseLogIn FROM MyRec")))
        Assert.Equal("English", Scalar("SELECT LanguageScreen FROM MyRec"))
    End Sub

    <Fact>
    Public Sub CompanyLogoIsLoadedCopiedAndDeleted()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "masteremp-logo.png")
        IO.File.WriteAllBytes(file, Png(Drawing.Color.Green))
        LogIn()
        Dim f As frmUser = Nothing
        Run(Sub()
                MainWindow().UserRecordToolStripMenuItem.PerformClick()
                Pump()
                f = OpenForm(Of frmUser)()
                Activate(f)
                f.TabControl1.SelectedTab = f.TabPage2
                ChooseFile(f.Cmd1, file)
                f.cmdNew.PerformClick()
                Pump()
                Assert.NotNull(f.picLogo.Image)
            End Sub)
        Assert.Equal(IO.File.ReadAllBytes(file), CType(Scalar("SELECT Picture FROM MyRec"), Byte()))
        ' Mono's X11 clipboard keeps no image to read back (ContainsImage is true, GetImage gives
        ' Nothing), so pasting a copied logo cannot be done here; pasting with no image can.
        Run(Sub()
                f.cmdCopy.PerformClick()
                Assert.True(Clipboard.ContainsImage())
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Pump()
                Assert.Null(f.picLogo.Image)
                Clipboard.Clear()
                f.cmdPaste.PerformClick()
            End Sub)
        Assert.Contains("Do you really want to delete this Company Logo ?", Messages)
        Assert.Contains("The Clipbord does not contain any valid image!", Messages)
        Assert.Equal(1L, Scalar("SELECT Picture IS NULL FROM MyRec"))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramVersion()
        LogIn()
        Run(Sub()
                MainWindow().AboutToolStripMenuItem.PerformClick()
                Pump()
                Dim a = OpenForm(Of frmAbout)()
                Assert.Equal("Version " & Global.MasterEmp.My.Application.Info.Version.ToString, a.Label2.Text)
                a.cmdOK.PerformClick()
                Assert.Null(OpenForm(Of frmAbout)())
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemsGuardedBySecurityRefuseALevel3User()
        Scalar("INSERT INTO Employee (UserID, IDThisSystem, FirstName, SurName, SecurityLevel) VALUES ('clerk', 'clerk', 'Carl', 'Clerk', 3)")
        LogIn("clerk", "clerk")
        Run(Sub()
                Dim m = MainWindow()
                Assert.Equal(3, m_intSecurity)
                For Each item As ToolStripItem In {m.UserRecordToolStripMenuItem, m.EditScreenTextToolStripMenuItem, m.AbsentStatisticToolStripMenuItem,
                                                   m.EditInOutLogToolStripMenuItem, m.EvaluationToolStripMenuItem, m.ToolStripButton3, m.ToolStripButton7,
                                                   m.ToolStripButton9, m.CompetenceEvaluationToolStripMenuItem}
                    item.PerformClick()
                    Pump(50)
                Next
                Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is frmUser OrElse TypeOf f Is frmScreenText OrElse
                    TypeOf f Is frmAbsentStatistic OrElse TypeOf f Is frmTimeEdit OrElse TypeOf f Is frmEvaluation OrElse TypeOf f Is frmAbsent OrElse
                    TypeOf f Is frmTimeBalance OrElse TypeOf f Is frmCourseEvaluation))
            End Sub)
        Assert.Equal(8, Messages.Where(Function(m) m = Refused).Count())
    End Sub
End Class
