' Manages upcoming training courses held in an ADO database: courses belong to groups, and each
' course can carry attached documents and a list of employee participants. Load opens one
' recordset per table, and the first Activated event fills the pick lists and applies the
' translated captions. Each visible list (List1, List3, List4) has a parallel list (List1_1,
' List3_1, List4_1) that holds the LineCounter key at the same index, and the Select functions
' reopen a shared recordset with a filtered query so its current row matches the selection.
' Because those reopenings replace the current row, SaveCourse and SaveDocumentRec must run before
' any selection change. The course list can be printed by filling a Word table or through a print
' preview driven by cPrint.
Imports ADODB.DataTypeEnum
Imports ADODB.EditModeEnum
Imports ADODB.SearchDirectionEnum
Imports ADODB.LockTypeEnum
Imports ADODB.CursorLocationEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.ParameterDirectionEnum
Imports ADODB.ObjectStateEnum
Imports Microsoft.Office.Interop

Public Class frmUpcomingCourses
    ''' <summary>
    ''' Scratch buffer shared by every query builder; each one overwrites it before opening its
    ''' recordset.
    ''' </summary>
    Dim strSql As String
    Dim boolNewRecord As Boolean
    ''' <summary>
    ''' Set True in Load only after every recordset opened, and cleared once the first Activated
    ''' pass has filled the controls.
    ''' </summary>
    Dim boolFirst As Boolean
    ''' <summary>
    ''' Current 1-based row of oTable2 while WriteCourse walks the courses.
    ''' </summary>
    Dim intLine As Integer
    ''' <summary>
    ''' oTable1 holds the one-row column captions in the page header; oTable2 holds one row per
    ''' course in the body.
    ''' </summary>
    Dim oTable1 As Word.Table
    Dim oTable2 As Word.Table
    ''' <summary>
    ''' Paragraph range that both Word tables are added to in WriteHeading.
    ''' </summary>
    Dim Range As Word.Range
    ''' <summary>
    ''' abBytes, memStream and curPicture carry the logo from rsMyRec into a bitmap for the Word
    ''' header.
    ''' </summary>
    Dim abBytes() As Byte
    Dim memStream As System.IO.MemoryStream
    Dim curPicture As Bitmap
    ''' <summary>
    ''' Print helper whose state spans all pages of one mPD print run; PrintCourse writes every line
    ''' through it.
    ''' </summary>
    Dim cPrint As New cPrintClass
    ''' <summary>
    ''' Declared WithEvents so the BeginPrint and PrintPage handlers below run whenever the preview
    ''' or the printer renders mPD.
    ''' </summary>
    Private WithEvents mPD As New System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Load opens each of these on a whole table; the later Open calls pass no connection, so they
    ''' rely on the connection set there.
    ''' </summary>
    Dim rsCoursesUpcoming As ADODB.Recordset
    Dim rsCoursesUpcoming2 As ADODB.Recordset
    Dim rsCoursesUpcomingFiles As ADODB.Recordset
    Dim rsCoursesUpcomingFiles2 As ADODB.Recordset
    Dim rsCoursesUpcomingParticipants As ADODB.Recordset
    Dim rsCoursesGroups As ADODB.Recordset
    Dim rsEmployee As ADODB.Recordset
    Dim rsCountry As ADODB.Recordset
    Dim rsMyRec As ADODB.Recordset
    Dim rsLanguage As ADODB.Recordset
    Dim rsTimeDimension As ADODB.Recordset

#Region " Form "
    ''' <summary>
    ''' The order matters: captions first, then the pick lists, and last the document and
    ''' participant lists. With nothing yet selected in List1_1, CLng of the empty selection gives
    ''' 0, so those two queries look for course ID 0. On Error Resume Next lets one failing loader
    ''' leave the rest to run.
    ''' </summary>
    Private Sub frmUpcomingCourses_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If boolFirst = False Then Exit Sub 'Form_Activated is fired just once!
        ReadText()
        LoadCountry()
        LoadDimension()
        LoadGroups()
        LoadEmployee()
        SelectDocuments()
        SelectParticipants()
        ' Cleared so that later activations, such as returning from another window, do not reload
        ' and wipe the lists.
        boolFirst = False
    End Sub
    ''' <summary>
    ''' Scans rsLanguage for the row whose Language equals m_FileExt and copies each column into the
    ''' control of the same name.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While .EOF = False
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Label4.Text = .Fields("Label4").Value
                    Label5.Text = .Fields("Label5").Value
                    Label6.Text = .Fields("Label6").Value
                    Label7.Text = .Fields("Label7").Value
                    Label8.Text = .Fields("Label8").Value
                    Label9.Text = .Fields("Label9").Value
                    Label10.Text = .Fields("Label10").Value
                    Label11.Text = .Fields("Label11").Value
                    Label12.Text = .Fields("Label12").Value
                    Label13.Text = .Fields("Label13").Value
                    Label14.Text = .Fields("Label14").Value
                    Label15.Text = .Fields("Label15").Value
                    Label16.Text = .Fields("Label16").Value
                    Label17.Text = .Fields("Label17").Value
                    Label18.Text = .Fields("Label18").Value
                    Frame1.Text = .Fields("Frame1").Value
                    Frame4.Text = .Fields("Frame4").Value
                    Frame5.Text = .Fields("Frame5").Value
                    cmdStartPrint.Text = .Fields("cmdStartPrint").Value
                    cmdShow.Text = .Fields("cmdShow").Value
                    cmdDeleteDocument.Text = .Fields("cmdDeleteDocument").Value
                    cmdAddEmployee.Text = .Fields("cmdAddEmployee").Value
                    cmdDelteParticipants.Text = .Fields("cmdDelteParticipants").Value
                    radBut1.Text = .Fields("radBut1").Value
                    radBut2.Text = .Fields("radBut2").Value
                    chk1.Text = .Fields("chk1").Value
                    chk2.Text = .Fields("chk2").Value
                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value
                    TabPage3.Text = .Fields("TabPage3").Value
                    ' Leaves rsLanguage on the matched row. WriteHeading and PrintCourse read
                    ' Heading and Label columns from this current row, so moving it elsewhere
                    ' changes the printed captions.
                    Exit Sub
                Else
                    .MoveNext()
                End If
            Loop
        End With


        ' Reached only when the loop ran to EOF without a match.
        modEmployee.MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub
    ''' <summary>
    ''' Pending course and document edits are written before the recordsets close. On Error Resume
    ''' Next keeps one failing Close from stopping the others or blocking the form from closing.
    ''' </summary>
    Private Sub frmUpcomingCourses_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        SaveCourse()
        SaveDocumentRec()
        rsCoursesGroups.Close()
        rsCoursesUpcoming.Close()
        rsCoursesUpcoming2.Close()
        rsCoursesUpcomingFiles.Close()
        rsCoursesUpcomingFiles2.Close()
        rsCoursesUpcomingParticipants.Close()
        rsEmployee.Close()
        rsCountry.Close()
        rsMyRec.Close()
        rsLanguage.Close()
        rsTimeDimension.Close()
    End Sub
    ''' <summary>
    ''' Adds the Dimension value of each row in the current language to cboDimension. The box is not
    ''' cleared first; it relies on the single call from Activated.
    ''' </summary>
    Private Sub LoadDimension()
        On Error Resume Next
        With rsTimeDimension
            .MoveFirst()
            Do While .EOF = False
                If .Fields("Language").Value = m_FileExt Then
                    cboDimension.Items.Add(.Fields("Dimension").Value)
                End If
                .MoveNext()
            Loop
        End With

    End Sub
    ''' <summary>
    ''' Fills two combo/list pairs in step, so index i of a combo and index i of its list refer to
    ''' the same group. cboGroup0 chooses which courses to list, and cboGroup1 shows and edits the
    ''' group of the current course.
    ''' </summary>
    Private Sub LoadGroups()
        On Error Resume Next
        If rsCoursesGroups.State <> adStateClosed Then rsCoursesGroups.Close()
        strSql = "SELECT * FROM CoursesGroups ORDER BY CourseGroupID"
        rsCoursesGroups.Open(strSql, , adOpenStatic, adLockPessimistic)
        cboGroup0.Items.Clear()
        lstGroup0.Items.Clear()
        cboGroup1.Items.Clear()
        lstGroup1.Items.Clear()

        With rsCoursesGroups
            .MoveLast()
            .MoveFirst()
            Do While .EOF = False
                If .Fields("Language").Value = m_FileExt Then
                    cboGroup0.Items.Add(.Fields("CourseGroupName").Value)
                    lstGroup0.Items.Add(CLng(.Fields("CourseGroupID").Value))
                    cboGroup1.Items.Add(.Fields("CourseGroupName").Value)
                    lstGroup1.Items.Add(CLng(.Fields("CourseGroupID").Value))
                End If
                .MoveNext()
            Loop
        End With

    End Sub
    ''' <summary>
    ''' The ID is wrapped in double quotes, so group 3 gives WHERE CLng(CoursesGroupID) ="3" ORDER
    ''' BY CourseDate. It returns False when the open fails or MoveFirst raises on an empty result,
    ''' and callers then skip loading the list.
    ''' </summary>
    Private Function SelectCourses() As Boolean 'UpcomingCourses of selected group
        Try
            If rsCoursesUpcoming.State <> adStateClosed Then rsCoursesUpcoming.Close()
            strSql = "SELECT * FROM CoursesUpcoming WHERE CLng(CoursesGroupID) ="
            strSql = strSql & Chr(34) & CLng(lstGroup0.SelectedItem) & Chr(34)
            strSql = strSql & " ORDER BY CourseDate"
            rsCoursesUpcoming.Open(strSql, , adOpenStatic, adLockPessimistic)
            rsCoursesUpcoming.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same pattern keyed by the LineCounter in List1_1, which leaves a one-row recordset;
    ''' SaveCourse's Update therefore writes into exactly that course.
    ''' </summary>
    Private Function SelectCourse() As Boolean 'Check for the selected (reduced) UpcomingCourse
        Try
            If rsCoursesUpcoming.State <> adStateClosed Then rsCoursesUpcoming.Close()
            strSql = "SELECT * FROM CoursesUpcoming WHERE CLng(LineCounter) ="
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsCoursesUpcoming.Open(strSql, , adOpenStatic, adLockPessimistic)
            rsCoursesUpcoming.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unfiltered variant used only for printing every course.
    ''' </summary>
    Private Function SelectAll() As Boolean 'All UpcomingCourses
        Try
            If rsCoursesUpcoming.State <> adStateClosed Then rsCoursesUpcoming.Close()
            strSql = "SELECT * FROM CoursesUpcoming Order By CourseDate"
            rsCoursesUpcoming.Open(strSql, , adOpenStatic, adLockPessimistic)
            rsCoursesUpcoming.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills List1, List1_1 and List2 in lockstep from the current row onward, so index i in each
    ''' names the same course; the Select functions leave the row on the first record.
    ''' </summary>
    Private Sub LoadList1()
        On Error Resume Next
        List1.Items.Clear()
        List1_1.Items.Clear()
        List2.Items.Clear()
        With rsCoursesUpcoming 'recordset is already sorted by CourseDate
            Do While .EOF = False
                List1.Items.Add(Strings.Format(.Fields("CourseDate").Value, m_strDateFormat))
                List1_1.Items.Add(CLng(.Fields("LineCounter").Value))
                List2.Items.Add(.Fields("CourseName").Value)
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Appending "" turns a DBNull into an empty string. CourseDuration and CourseCost have no such
    ''' guard, so a null there raises, the assignment is skipped under On Error Resume Next, and the
    ''' 0 from ClearFields stays.
    ''' </summary>
    Private Sub ShowCourse()
        On Error Resume Next
        With rsCoursesUpcoming
            cboGroup1.Text = .Fields("CoursesGroupName").Value
            ' Setting Text on the list selects the item whose text equals the group ID.
            lstGroup1.Text = CLng(.Fields("CoursesGroupID").Value)
            txtCourse.Text = Strings.Format(.Fields("CourseDate").Value, m_strDateFormat)
            txtName.Text = .Fields("CourseName").Value
            txtDescription.Text = .Fields("CourseDescription").Value & ""
            txtSupplier.Text = .Fields("CourseCompany").Value & ""
            txtLocation.Text = .Fields("CourseWhere").Value & ""
            txtDuration.Text = .Fields("CourseDuration").Value
            cboDimension.Text = .Fields("CourseDurationDim").Value & ""
            txtCost.Text = .Fields("CourseCost").Value
            cboCurrency.Text = .Fields("CourseCostDim").Value & ""
            ' Without a valid date the sign-up box keeps the empty text from ClearFields.
            If IsDate(.Fields("CourseLastDate").Value) Then txtSignUp.Text = Strings.Format(.Fields("CourseLastDate").Value, m_strDateFormat)
            txtPhone.Text = .Fields("CoursePhone").Value & ""
            txtFax.Text = .Fields("CourseFax").Value & ""
            txtEmail.Text = .Fields("CourseEmail").Value & ""
            txtInternet.Text = .Fields("CourseUrl").Value & ""
        End With
    End Sub
    ''' <summary>
    ''' Writes every edit control back into the current row of rsCoursesUpcoming and updates it. The
    ''' caller must have that recordset on the shown course, which SelectCourse or cmdNew_Click
    ''' arranges.
    ''' </summary>
    Private Sub SaveCourse() 'Save
        On Error Resume Next

        'When the user adds a new date, but does not click another date, the
        'date entered is not saved, because the txt.Click never happens!
        'However the date is picked up again and the OnClose trys to Update
        'the record -> mise. Therefore... check here if there is a date typed!!!

        If IsDate(txtCourse.Text) = False Then Exit Sub


        On Error Resume Next
        With rsCoursesUpcoming
            .Fields("CoursesGroupName").Value = cboGroup1.Text
            ' The group ID is taken as the text of the selected lstGroup1 item.
            .Fields("CoursesGroupID").Value = lstGroup1.Text
            .Fields("CourseDate").Value = txtCourse.Text
            .Fields("CourseName").Value = txtName.Text
            .Fields("CourseDescription").Value = txtDescription.Text
            .Fields("CourseCompany").Value = txtSupplier.Text
            .Fields("CourseWhere").Value = txtLocation.Text
            .Fields("CourseDuration").Value = txtDuration.Text
            .Fields("CourseDurationDim").Value = cboDimension.Text
            .Fields("CourseCost").Value = txtCost.Text
            .Fields("CourseCostDim").Value = cboCurrency.Text
            ' When txtSignUp holds no date the stored sign-up date is left unchanged, so emptying
            ' the box does not clear it.
            If IsDate(txtSignUp.Text) Then .Fields("CourseLastDate").Value = txtSignUp.Text
            .Fields("CoursePhone").Value = txtPhone.Text
            .Fields("CourseFax").Value = txtFax.Text
            .Fields("CourseEmail").Value = txtEmail.Text
            .Fields("CourseUrl").Value = txtInternet.Text
            .Update()

        End With
    End Sub
    ''' <summary>
    ''' Because txtCourse becomes empty, a SaveCourse run right after this returns at its IsDate
    ''' check without writing anything.
    ''' </summary>
    Private Sub ClearFields()
        cboGroup1.Text = ""
        lstGroup1.Text = 0
        txtCourse.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        txtSupplier.Text = ""
        txtLocation.Text = ""
        txtDuration.Text = 0
        cboDimension.Text = ""
        txtCost.Text = 0
        cboCurrency.Text = ""
        txtSignUp.Text = ""
        txtPhone.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtInternet.Text = ""

    End Sub
    ''' <summary>
    ''' Lists only employees whose LeftCompany is false, with the display name in cboEmployee and
    ''' the UserCounter at the same index in lstEmployee.
    ''' </summary>
    Private Sub LoadEmployee()
        Try
            If rsEmployee.State <> adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName"
            rsEmployee.Open(strSql, , adOpenStatic, adLockPessimistic)

            ' On an empty result this raises before the Clear calls, so the boxes keep their
            ' earlier contents.
            rsEmployee.MoveFirst()

            cboEmployee.Items.Clear()
            lstEmployee.Items.Clear()
            With rsEmployee

                Do While .EOF = False
                    cboEmployee.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                    lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))

                    .MoveNext()
                Loop
            End With
        Catch
            ' Errors are swallowed, and the caller gets no signal that loading failed.
            Err.Clear()
        End Try

    End Sub
    ''' <summary>
    ''' Keyed by the current row of rsCoursesUpcoming instead of a list selection, so the print
    ''' loops can fetch each course's participants while they walk all courses. It returns False
    ''' when a course has none, because MoveFirst raises.
    ''' </summary>
    Private Function SelectPrintParticipants() As Boolean
        Try
            If rsCoursesUpcomingParticipants.State <> adStateClosed Then rsCoursesUpcomingParticipants.Close()
            strSql = "SELECT * FROM CoursesUpcomingParticipants WHERE CLng(CoursesUpcomingID) ="
            strSql = strSql & Chr(34) & CLng(rsCoursesUpcoming.Fields("LineCounter").Value) & Chr(34)
            rsCoursesUpcomingParticipants.Open(strSql, , adOpenStatic, adLockPessimistic)
            rsCoursesUpcomingParticipants.MoveFirst()

            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Loads the participants of the course selected in List1_1 into List3, with each row's
    ''' LineCounter at the same index in List3_1. The lists are cleared before MoveFirst, so a
    ''' course without participants leaves them empty.
    ''' </summary>
    Private Function SelectParticipants() As Boolean
        Try
            If rsCoursesUpcomingParticipants.State <> adStateClosed Then rsCoursesUpcomingParticipants.Close()
            strSql = "SELECT * FROM CoursesUpcomingParticipants WHERE CLng(CoursesUpcomingID) ="
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsCoursesUpcomingParticipants.Open(strSql, , adOpenStatic, adLockPessimistic)
            List3.Items.Clear()
            List3_1.Items.Clear()
            rsCoursesUpcomingParticipants.MoveFirst()

            'We need to store A,B,C instead of just ABC, because the join of the tables FirstName and SurName causes
            'oblems when Employees with the same FirstName or LastName are added. Then we don't know if its A and C or
            'A and b and C that go together. With storing 3 records as A,B,C, we are doubleproof.

            With rsCoursesUpcomingParticipants 'add Participant of every Course in a different Line of the Table
                Do While .EOF = False
                    List3.Items.Add(.Fields("CoursesUpcomingParticipants").Value)
                    List3_1.Items.Add(CLng(.Fields("LineCounter").Value))
                    .MoveNext()
                Loop
            End With

            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills cboCurrency with the Currency of each country, skipping nulls and "N/A". The query
    ''' sorts by Currency, so a value shared by several countries appears once per row and the
    ''' copies sit next to each other.
    ''' </summary>
    Private Sub LoadCountry()
        On Error Resume Next
        If rsCountry.State <> adStateClosed Then rsCountry.Close()
        strSql = "SELECT * FROM Country ORDER BY Currency"
        rsCountry.Open(strSql, , adOpenStatic, adLockPessimistic)
        With rsCountry
            .MoveFirst()
            Do While .EOF = False
                If IsDBNull(.Fields("Currency").Value) = False Then
                    If .Fields("Currency").Value <> "N/A" Then
                        cboCurrency.Items.Add(.Fields("Currency").Value)
                    End If
                End If
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Leaves rsCoursesUpcomingFiles holding every document of the selected course, positioned on
    ''' the first one. cmdShow_Click and SaveDocumentRec act on that current row until List4 picks a
    ''' document.
    ''' </summary>
    Private Function SelectDocuments() As Boolean
        Try
            If rsCoursesUpcomingFiles.State <> adStateClosed Then rsCoursesUpcomingFiles.Close()
            strSql = "SELECT * FROM CoursesUpcomingFiles WHERE CLng(CoursesUpcomingID) ="
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsCoursesUpcomingFiles.Open(strSql, , adOpenStatic, adLockPessimistic)
            List4.Items.Clear()
            List4_1.Items.Clear()
            rsCoursesUpcomingFiles.MoveFirst()
            With rsCoursesUpcomingFiles
                Do While .EOF = False
                    List4.Items.Add(.Fields("CoursesUpcomingFileName").Value)
                    List4_1.Items.Add(CLng(.Fields("LineCounter").Value))
                    .MoveNext()
                Loop
            End With

            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Each recordset starts on a whole table over m_ConEmployee, except rsLanguage, which reads
    ''' the table named after this form from m_ConLanguage. rsMyRec stays on its first row, and the
    ''' print routines read the company details from it.
    ''' </summary>
    Private Sub frmUpcomingCourses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            rsCoursesUpcoming = New ADODB.Recordset
            rsCoursesUpcoming.Open("CoursesUpcoming", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsCoursesUpcoming2 = New ADODB.Recordset
            rsCoursesUpcoming2.Open("CoursesUpcoming", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsCoursesUpcomingFiles = New ADODB.Recordset
            rsCoursesUpcomingFiles.Open("CoursesUpcomingFiles", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsCoursesUpcomingFiles2 = New ADODB.Recordset
            rsCoursesUpcomingFiles2.Open("CoursesUpcomingFiles", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsCoursesUpcomingParticipants = New ADODB.Recordset
            rsCoursesUpcomingParticipants.Open("CoursesUpcomingParticipants", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsCoursesGroups = New ADODB.Recordset
            rsCoursesGroups.Open("CoursesGroups", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsCountry = New ADODB.Recordset
            rsCountry.Open("Country", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmUpcomingCourses", m_ConLanguage, adOpenStatic, adLockPessimistic)

            rsTimeDimension = New ADODB.Recordset
            rsTimeDimension.Open("TimeDimension", m_ConEmployee, adOpenStatic, adLockPessimistic)

            ' Reached only when every Open succeeded; otherwise the Catch closes the form and
            ' Activated never populates it.
            boolFirst = True


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

#Region " Document Handling "
    ''' <summary>
    ''' Loads the chosen file as binary into a document row of the selected course and stores its
    ''' extension as the document type.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Try
            Dim strFileName As String
            Dim strFilenameShort As String
            With CMD1
                .FileName = ""
                .Title = "Load Document from disk"
                .FilterIndex = 1
                .ShowDialog()
                ' A cancelled dialog leaves the empty FileName set above, so nothing happens.
                If Len(.FileName) Then
                    strFileName = ""
                    ' The extension is derived from the last four characters: "report.docx" keeps
                    ' "docx", while "plan.pdf" yields ".pdf", whose leading dot triggers the
                    ' three-character cut to "pdf".
                    strFileName = Strings.Right(.FileName, 4)
                    strFilenameShort = Strings.Left(strFileName, 1)
                    If strFilenameShort = "." Then strFileName = Strings.Right(.FileName, 3)
                    m_myStm = New ADODB.Stream   'open ADO stream
                    m_myStm.Type = ADODB.StreamTypeEnum.adTypeBinary
                    m_myStm.Open()
                    m_myStm.LoadFromFile(.FileName)
                    ' Writes into the current row of rsCoursesUpcomingFiles, which is the document
                    ' SelectDocument loaded; with none chosen in List4, a new document of the course.
                    With rsCoursesUpcomingFiles
                        ' A new row is keyed to the course selected in List1_1 and named after the
                        ' file when no name has been typed.
                        If List4.SelectedIndex = -1 Then
                            If Len(txtDocumentName.Text) = 0 Then txtDocumentName.Text = System.IO.Path.GetFileName(CMD1.FileName)
                            .AddNew()
                            .Fields("CoursesUpcomingID").Value = CLng(List1_1.SelectedItem)
                            .Fields("CoursesUpcomingFileName").Value = txtDocumentName.Text
                        End If
                        ' Read with no count returns the whole binary stream as a byte array for
                        ' the field.
                        .Fields("CoursesUpcomingFile").Value = m_myStm.Read()
                        .Fields("CoursesUpcomingFileDocType").Value = strFileName
                        .Update()
                        ' Only a new row adds to List4; replacing an existing document's content
                        ' keeps its list entry.
                        If List4.SelectedIndex = -1 Then
                            List4.Items.Add(txtDocumentName.Text)
                            List4_1.Items.Add(CLng(.Fields("LineCounter").Value))
                        End If
                    End With
                    cmdShow.Enabled = True
                End If
            End With

        Catch
            Beep()
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Read From File")
            Err.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current document's bytes to a fixed temp file and hands it to the shell.
    ''' </summary>
    Private Sub cmdShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        On Error Resume Next
        If IsDBNull(rsCoursesUpcomingFiles.Fields("CoursesUpcomingFile").Value) Then Exit Sub
        Dim strDocType As String
        Dim strFullFilename As String
        ' A row without a type is treated as "doc", and that default is stored back into the row.
        If IsDBNull(rsCoursesUpcomingFiles.Fields("CoursesUpcomingFileDocType").Value) = False Then
            strDocType = rsCoursesUpcomingFiles.Fields("CoursesUpcomingFileDocType").Value
        Else
            strDocType = "doc"
            rsCoursesUpcomingFiles.Fields("CoursesUpcomingFileDocType").Value = strDocType
            rsCoursesUpcomingFiles.Update()
        End If
        ' For type "pdf" this gives m_Path & "\TempFile.pdf"; each document of the same type
        ' reuses that name.
        strFullFilename = m_Path & "\TempFile." & strDocType
        m_myStm = New ADODB.Stream   'open ADO stream
        m_myStm.Type = ADODB.StreamTypeEnum.adTypeBinary
        m_myStm.Open()
        m_myStm.Write(rsCoursesUpcomingFiles.Fields("CoursesUpcomingFile").Value)
        ' Option 2 makes SaveToFile overwrite an existing file.
        m_myStm.SaveToFile(strFullFilename, 2)
        m_myStm.Close()
        m_myStm = Nothing
        'the associated program opens according to the docType
        Dim p As New System.Diagnostics.Process
        p.StartInfo.FileName = strFullFilename
        p.Start()
    End Sub
#End Region

#Region " CourseDescription "
    ''' <summary>
    ''' The order matters: the current course and document are saved while their recordsets still
    ''' sit on them, then the form is cleared so no later SaveCourse writes the old values into
    ''' another row. The index copy lets SelectCourses read the ID that matches the chosen group
    ''' name.
    ''' </summary>
    Private Sub cboGroup0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup0.SelectedIndexChanged
        SaveCourse()
        ClearFields()
        SaveDocumentRec()
        lstGroup0.SelectedIndex = cboGroup0.SelectedIndex
        List1.Items.Clear()
        List1_1.Items.Clear()
        List2.Items.Clear()
        If SelectCourses() = True Then LoadList1()
    End Sub

    ''' <summary>
    ''' Saves happen before the Select calls reopen rsCoursesUpcoming and rsCoursesUpcomingFiles,
    ''' because afterwards those recordsets sit on the newly chosen course. The parallel lists are
    ''' synced to the same index so SelectCourse reads the matching LineCounter.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        SaveCourse()
        ClearFields()
        SaveDocumentRec()
        ClearDocFields()
        List1_1.SelectedIndex = List1.SelectedIndex
        List2.SelectedIndex = List1.SelectedIndex
        If SelectCourse() = True Then ShowCourse()
        SelectDocuments()
        SelectParticipants()
    End Sub
    ''' <summary>
    ''' A bare address gets the "mailto:" prefix, so the shell opens the mail client; text that
    ''' already starts with it in any letter case is passed as is.
    ''' </summary>
    Private Sub cmdMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMail.Click
        If Len(txtEmail.Text) = 0 Then Exit Sub
        Dim p As New System.Diagnostics.Process
        Dim strMail As String = Trim(txtEmail.Text)
        If Not strMail.StartsWith("mailto:", StringComparison.OrdinalIgnoreCase) Then strMail = "mailto:" & strMail
        p.StartInfo.FileName = strMail
        p.Start()

    End Sub

    ''' <summary>
    ''' The trimmed text goes to the shell, which opens a web address in the default browser.
    ''' </summary>
    Private Sub cmdInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInternet.Click
        If Len(txtInternet.Text) = 0 Then Exit Sub
        Dim p As New System.Diagnostics.Process
        p.StartInfo.FileName = Trim(txtInternet.Text)
        p.Start()

    End Sub
    ''' <summary>
    ''' Saves the shown course, then appends a row to whatever rsCoursesUpcoming currently holds.
    ''' The row gets the group chosen in cboGroup0, today's date and the name "?????".
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        SaveCourse()
        With rsCoursesUpcoming
            .AddNew()
            .Fields("CoursesGroupID").Value = CLng(lstGroup0.SelectedItem)
            .Fields("CoursesGroupName").Value = cboGroup0.Text
            .Fields("CourseDate").Value = Strings.Format(Now, m_strDateFormat)
            .Fields("CourseName").Value = "?????"
            .Update()
            ' After MoveLast the new row is current; its LineCounter goes into List1_1 and the
            ' next SaveCourse writes the user's edits into it.
            .MoveLast()
            List1.Items.Add(Strings.Format(Now, m_strDateFormat))
            List1_1.Items.Add(CLng(.Fields("LineCounter").Value))
            List2.Items.Add("?????")
        End With
        ' The edit controls are filled by hand, because no list selection is made for the new
        ' course.
        cboGroup1.Text = cboGroup0.Text
        lstGroup1.Text = lstGroup0.Text
        txtCourse.Text = Strings.Format(Now, m_strDateFormat)
        txtName.Text = "?????"
        txtCourse.Focus()
    End Sub
    ''' <summary>
    ''' Removes the current row of rsCoursesUpcoming, which SelectCourse set to the course selected
    ''' in List1, and then removes the same index from all three parallel lists. vbDefaultButton2
    ''' makes No the default answer. The course's documents and participants are not touched here.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim msg, Mszeile, InhaltAktuell, Titelzeile
        Mszeile = vbYesNo + vbQuestion + vbDefaultButton2
        Titelzeile = "Delete Record"

        msg = "Do you really want to delete this comming Course ?"

        InhaltAktuell = MsgBox(msg, Mszeile, Titelzeile)
        If InhaltAktuell = vbYes Then
            Dim intIndex As Integer = List1.SelectedIndex
            rsCoursesUpcoming.Delete()
            List1.Items.RemoveAt(intIndex)
            List1_1.Items.RemoveAt(intIndex)
            List2.Items.RemoveAt(intIndex)
        End If
    End Sub
#End Region

#Region " Course Documents "
    ''' <summary>
    ''' The previous document's edits are saved before SelectDocument reopens the recordset on the
    ''' newly chosen row.
    ''' </summary>
    Private Sub List4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List4.SelectedIndexChanged
        If List4.Items.Count = -1 Then Exit Sub
        SaveDocumentRec()
        ClearDocFields()
        List4_1.SelectedIndex = List4.SelectedIndex
        If SelectDocument() = True Then
            ShowDocumentRec()
        End If
    End Sub
    ''' <summary>
    ''' Narrows rsCoursesUpcomingFiles to the single document whose LineCounter is selected in
    ''' List4_1.
    ''' </summary>
    Private Function SelectDocument() As Boolean 'Check for the selected (reduced) Document
        Try
            If rsCoursesUpcomingFiles.State <> adStateClosed Then rsCoursesUpcomingFiles.Close()
            strSql = "SELECT * FROM CoursesUpcomingFiles WHERE CLng(LineCounter) ="
            strSql = strSql & Chr(34) & CLng(List4_1.SelectedItem) & Chr(34)
            rsCoursesUpcomingFiles.Open(strSql, , adOpenStatic, adLockPessimistic)
            rsCoursesUpcomingFiles.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' A null description shows as empty text through the appended "".
    ''' </summary>
    Private Sub ShowDocumentRec()
        With rsCoursesUpcomingFiles
            txtDocumentName.Text = .Fields("CoursesUpcomingFileName").Value
            txtDocumentDescrip.Text = .Fields("CoursesUpcomingFileDescription").Value & ""
        End With
        cmdShow.Enabled = True
    End Sub
    ''' <summary>
    ''' Does nothing while the name box is empty, so the empty text left by ClearDocFields never
    ''' overwrites a row.
    ''' </summary>
    Private Sub SaveDocumentRec() 'Save
        If Len(txtDocumentName.Text) = 0 Then Exit Sub
        With rsCoursesUpcomingFiles
            .Fields("CoursesUpcomingFileName").Value = txtDocumentName.Text
            .Fields("CoursesUpcomingFileDescription").Value = txtDocumentDescrip.Text
            .Update()
        End With
    End Sub
    Private Sub ClearDocFields()
        txtDocumentName.Text = ""
        txtDocumentDescrip.Text = ""
    End Sub
#End Region

#Region " Print Courses "
    ''' <summary>
    ''' Fills the Word table that WriteHeading created, one row per course of the currently opened
    ''' rsCoursesUpcoming. Cells 1 to 7 follow the caption order of oTable1.
    ''' </summary>
    Private Sub WriteCourse()
        Dim strParticipants As String
        On Error Resume Next
        WriteHeading()
        intLine = 1
        With rsCoursesUpcoming
            .MoveFirst()
            Do While .EOF = False
                oTable2.Cell(intLine, 1).Range.Text = Strings.Format(.Fields("CourseDate").Value, m_strDateFormat)
                oTable2.Cell(intLine, 2).Range.Text = .Fields("CourseName").Value
                oTable2.Cell(intLine, 3).Range.Text = .Fields("CourseCompany").Value & ""
                oTable2.Cell(intLine, 4).Range.Text = (.Fields("CourseDuration").Value & " " & .Fields("CourseDurationDim").Value) & ""
                If IsDate(.Fields("CourseLastDate").Value) Then oTable2.Cell(intLine, 5).Range.Text = Strings.Format(.Fields("CourseLastDate").Value, m_strDateFormat)
                ' Format rounds to whole units with thousands separators, so 12345.6 becomes
                ' "12,346" followed by the currency code.
                oTable2.Cell(intLine, 6).Range.Text = (Strings.Format(.Fields("CourseCost").Value, "###,##0") & " " & .Fields("CourseCostDim").Value) & ""

                ' This reopens rsCoursesUpcomingParticipants for each course; the participants are
                ' joined with CR LF, so each name gets its own line inside cell 7.
                If SelectPrintParticipants() Then
                    strParticipants = ""
                    With rsCoursesUpcomingParticipants
                        .MoveFirst()
                        Do While .EOF = False
                            strParticipants = strParticipants & rsCoursesUpcomingParticipants.Fields("CoursesUpcomingParticipants").Value & Chr(13) & Chr(10)
                            .MoveNext()
                        Loop
                    End With
                    oTable2.Cell(intLine, 7).Range.Text = strParticipants
                End If

                intLine = intLine + 1
                .MoveNext()
            Loop
        End With

        ' Only the reference is dropped; Word stays open and visible with the finished document.
        m_wdApp = Nothing
    End Sub
    ''' <summary>
    ''' Starts a visible Word instance with a new landscape document. In the page header it writes
    ''' the right-aligned logo, the company address from rsMyRec, the translated heading and the
    ''' one-row caption table. It then returns to the body and adds oTable2 with one row per course.
    ''' </summary>
    Private Sub WriteHeading()
        On Error Resume Next

        m_wdApp = CreateObject("word.application", "")
        Dim oDoc As Word.Document
        With m_wdApp
            .Application.Visible = True
            .Application.Text("Future Courses")
            oDoc = .Documents.Add()
            With .ActiveWindow.ActivePane.View
                .Type = Word.WdViewType.wdPrintView
            End With
            .ActiveDocument.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
            With .ActiveWindow.ActivePane.View
                .SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            End With
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight

            'Picture of Company
            If IsDBNull(rsMyRec.Fields("Picture").Value) = False Then
                abBytes = rsMyRec.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                curPicture = New Bitmap(Image.FromStream(memStream))
                Picture1.Image = curPicture
                modEmployee.StretchSourcePictureFromPicture(curPicture, Picture1)

                ' The logo is passed through the clipboard, which replaces whatever the user had
                ' copied there.
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Picture1.Image)
                .Selection.Paste()
            End If

            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Company").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Adress1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value)
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
            .Selection.TypeText(rsLanguage.Fields("Heading").Value)
            Range = oDoc.Paragraphs.Add().Range
            '-----------------------------------------------
            'Heading of Table with TextBox Headings
            '-----------------------------------------------
            oTable1 = Range.Tables.Add(.Selection.Range, 1, 7)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            .ActiveWindow.Selection.Font.Size = 8
            ' The captions reuse the form's label texts from the current rsLanguage row, in the
            ' same order WriteCourse writes cells 1 to 7.
            oTable1.Cell(1, 1).Range.Text = rsLanguage.Fields("Label1").Value
            oTable1.Cell(1, 2).Range.Text = rsLanguage.Fields("Label2").Value
            oTable1.Cell(1, 3).Range.Text = rsLanguage.Fields("Label7").Value 'Company statt Supplier
            oTable1.Cell(1, 4).Range.Text = rsLanguage.Fields("Label9").Value
            oTable1.Cell(1, 5).Range.Text = rsLanguage.Fields("Label11").Value
            oTable1.Cell(1, 6).Range.Text = rsLanguage.Fields("Label10").Value
            oTable1.Cell(1, 7).Range.Text = rsLanguage.Fields("Label18").Value
            If .Selection.HeaderFooter.IsHeader Then 'In Header/Footer?
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageFooter 'To Footer
            Else
                .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader 'To Header
            End If

            '---------------------------------
            'data in table below
            '---------------------------------
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
            ' The row count must equal the number of courses WriteCourse walks, because intLine
            ' advances once per course starting at 1.
            oTable2 = Range.Tables.Add(.Selection.Range, rsCoursesUpcoming.RecordCount, 7)

        End With
    End Sub
    ''' <summary>
    ''' Only reveals the Frame5 options; printing starts from cmdStartPrint.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Frame5.Visible = True
    End Sub

    ''' <summary>
    ''' radBut1 picks all courses and radBut2 the courses of the chosen group; chk1 sends them to
    ''' the print preview, otherwise they go to a Word table. For example, radBut2 with chk1 cleared
    ''' runs SelectCourses and then WriteCourse.
    ''' </summary>
    Private Sub cmdStartPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartPrint.Click

        If radBut1.Checked = True Then
            If chk1.Checked = True Then
                SelectAll()
                PrintPreview()
            Else
                SelectAll()
                WriteCourse()
            End If
        Else
            If chk1.Checked = True Then
                SelectCourses()
                PrintPreview()
            Else
                SelectCourses()
                WriteCourse()
            End If
        End If
        ' Back on the shown course, so that SaveCourse writes it into its own row.
        SelectCourse()
        Frame5.Visible = False
    End Sub
    ''' <summary>
    ''' The print dialog picks the printer for mPD. After OK the page is set to landscape and the
    ''' preview renders it, which raises the BeginPrint and PrintPage events handled below.
    ''' </summary>
    Private Sub PrintPreview()

        Dim PD As New System.Windows.Forms.PrintDialog
        With PD
            .Document = mPD
            .AllowPrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .ShowHelp = False
            .ShowNetwork = True
        End With

        If PD.ShowDialog() = DialogResult.OK Then

            With mPD
                .DefaultPageSettings.Landscape = True
            End With

            Dim dlg As New System.Windows.Forms.PrintPreviewDialog
            With dlg
                .WindowState = FormWindowState.Maximized
                .Document = mPD
                .ShowDialog()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Runs once per page. It prints the address block and column captions, then the courses from
    ''' the current row of rsCoursesUpcoming. Because that position carries over between calls, each
    ''' page continues where the previous one stopped.
    ''' </summary>
    Private Sub PrintCourse()
        On Error Resume Next
        With cPrint
            .pPrint("", -1, False)
            .FontBold = True
            .pRightJust(rsMyRec.Fields("Company").Value, .PageWidth - 30, False)
            .pRightJust(rsMyRec.Fields("Adress1").Value, .PageWidth - 30, False)
            .pRightJust(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value, .PageWidth - 30, False)
            .FontBold = False
            .pPrint("", -1, False)
            .pLine(30, .PageWidth - 30, 1, True)
            ' The caption offsets match the row offsets below. Duration and cost are
            ' right-justified at 570 and 826, so they end before the next column's caption.
            .pPrint(rsLanguage.Fields("Label1").Value, 30, True)
            .pPrint(rsLanguage.Fields("Label2").Value, 110, True)
            .pPrint(rsLanguage.Fields("Label7").Value, 354, True)
            .pPrint(rsLanguage.Fields("Label9").Value, 492, True)
            .pPrint(rsLanguage.Fields("Label11").Value, 602, True)
            .pPrint(rsLanguage.Fields("Label10").Value, 755, True)
            .pPrint(rsLanguage.Fields("Label18").Value, 866, False)
            .pLine(30, .PageWidth - 30, 1, True)
            .pPrint("", -1, False)
        End With

        With rsCoursesUpcoming
            Do While .EOF = False
                cPrint.pPrint(Strings.Format(.Fields("CourseDate").Value, m_strDateFormat), 30, True)
                cPrint.pPrint(.Fields("CourseName").Value, 110, True)
                cPrint.pPrint(.Fields("CourseCompany").Value & "", 354, True)
                cPrint.pRightJust((.Fields("CourseDuration").Value & " " & .Fields("CourseDurationDim").Value) & "", 570, True)
                If IsDate(.Fields("CourseLastDate").Value) Then cPrint.pPrint(Strings.Format(.Fields("CourseLastDate").Value, m_strDateFormat), 602, True)
                cPrint.pRightJust((Strings.Format(.Fields("CourseCost").Value, "###,##0") & " " & .Fields("CourseCostDim").Value) & "", 826, True)
                ' Every participant is printed at 866; a course with none gets an empty entry
                ' there, so each course ends with a call at that column.
                If SelectPrintParticipants() Then 'Participants list in the last column
                    With rsCoursesUpcomingParticipants
                        .MoveFirst()
                        cPrint.pPrint(rsCoursesUpcomingParticipants.Fields("CoursesUpcomingParticipants").Value, 866, False)
                        .MoveNext()
                        Do While .EOF = False
                            cPrint.pPrint(rsCoursesUpcomingParticipants.Fields("CoursesUpcomingParticipants").Value, 866, False)
                            .MoveNext()

                        Loop
                    End With
                Else
                    cPrint.pPrint("", 866, False)
                End If

                ' When the page is full, the footer and page break are issued, the row just
                ' printed is skipped, and the loop stops; the next PrintPage call resumes with the
                ' following course.
                If cPrint.pEndOfPage(0) Then
                    cPrint.pFooter("")
                    cPrint.pNewPage()
                    .MoveNext()
                    Exit Do
                End If
                .MoveNext()
            Loop

            ' After the last page, MoveFirst rewinds the recordset, so printing again from the
            ' preview starts with the first course.
            If cPrint.HasMorePages = False Then
                cPrint.pFooter("")
                cPrint.pEndDoc()
                .MoveFirst()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Called once per print run, before the first PrintPage.
    ''' </summary>
    Private Sub mPD_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles mPD.BeginPrint
        cPrint.pStartDoc()

    End Sub
    ''' <summary>
    ''' Hands the page's graphics arguments to cPrint before PrintCourse draws on it.
    ''' </summary>
    Private Sub mPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles mPD.PrintPage
        cPrint.PrintPage = e
        PrintCourse()
    End Sub
    ''' <summary>
    ''' Keeps chk1 and chk2 opposite. Checking chk1 clears chk2, whose handler then sets chk1 to
    ''' True; chk1 is already True, so no further event fires and the chain stops.
    ''' </summary>
    Private Sub chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged
        If chk1.Checked = True Then chk2.Checked = False Else chk2.Checked = True
    End Sub
    Private Sub chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged
        If chk2.Checked = True Then chk1.Checked = False Else chk1.Checked = True
    End Sub

    ''' <summary>
    ''' Same mirrored pairing for the two radio buttons.
    ''' </summary>
    Private Sub radBut1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBut1.CheckedChanged
        If radBut1.Checked = True Then radBut2.Checked = False Else radBut2.Checked = True
    End Sub
    Private Sub radBut2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBut2.CheckedChanged
        If radBut2.Checked = True Then radBut1.Checked = False Else radBut1.Checked = True
    End Sub
#End Region

#Region " Course Participants "
    Private Sub cmdAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddEmployee.Click
        ' The course ID comes from the List1_1 selection and the employee ID from lstEmployee.
        ' Nothing checks for an existing enrolment, so adding the same employee twice stores two
        ' rows. With no employee chosen nothing is added.
        If Len(lstEmployee.Text) = 0 Then Exit Sub
        With rsCoursesUpcomingParticipants
            .AddNew()
            .Fields("CoursesUpcomingID").Value = CLng(List1_1.SelectedItem)
            .Fields("CoursesUpcomingParticipants").Value = cboEmployee.Text
            ' lstEmployee sits on the index cboEmployee chose, so its text is that employee's
            ' UserCounter.
            .Fields("CoursesUpcomingParticipantsID").Value = CLng(lstEmployee.Text)
            .Update()

        End With
        List3.Items.Add(cboEmployee.Text)
        ' Reads the LineCounter of the row just saved, so a later delete can find this
        ' participant.
        List3_1.Items.Add(CLng(rsCoursesUpcomingParticipants.Fields("LineCounter").Value))

    End Sub
    ''' <summary>
    ''' Keeps the ID list on the same index as the chosen name.
    ''' </summary>
    Private Sub cboEmployee_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged
        lstEmployee.SelectedIndex = cboEmployee.SelectedIndex
    End Sub
    ''' <summary>
    ''' Removes the current row of rsCoursesUpcomingFiles, which SelectDocument set to the document
    ''' selected in List4, and drops that index from both parallel lists.
    ''' </summary>
    Private Sub cmdDeleteDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteDocument.Click
        On Error Resume Next
        Dim msg, Mszeile, InhaltAktuell, Titelzeile
        Mszeile = vbYesNo + vbQuestion + vbDefaultButton2
        Titelzeile = "Delete Record"

        msg = "Do you really want to delete this Course document ?"



        InhaltAktuell = MsgBox(msg, Mszeile, Titelzeile)
        If InhaltAktuell = vbYes Then
            Dim intIndex As Integer = List4.SelectedIndex
            rsCoursesUpcomingFiles.Delete()
            List4.Items.RemoveAt(intIndex)
            List4_1.Items.RemoveAt(intIndex)
            ClearDocFields()
        End If

    End Sub
    ''' <summary>
    ''' rsCoursesUpcomingParticipants holds every participant of the course, so the row is located
    ''' by its LineCounter instead of being taken as the current row. Find searches forward from the
    ''' current row, which is why MoveFirst comes first; for key 57 the criterion reads "LineCounter
    ''' = 57".
    ''' </summary>
    Private Sub cmdDelteParticipants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelteParticipants.Click
        On Error Resume Next
        Dim msg, Mszeile, InhaltAktuell, Titelzeile
        Mszeile = vbYesNo + vbQuestion + vbDefaultButton2
        Titelzeile = "Delete Record"

        msg = "Do you really want to delete this Course participant ?"


        InhaltAktuell = MsgBox(msg, Mszeile, Titelzeile)
        If InhaltAktuell = vbYes Then
            Dim intIndex As Integer = List3.SelectedIndex
            rsCoursesUpcomingParticipants.MoveFirst()
            rsCoursesUpcomingParticipants.Find("LineCounter = " & List3_1.SelectedItem)
            rsCoursesUpcomingParticipants.Delete()
            List3.Items.RemoveAt(intIndex)
            List3_1.Items.RemoveAt(intIndex)
        End If
    End Sub
    ''' <summary>
    ''' Keeps List3_1 on the same index, so the delete reads the matching LineCounter.
    ''' </summary>
    Private Sub List3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List3.SelectedIndexChanged
        List3_1.SelectedIndex = List3.SelectedIndex
    End Sub
#End Region

    ''' <summary>
    ''' Swaps the date text box for the picker; the chosen date only returns to txtCourse when the
    ''' picker closes.
    ''' </summary>
    Private Sub txtCourse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCourse.Click
        txtCourse.Visible = False
        dateCourse.Visible = True
    End Sub
    ''' <summary>
    ''' Writes the picked date in m_strDateFormat, so IsDate in SaveCourse accepts it, and shows the
    ''' text box again.
    ''' </summary>
    Private Sub dateCourse_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateCourse.CloseUp
        txtCourse.Text = Strings.Format(dateCourse.Value, m_strDateFormat)
        txtCourse.Visible = True
        dateCourse.Visible = False
    End Sub
End Class
