' Reports > Print Employee and the employee form's Print button: each report to the print preview
' (under Mono the previewed document also goes to the default printer, CUPS PDF, whose file is read
' here page by page) and to Word (the stand-in's text file).
<Collection("program")>
Public Class PrintEmployeeTests
    Private Const PdfFolder As String = "/var/tmp/masteremp/pdf"

    Public Sub New()
        Reset()
    End Sub

    ' Department 2 "Sales" with Bob Baker and Cara Cole, Dan Dale of Sales who has left, carrier 1
    ' "Road Haulage", a red company logo, and two rows of each list per employee (the second without an
    ' end date, as the program's own forms first store a new row).
    Private Sub AddStaff()
        Scalar("INSERT INTO Department (DepartmentNumber, DepartmentText) VALUES (2, 'Sales')")
        Scalar("INSERT INTO Carrier (LineCounter, CarrierName) VALUES (1, 'Road Haulage')")
        Scalar("INSERT INTO Employee (UserCounter, FirstName, SurName, Department, Location, DateCommenced, PositionInCompany, SickDaysWODocu, SickDaysWODocuNo, " &
               "PrivatePhoneNo, MobilePhoneNo, InternalPhoneNo, EMail, Kin1Name, Kin1HomePhone, Kin2Name) " &
               "VALUES (2, 'Bob', 'Baker', 2, 1, '2020-03-01', 'Seller', 4, 2, '0201', '0301', '401', 'bob@localhost', 'Kim Baker', '0101', 'Lou Baker')")
        Scalar("INSERT INTO Employee (UserCounter, FirstName, SurName, Department, PrivatePhoneNo, MobilePhoneNo, InternalPhoneNo, EMail, Kin2Name) " &
               "VALUES (3, 'Cara', 'Cole', 2, '0202', '0302', '402', 'cara@localhost', 'Max Cole')")
        Scalar("INSERT INTO Employee (UserCounter, FirstName, SurName, Department, InternalPhoneNo, LeftCompany) VALUES (4, 'Dan', 'Dale', 2, '404', 1)")
        For Each id In {2, 3, 4}
            For i = 1 To 2
                AddRows(id, i, If(i = 1, CObj("2022-12-31"), DBNull.Value))
            Next
        Next
        Scalar("UPDATE MyRec SET Picture = ?", Png(Drawing.Color.Red))
    End Sub

    ' Row i of each list for employee id, named after the employee ("Car Bob01", "Firm Bob01", ...).
    Private Sub AddRows(id As Integer, i As Integer, endDate As Object)
        Dim first = CStr(Scalar("SELECT FirstName FROM Employee WHERE UserCounter = ?", id))
        Dim name = first & " " & CStr(Scalar("SELECT SurName FROM Employee WHERE UserCounter = ?", id))
        Dim tag = first & i.ToString("00")
        Scalar("INSERT INTO Benefits (UserCounter, UserName, Benefit, StartDate, EndDate, Number, AnualValue, ValueCurrency) VALUES (?, ?, ?, '2021-01-01', ?, 1, 100, 'GBP')", id, name, "Car " & tag, endDate)
        Scalar("INSERT INTO Courses (UserCounter, UserName, CourseDate, CourseText, CourseDuration, CourseCost, CourseExpense) VALUES (?, ?, '2021-02-01', ?, 2, 300, 50)", id, name, "Course " & tag)
        Scalar("INSERT INTO Education (UserCounter, UserName, SchoolDateFrom, SchoolDateTo, SchoolName, SchoolGrade, SchoolNote) VALUES (?, ?, '2001-09-01', ?, ?, 'A', 'Note')", id, name, endDate, "School " & tag)
        Scalar("INSERT INTO JobHistory (UserCounter, UserName, PeriodFrom, PeriodTo, Company, Position, Pay) VALUES (?, ?, '2010-01-01', ?, ?, 'Clerk', 2000)", id, name, endDate, "Firm " & tag)
    End Sub

    ' Opens Reports > Print Employee.
    Private Function OpenPrintEmployee() As frmPrintEmployee
        Dim f As frmPrintEmployee = Nothing
        Run(Sub()
                OpenForm(Of MDIEmployee)().PrintEmployeeToolStripMenuItem.PerformClick()
                Pump()
                f = OpenForm(Of frmPrintEmployee)()
                Activate(f)
            End Sub)
        Return f
    End Function

    ' Opens the employee form from the toolbar, selects the employee and clicks its Print button.
    Private Function PrintFromEmployeeForm(name As String) As frmPrintEmployee
        Dim f As frmPrintEmployee = Nothing
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton1.PerformClick()
                Pump()
                Dim e = OpenForm(Of frmEmployee)()
                Activate(e)
                e.List1.SelectedIndex = e.List1.Items.IndexOf(name)
                Pump()
                e.cmdPrint.PerformClick()
                Pump()
                f = OpenForm(Of frmPrintEmployee)()
                Activate(f)
            End Sub)
        Return f
    End Function

    ' Picks scope and report type as the user clicks them.
    Private Sub Choose(f As frmPrintEmployee, scope As RadioButton, report As RadioButton, Optional department As String = Nothing)
        Run(Sub()
                scope.Checked = True
                If department IsNot Nothing Then f.cboDepartment.SelectedIndex = f.cboDepartment.Items.IndexOf(department)
                report.Checked = True
            End Sub)
    End Sub

    ' The preview's pages: the text of each page of the PDF the previewed document made (its runs
    ' of blanks made single spaces), and the page images of the same document run once more
    ' through a PreviewPrintController, as a print from the preview runs it again.
    Private Class Preview
        Public Pages As List(Of String)
        Public Images As List(Of Drawing.Bitmap)
    End Class

    ' Clicks the form's Print button, answers the print dialog with OK and, once the preview has
    ' sent its document to the printer (or after 30 seconds), closes it.
    Private Function PrintPreview(f As frmPrintEmployee) As Preview
        Dim result As New Preview
        Dim before = IO.Directory.GetFiles(PdfFolder)
        Dim start = Now
        Run(Sub()
                Dim t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each d In Application.OpenForms.Cast(Of Form)().ToList()
                                           If d.GetType().Name = "DialogForm" AndAlso d.Visible AndAlso d.Text = "Print" Then
                                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                           ElseIf TypeOf d Is PrintPreviewDialog AndAlso d.Visible AndAlso (IO.Directory.GetFiles(PdfFolder).Except(before).Any() OrElse Now > start.AddSeconds(30)) Then
                                               t.Stop()
                                               Dim c As New Drawing.Printing.PreviewPrintController
                                               Dim doc = DirectCast(d, PrintPreviewDialog).Document
                                               doc.PrintController = c
                                               doc.Print()
                                               result.Images = c.GetPreviewPageInfo().Select(Function(i) DirectCast(i.Image, Drawing.Bitmap)).ToList()
                                               d.Close()
                                           End If
                                       Next
                                   End Sub
                t.Start()
                f.cmdPrint.PerformClick()
                t.Stop()
                Pump()
            End Sub)
        Dim pdf = IO.Directory.GetFiles(PdfFolder).Except(before).Single()
        Dim size = -1L
        Do Until size = New IO.FileInfo(pdf).Length
            size = New IO.FileInfo(pdf).Length
            Threading.Thread.Sleep(300)
        Loop
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        result.Pages = output.Split(ChrW(12)).Reverse().Skip(1).Reverse().Select(Function(page) Text.RegularExpressions.Regex.Replace(page, " {2,}", " ")).ToList()
        Assert.Equal(result.Pages.Count, result.Images.Count)
        Return result
    End Function

    ' How many lines of black text (or rules) the page image has between x = 30 and x = 240.
    Private Shared Function Lines(page As Drawing.Bitmap) As Integer
        Dim count = 0
        Dim inked = False
        For y = 0 To page.Height - 1
            Dim black = False
            For x = 30 To 239
                Dim c = page.GetPixel(x, y)
                If c.R < 128 AndAlso c.G < 128 AndAlso c.B < 128 Then black = True : Exit For
            Next
            If black AndAlso Not inked Then count += 1
            inked = black
        Next
        Return count
    End Function

    ' Whether the page image has ink (a dark pixel) inside the rectangle (1/100 inch = 1 pixel).
    Private Shared Function Ink(page As Drawing.Bitmap, x As Integer, y As Integer, w As Integer, h As Integer) As Boolean
        For i = x To x + w - 1
            For j = y To y + h - 1
                Dim c = page.GetPixel(i, j)
                If CInt(c.R) + c.G + c.B < 300 Then Return True
            Next
        Next
        Return False
    End Function

    ' Ticks "Print Via MS Word" and clicks Print; returns the lines of the Word stand-in's file.
    Private Function WordLines(f As frmPrintEmployee) As String()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "PrintEmployeeTests-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("MASTEREMP_OFFICE_OUT", folder)
        Try
            Run(Sub()
                    f.CheckBox6.Checked = True
                    f.cmdPrint.PerformClick()
                    Pump()
                End Sub)
        Finally
            Environment.SetEnvironmentVariable("MASTEREMP_OFFICE_OUT", Nothing)
        End Try
        Dim lines = IO.File.ReadAllLines(Assert.Single(IO.Directory.GetFiles(folder)))
        IO.Directory.Delete(folder, True)
        Return lines
    End Function

    <Fact>
    Public Sub EmployeeSheetOfTheEmployeeHandedOverByTheEmployeeForm()
        AddStaff()
        Scalar("UPDATE Employee SET EmployeePicture = ? WHERE UserCounter = 2", Png(Drawing.Color.Blue))
        LogIn()
        Dim f = PrintFromEmployeeForm("Bob Baker")
        Assert.Equal("2", f.txtUser.Text)
        Dim preview = PrintPreview(f)
        Dim pages = preview.Pages
        Assert.Equal(7, pages.Count)
        For Each image In preview.Images
            Dim logo = image.GetPixel(55, 35)
            Assert.True(logo.R > 200 AndAlso logo.G < 80, "logo")
            Assert.True(Ink(image, 700, 30, 97, 16), "company address")
            Assert.True(Ink(image, 760, 1105, 37, 20), "footer")
        Next
        ' Bob's blue photo, not the red logo, in the 200-wide box at the right edge of page 1.
        Dim sheet = preview.Images(0)
        Assert.True(Enumerable.Range(0, 600).Any(Function(y) sheet.GetPixel(sheet.Width - 100, y).ToArgb() = Drawing.Color.Blue.ToArgb()), "photo")
        Assert.Contains("Bob Baker", pages(0))
        Assert.Contains("Date Of Birth:" & vbLf & "Material Status:", pages(0))
        Assert.Contains("Private Phone Number: 0201", pages(0))
        Assert.Contains("Full Name: Kim Baker", pages(1))
        Assert.Contains("Department: 2 Sales", pages(2))
        Assert.Contains("Location: 1 Road Haulage", pages(2))
        Assert.Contains("Internal Phone Number: 401", pages(2))
        Assert.Contains("Mobile Phone Number: 0301", pages(2))
        Assert.Contains("Car Bob01 01/01/2021 31/12/2022 1", pages(3))
        Assert.Contains("Car Bob02 01/01/2021 1", pages(3))
        Assert.Contains("Course Bob02", pages(4))
        Assert.Contains("School Bob02", pages(5))
        Assert.Contains("Firm Bob02", pages(6))
        Assert.DoesNotContain("Cara", String.Join("", pages))
        Run(Sub() Assert.NotNull(OpenForm(Of frmPrintEmployee)()))

        Dim word = WordLines(f)
        Assert.Contains("Bob Baker", word)
        Assert.Contains("Private Phone Number:" & vbTab & "0201", word)
        Assert.Contains("Location:" & vbTab & "1 Road Haulage", word)
        Assert.Contains("Car Bob02" & vbTab & "01/01/2021" & vbTab & vbTab & "1" & vbTab & "100" & vbTab, word)
        Assert.Contains("01/09/2001" & vbTab & "31/12/2022" & vbTab & "School Bob01" & vbTab & "Note", word)
        Assert.Contains("01/09/2001" & vbTab & vbTab & "School Bob02" & vbTab & "Note", word)
        Assert.Contains(word, Function(l) l.StartsWith("01/01/2010" & vbTab & vbTab & "Firm Bob02"))
        Assert.Contains(word, Function(l) l.StartsWith("01/02/2021" & vbTab & "Course Bob02"))
        Run(Sub() Assert.Null(OpenForm(Of frmPrintEmployee)()))
        Assert.Empty(Messages.Where(Function(m) Not m.StartsWith("You can change")))
    End Sub

    <Fact>
    Public Sub BenefitsOfOneDepartment()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton2, f.RadioButton4, "Sales")
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Bob Baker Car Bob01 01/01/2021 31/12/2022 1", page)
        Assert.Contains("Bob Baker Car Bob02 01/01/2021 1", page)
        Assert.Contains("Cara Cole Car Cara01", page)
        Assert.Contains("Cara Cole Car Cara02", page)
        Assert.DoesNotContain("Dan", page)

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton2, f.RadioButton4, "Sales")
        Dim word = String.Join(vbLf, WordLines(f))
        Assert.Contains("Employee: Bob Baker" & vbLf & "Benefits", word)
        Assert.Contains("Car Bob01" & vbTab & "01/01/2021" & vbTab & "31/12/2022" & vbTab & "1" & vbTab & "100", word)
        Assert.Contains("Car Bob02" & vbTab & "01/01/2021" & vbTab & vbTab & "1", word)
        Assert.Contains("Employee: Cara Cole" & vbLf & "Benefits", word)
        Assert.Contains("Car Cara02", word)
        Assert.DoesNotContain("Dan", word)
        Assert.DoesNotContain("Ada", word)
    End Sub

    <Fact>
    Public Sub JobHistoryOfAllEmployees()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton5)
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Bob Baker 01/01/2010 31/12/2022 Firm Bob01 Clerk", page)
        Assert.Contains("Bob Baker 01/01/2010 Firm Bob02 Clerk", page)
        Assert.Contains("Cara Cole 01/01/2010 31/12/2022 Firm Cara01 Clerk", page)
        Assert.DoesNotContain("Dan", page)

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton5)
        Dim word = String.Join(vbLf, WordLines(f))
        Assert.Contains("Employee: Bob Baker" & vbLf & "Job History", word)
        Assert.Contains("01/01/2010" & vbTab & "31/12/2022" & vbTab & "Firm Bob01" & vbTab & "Clerk" & vbTab & "2000", word)
        Assert.Contains("01/01/2010" & vbTab & vbTab & "Firm Cara02" & vbTab & "Clerk" & vbTab & "2000", word)
        Assert.DoesNotContain("Dan", word)
    End Sub

    <Fact>
    Public Sub CoursesOfAllEmployees()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton6)
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Bob Baker 01/02/2021 Course Bob01 2", page)
        Assert.Contains("Cara Cole 01/02/2021 Course Cara02 2", page)
        Assert.DoesNotContain("Dan", page)

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton6)
        Dim word = String.Join(vbLf, WordLines(f))
        Assert.Contains("Employee: Bob Baker" & vbLf & "Courses", word)
        Assert.Contains("01/02/2021" & vbTab & "Course Bob01" & vbTab & "2" & vbTab & "300" & vbTab & "50", word)
        Assert.Contains("01/02/2021" & vbTab & "Course Cara02" & vbTab & "2", word)
        Assert.DoesNotContain("Dan", word)
    End Sub

    <Fact>
    Public Sub EducationOfOneDepartment()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton2, f.RadioButton7, "Sales")
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Bob Baker 01/09/2001 31/12/2022 School Bob01 A", page)
        Assert.Contains("Bob Baker 01/09/2001 School Bob02 A", page)
        Assert.Contains("Cara Cole 01/09/2001 31/12/2022 School Cara01 A", page)
        Assert.DoesNotContain("Dan", page)

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton2, f.RadioButton7, "Sales")
        Dim word = String.Join(vbLf, WordLines(f))
        Assert.Contains("01/09/2001" & vbTab & "31/12/2022" & vbTab & "School Bob01" & vbTab & "Note", word)
        Assert.Contains("01/09/2001" & vbTab & vbTab & "School Cara02" & vbTab & "Note", word)
        Assert.DoesNotContain("Dan", word)
    End Sub

    <Fact>
    Public Sub AllDataOfOneDepartment()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton2, f.RadioButton8, "Sales")
        Dim pages = PrintPreview(f).Pages
        Assert.Equal(14, pages.Count)
        Assert.Contains("Bob Baker", pages(0))
        Assert.Contains("Location: 1 Road Haulage", pages(2))
        Assert.Contains("Car Bob02", pages(3))
        Assert.Contains("Firm Bob02", pages(6))
        Assert.Contains("Cara Cole", pages(7))
        Assert.Contains("Full Name: Max Cole", pages(8))
        Assert.Contains("Course Cara02", pages(11))
        Assert.Contains("Firm Cara02", pages(13))
        Assert.DoesNotContain("Dan", String.Join("", pages))

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton2, f.RadioButton8, "Sales")
        Dim word = WordLines(f)
        Assert.Single(word, "Employee: Bob Baker")
        Assert.Single(word, "Employee: Cara Cole")
        Assert.Contains("Material Status:" & vbTab, word)
        Assert.Contains("Location:" & vbTab & "1 Road Haulage", word)
        Assert.Contains("Sicknes this year wo/documentation:" & vbTab & "4", word)
        Dim text = String.Join(vbLf, word)
        For Each row In {"Car Bob01", "Course Bob02", "School Bob01", "Firm Bob02", "Car Cara02", "Course Cara01", "School Cara02", "Firm Cara01"}
            Assert.Contains(row, text)
        Next
        Assert.DoesNotContain("Dan", text)
    End Sub

    <Fact>
    Public Sub NextOfKinOfAllEmployees()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton9)
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Ada Admin Private Phone Number:" & vbLf & " Mobile Phone Number: Home Phone No.: Home Phone No.:", page)
        Assert.Contains("Bob Baker Private Phone Number: 0201 Kim Baker Lou Baker" & vbLf & " Mobile Phone Number: 0301 Home Phone No.: 0101 Home Phone No.:", page)
        Assert.Contains("Cara Cole Private Phone Number: 0202 Max Cole", page)
        Assert.DoesNotContain("Dan", page)

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton9)
        Dim word = WordLines(f)
        Assert.Contains("Bob Baker" & vbTab & "Next Of Kin 1: Kim Baker Next Of Kin 2: Lou Baker" & vbTab & "Next Of Kin 1 Phone: Home: 0101 Work:  Next Of Kin 2 Phone: Home:  Work: ", word)
        Assert.Contains(word, Function(l) l.StartsWith("Cara Cole" & vbTab & "Next Of Kin 1:  Next Of Kin 2: Max Cole"))
        Assert.DoesNotContain(word, Function(l) l.Contains("Dan"))
    End Sub

    <Fact>
    Public Sub PhoneListOfAllEmployees()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton10)
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Bob Baker 401 0201 0301", page)
        Assert.Contains("Cara Cole 402 0202 0302", page)
        Assert.DoesNotContain("Dan", page)

        f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton10)
        Dim word = WordLines(f)
        Assert.Contains("Bob Baker" & vbTab & "401" & vbTab & "0201" & vbTab & "0301" & vbTab & "bob@localhost", word)
        Assert.Contains("Cara Cole" & vbTab & "402" & vbTab & "0202" & vbTab & "0302" & vbTab & "cara@localhost", word)
        Assert.DoesNotContain(word, Function(l) l.Contains("Dan"))
    End Sub

    ' Bob has 40 rows in each list, more than a landscape page holds: the rows that do not fit go
    ' on the next page, each printed once, and Cara's rows follow. Under Mono the printed page is
    ' larger than the paper (see README), so the lower rows of a full page are missing from the
    ' PDF: its pages show Bob's rows in order, none twice, page 2 going on to Bob40 and Cara; and
    ' the preview's page images (each with heading, column names and rule above its rows) hold all
    ' 42 rows.
    <Fact>
    Public Sub ListsLongerThanAPageGoOnOnTheNextPage()
        AddStaff()
        For i = 3 To 40
            AddRows(2, i, DBNull.Value)
        Next
        LogIn()
        For Each report In {"RadioButton4", "RadioButton5", "RadioButton6", "RadioButton7"}
            Dim f = OpenPrintEmployee()
            Choose(f, f.RadioButton3, DirectCast(f.Frame2.Controls(report), RadioButton))
            Dim preview = PrintPreview(f)
            Assert.Equal(2, preview.Pages.Count)
            Assert.Equal(42, Lines(preview.Images(0)) - 3 + Lines(preview.Images(1)) - 3)
            Dim rows = preview.Pages.Select(Function(p) Text.RegularExpressions.Regex.Matches(p, "Bob(\d\d)\b").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) CInt(m.Groups(1).Value)).ToList()).ToList()
            Assert.Equal(Enumerable.Range(1, rows(0).Count), rows(0))
            Assert.Equal(Enumerable.Range(rows(1)(0), 41 - rows(1)(0)), rows(1))
            Assert.True(rows(1)(0) > rows(0).Count)
            Assert.Contains("Cara01", preview.Pages(1))
            Assert.Contains("Cara02", preview.Pages(1))
        Next
    End Sub

    ' Picking a scope after a report type leaves the phone list checked, and going back to one
    ' employee prints the employee sheet again.
    <Fact>
    Public Sub ReportPrintedIsTheOneChecked()
        AddStaff()
        LogIn()
        Dim f = OpenPrintEmployee()
        Choose(f, f.RadioButton3, f.RadioButton4)
        Run(Sub() f.RadioButton2.Checked = True)
        Assert.True(f.RadioButton10.Checked)
        Assert.False(f.RadioButton4.Checked)
        Run(Sub() f.cboDepartment.SelectedIndex = f.cboDepartment.Items.IndexOf("Sales"))
        Dim page = Assert.Single(PrintPreview(f).Pages)
        Assert.Contains("Bob Baker 401 0201 0301", page)
        Assert.DoesNotContain("Ada", page)

        f = PrintFromEmployeeForm("Cara Cole")
        Choose(f, f.RadioButton3, f.RadioButton9)
        Run(Sub() f.RadioButton1.Checked = True)
        Dim pages = PrintPreview(f).Pages
        Assert.Equal(7, pages.Count)
        Assert.Contains("Cara Cole", pages(0))
        Assert.Contains("Firm Cara02", pages(6))
    End Sub

    ' One Employee from the Reports menu, where no employee was handed over: the print is refused
    ' without a word (this form shows no message for it), nothing is printed and the form stays
    ' open for another choice.
    <Fact>
    Public Sub OneEmployeeWithoutAnEmployeePrintsNothing()
        AddStaff()
        LogIn()
        Dim before = IO.Directory.GetFiles(PdfFolder)
        Dim f = OpenPrintEmployee()
        Run(Sub()
                Assert.True(f.RadioButton1.Checked)
                f.cmdPrint.PerformClick()
                Pump()
                Assert.Null(Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Text = "Print" OrElse TypeOf d Is PrintPreviewDialog))
                Assert.NotNull(OpenForm(Of frmPrintEmployee)())
            End Sub)
        Threading.Thread.Sleep(1000)
        Assert.Empty(IO.Directory.GetFiles(PdfFolder).Except(before))
    End Sub
End Class
