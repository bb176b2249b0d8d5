' Part of an employee form that translates its captions and grid headers from language recordsets,
' shows the employee photo and signature stored as bytes, and fills lookup lists from database
' tables. Most loaders follow one pattern: they clear a combo box and a parallel list, reopen a
' shared recordset with SQL built in the shared strSql field, and add each row's display text to
' the combo and its key to the list. Because of this, an item's index in the combo finds its key
' at the same index in the list. LoadList1 fills List1 and List1_1 the same way from rsEmployee,
' and SelectEmployee reopens rsEmployee for the key selected in List1_1.
Imports ADODB
Imports System.IO
Imports System.DateTime
Imports VB = Microsoft.VisualBasic
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks rsLanguage2 from its first row until it finds the row whose Language field equals
    ''' m_FileExt, then copies that row's header texts onto the benefits, grievance, job history,
    ''' training, education and medical grid columns.
    ''' </summary>
    Private Sub ReadGridText()

        With rsLanguage2

            .MoveFirst()

            Do While Not .EOF

                ' Only the first row that matches is used. Any later rows for the same language
                ' are never read.
                If .Fields("Language").Value = m_FileExt Then

                    ' Each grid's field names are numbered by column position, starting at 0. A
                    ' new column needs a matching field in the language table and a line here.
                    Benefit.HeaderText = .Fields("GridBenefitsColn0").Value
                    Start.HeaderText = .Fields("GridBenefitsColn1").Value
                    EndDate.HeaderText = .Fields("GridBenefitsColn2").Value
                    Quant.HeaderText = .Fields("GridBenefitsColn3").Value
                    Value.HeaderText = .Fields("GridBenefitsColn4").Value
                    Currency.HeaderText = .Fields("GridBenefitsColn5").Value
                    Notes.HeaderText = .Fields("GridBenefitsColn6").Value

                    GrivDate.HeaderText = .Fields("GridGrievanceColn0").Value
                    Details.HeaderText = .Fields("GridGrievanceColn1").Value
                    ActionStart.HeaderText = .Fields("GridGrievanceColn2").Value
                    ActionEnd.HeaderText = .Fields("GridGrievanceColn3").Value
                    ActionDes.HeaderText = .Fields("GridGrievanceColn4").Value
                    FollowUp.HeaderText = .Fields("GridGrievanceColn5").Value
                    GrieClosed.HeaderText = .Fields("GridGrievanceColn6").Value
                    Column11.HeaderText = .Fields("GridGrievanceColn7").Value
                    Column14.HeaderText = .Fields("GridGrievanceColn8").Value
                    Column12.HeaderText = .Fields("GridGrievanceColn9").Value
                    Column13.HeaderText = .Fields("GridGrievanceColn10").Value
                    Column15.HeaderText = .Fields("GridGrievanceColn11").Value
                    CaseOfficer.HeaderText = .Fields("GridGrievanceColn12").Value
                    Column16.HeaderText = .Fields("GridGrievanceColn13").Value
                    Column17.HeaderText = .Fields("GridGrievanceColn14").Value

                    DataGridViewTextBoxColumn2.HeaderText = .Fields("GridJobbHistoryColn0").Value
                    DataGridViewTextBoxColumn3.HeaderText = .Fields("GridJobbHistoryColn1").Value
                    DataGridViewTextBoxColumn4.HeaderText = .Fields("GridJobbHistoryColn2").Value
                    DataGridViewTextBoxColumn5.HeaderText = .Fields("GridJobbHistoryColn3").Value
                    DataGridViewTextBoxColumn7.HeaderText = .Fields("GridJobbHistoryColn4").Value
                    Column2.HeaderText = .Fields("GridJobbHistoryColn5").Value
                    DataGridViewTextBoxColumn8.HeaderText = .Fields("GridJobbHistoryColn6").Value
                    DataGridViewTextBoxColumn6.HeaderText = .Fields("GridJobbHistoryColn7").Value
                    Column1.HeaderText = .Fields("GridJobbHistoryColn8").Value

                    DataGridViewTextBoxColumn12.HeaderText = .Fields("GridTrainingColn0").Value
                    DataGridViewTextBoxColumn13.HeaderText = .Fields("GridTrainingColn1").Value
                    DataGridViewComboBoxColumn1.HeaderText = .Fields("GridTrainingColn2").Value
                    Column18.HeaderText = .Fields("GridTrainingColn3").Value
                    DataGridViewTextBoxColumn14.HeaderText = .Fields("GridTrainingColn4").Value
                    DataGridViewTextBoxColumn15.HeaderText = .Fields("GridTrainingColn5").Value
                    DataGridViewTextBoxColumn16.HeaderText = .Fields("GridTrainingColn6").Value
                    DataGridViewTextBoxColumn17.HeaderText = .Fields("GridTrainingColn7").Value
                    Column19.HeaderText = .Fields("GridTrainingColn8").Value
                    Column3.HeaderText = .Fields("GridTrainingColn9").Value
                    Column6.HeaderText = .Fields("GridTrainingColn10").Value
                    Column7.HeaderText = .Fields("GridTrainingColn11").Value
                    Column8.HeaderText = .Fields("GridTrainingColn12").Value
                    Column9.HeaderText = .Fields("GridTrainingColn13").Value
                    Column10.HeaderText = .Fields("GridTrainingColn14").Value
                    Column5.HeaderText = .Fields("GridTrainingColn15").Value
                    Column4.HeaderText = .Fields("GridTrainingColn16").Value

                    DataGridViewTextBoxColumn19.HeaderText = .Fields("GridEducationColn0").Value
                    DataGridViewTextBoxColumn20.HeaderText = .Fields("GridEducationColn1").Value
                    DataGridViewTextBoxColumn21.HeaderText = .Fields("GridEducationColn2").Value
                    Column20.HeaderText = .Fields("GridEducationColn3").Value
                    DataGridViewTextBoxColumn22.HeaderText = .Fields("GridEducationColn4").Value
                    DataGridViewTextBoxColumn23.HeaderText = .Fields("GridEducationColn5").Value

                    DataGridViewTextBoxColumn27.HeaderText = .Fields("GridMedicalColn0").Value
                    DataGridViewTextBoxColumn28.HeaderText = .Fields("GridMedicalColn1").Value
                    DataGridViewTextBoxColumn29.HeaderText = .Fields("GridMedicalColn2").Value

                    ' Returning here leaves rsLanguage2 on the matching row and skips the call
                    ' below, so MakeNewRecordset runs only when the scan reaches EOF without a
                    ' match.
                    Exit Sub

                Else

                    .MoveNext()

                End If

            Loop

        End With

        ' Reached only after every row of rsLanguage2 has failed to match m_FileExt.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub

    ''' <summary>
    ''' Copies captions from the current row of rsLanguage, so that recordset must already be on the
    ''' row for the wanted language. Each field's name is the same as the control it labels.
    ''' </summary>
    Private Sub ReadCompText()
        ' An error on one assignment, such as a missing field or a Null value, leaves that
        ' control's text as it was, and the method goes on to the next line.
        On Error Resume Next
        With rsLanguage
            Frame1.Text = .Fields("Frame1").Value
            Frame2.Text = .Fields("Frame2").Value
            Frame3.Text = .Fields("Frame3").Value
            Frame4.Text = .Fields("Frame4").Value
            Frame5.Text = .Fields("Frame5").Value
            Frame6.Text = .Fields("Frame6").Value
            Frame8.Text = .Fields("Frame8").Value
            Frame9.Text = .Fields("Frame9").Value
            Frame10.Text = .Fields("Frame10").Value
            Frame11.Text = .Fields("Frame11").Value
            Frame23.Text = .Fields("Frame23").Value
            rdoSexFemale.Text = .Fields("rdoSexFemale").Value
            rdoSexMale.Text = .Fields("rdoSexMale").Value
            CheckBox1.Text = .Fields("CheckBox1").Value
            CheckBox2.Text = .Fields("CheckBox2").Value
            CheckBox3.Text = .Fields("CheckBox3").Value
            CheckBox4.Text = .Fields("CheckBox4").Value
            cmdDokuments.Text = .Fields("cmdDokuments").Value
            cmdUpdateHolidays.Text = .Fields("cmdUpdateHolidays").Value
            cmdCalcTimeBal.Text = .Fields("cmdCalcTimeBal").Value
            cmdLoadBenefits.Text = .Fields("cmdLoadBenefits").Value
            cmdUpdateBenefits.Text = .Fields("cmdUpdateBenefits").Value
            cmdLoadGrievance.Text = .Fields("cmdLoadGrievance").Value
            cmdEditGrievance.Text = .Fields("cmdEditGrievance").Value
            cmdShowJobHistory.Text = .Fields("cmdShowJobHistory").Value
            cmdEditJobHistory.Text = .Fields("cmdEditJobHistory").Value
            cmdShowTraining.Text = .Fields("cmdShowTraining").Value
            cmdEditTraining.Text = .Fields("cmdEditTraining").Value
            cmdShowEducation.Text = .Fields("cmdShowEducation").Value
            cmdEditEducation.Text = .Fields("cmdEditEducation").Value
            cmdShowMedical.Text = .Fields("cmdShowMedical").Value
            cmdEditMedical.Text = .Fields("cmdEditMedical").Value
            TabPage1.Text = .Fields("TabPage1").Value
            TabPage2.Text = .Fields("TabPage2").Value
            TabPage3.Text = .Fields("TabPage3").Value
            TabPage4.Text = .Fields("TabPage4").Value
            TabPage5.Text = .Fields("TabPage5").Value
            TabPage6.Text = .Fields("TabPage6").Value
            TabPage7.Text = .Fields("TabPage7").Value
            TabPage8.Text = .Fields("TabPage8").Value
            TabPage9.Text = .Fields("TabPage9").Value
            TabPage10.Text = .Fields("TabPage10").Value
            TabPage11.Text = .Fields("TabPage11").Value
            TabPage12.Text = .Fields("TabPage12").Value
            TabPage13.Text = .Fields("TabPage13").Value
            TabPage14.Text = .Fields("TabPage14").Value
            TabPage15.Text = .Fields("TabPage15").Value

        End With

    End Sub

    ''' <summary>
    ''' Shows the EmployeePicture and SignaturePic fields of the current rsEmployee row, each stored
    ''' as a byte array, in their picture boxes. A Null field empties its box.
    ''' </summary>
    Private Sub ShowPicture()
        Dim srcImage As Image

        ' If the bytes are not a readable image, the failing steps are skipped, and the box may
        ' keep its earlier picture.
        On Error Resume Next
        If IsDBNull(rsEmployee.Fields("EmployeePicture").Value) = False Then
            abBytes = rsEmployee.Fields("EmployeePicture").Value
            ' abBytes, memStream and curPicture are shared form fields, and the signature block
            ' below reuses them.
            memStream = New MemoryStream(abBytes)
            srcImage = Image.FromStream(memStream)
            ' GDI+ needs the stream behind an image from Image.FromStream to stay open for the
            ' image's lifetime. Copying it into a new Bitmap lets the source image be disposed
            ' right away.
            curPicture = New Bitmap(srcImage)
            srcImage.Dispose()
            ' The old image is disposed before it is replaced, so its GDI handle is released and
            ' not left for the garbage collector.
            If picEmployee.Image IsNot Nothing Then picEmployee.Image.Dispose()
            picEmployee.Image = curPicture

            ' Passes the picture box the bitmap now belongs to, so this call works on the image
            ' that is on screen.
            StretchSourcePictureFromPicture(curPicture, picEmployee)
        Else
            If picEmployee.Image IsNot Nothing Then picEmployee.Image.Dispose()
            picEmployee.Image = Nothing
        End If

        ' Same steps as the photo above, applied to the signature field and picSignature.
        If IsDBNull(rsEmployee.Fields("SignaturePic").Value) = False Then
            abBytes = rsEmployee.Fields("SignaturePic").Value
            memStream = New MemoryStream(abBytes)
            srcImage = Image.FromStream(memStream)
            curPicture = New Bitmap(srcImage)
            srcImage.Dispose()
            If picSignature.Image IsNot Nothing Then picSignature.Image.Dispose()
            picSignature.Image = curPicture

            StretchSourcePictureFromPicture(curPicture, picSignature)
        Else
            If picSignature.Image IsNot Nothing Then picSignature.Image.Dispose()
            picSignature.Image = Nothing
        End If

        ' Only the form's references are cleared. The bitmaps stay alive because the picture boxes
        ' still hold them.
        memStream = Nothing
        curPicture = Nothing
    End Sub

    ''' <summary>
    ''' Fills cboDepartment with department names and lstDepartment with each row's LineCounter, in
    ''' the same order. Code that needs the key of a chosen department reads lstDepartment at the
    ''' combo's selected index.
    ''' </summary>
    Private Sub LoadDepartment()
        ' Errors are ignored, so a failed query leaves both lists empty without notice.
        On Error Resume Next
        cboDepartment.Items.Clear()

        lstDepartment.Items.Clear()

        ' An ADODB recordset must be closed before it can be opened again.
        If rsDepartment.State <> ADODB.ObjectStateEnum.adStateClosed Then
            rsDepartment.Close()
        End If

        ' Sorting by the display text gives the combo its alphabetical order. Because the key list
        ' is filled in the same loop, it follows the same order.
        strSql = "SELECT * FROM Department ORDER BY DepartmentText"

        rsDepartment.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

        With rsDepartment
            ' On an empty result MoveFirst raises an error, which is ignored. EOF is then already
            ' true, so no items are added.
            .MoveFirst()
            Do While Not .EOF
                cboDepartment.Items.Add(.Fields("DepartmentText").Value)
                ' Keys are converted to Long so that later lookups compare numbers, not field
                ' objects.
                lstDepartment.Items.Add(CLng(.Fields("LineCounter").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Loads the Carrier table into cboCarrier and lstCarrier, with the same text-and-key pairing
    ''' as LoadDepartment.
    ''' </summary>
    Private Sub LoadLocation()
        On Error Resume Next
        cboCarrier.Items.Clear()

        lstCarrier.Items.Clear()

        If rsCarrier.State <> ADODB.ObjectStateEnum.adStateClosed Then
            rsCarrier.Close()
        End If

        strSql = "SELECT * FROM Carrier ORDER BY CarrierName"

        rsCarrier.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

        With rsCarrier
            .MoveFirst()
            Do While Not .EOF
                cboCarrier.Items.Add(.Fields("CarrierName").Value)
                lstCarrier.Items.Add(CLng(.Fields("LineCounter").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Puts the same sorted country names into five combo boxes: nationality, private, the two kind
    ''' entries, and bank. No key list is kept, so a country is found by its text.
    ''' </summary>
    Sub LoadCountry()

        On Error Resume Next

        cboNationality.Items.Clear()
        cboPrivCountry.Items.Clear()
        cboKind1Country.Items.Clear()
        cboKind2Country.Items.Clear()
        cboBankCountry.Items.Clear()

        ' Closes the recordset only when it is fully open. The other loaders instead close it in
        ' any state other than closed.
        If rsCountry.State = ADODB.ObjectStateEnum.adStateOpen Then
            rsCountry.Close()
        End If

        strSql = "SELECT * FROM Country ORDER BY Country"


        rsCountry.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

        With rsCountry
            .MoveFirst()
            Do While Not .EOF
                cboNationality.Items.Add(.Fields("Country").Value)
                cboPrivCountry.Items.Add(.Fields("Country").Value)
                cboKind1Country.Items.Add(.Fields("Country").Value)
                cboKind2Country.Items.Add(.Fields("Country").Value)
                cboBankCountry.Items.Add(.Fields("Country").Value)

                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Loads union names into cboUnion and their LineCounter keys into lstUnion, index for index.
    ''' </summary>
    Private Sub LoadUnion()
        On Error Resume Next
        cboUnion.Items.Clear()
        lstUnion.Items.Clear()
        If rsUnion.State <> ADODB.ObjectStateEnum.adStateClosed Then
            rsUnion.Close()
        End If
        strSql = "SELECT * FROM Unions ORDER BY UnionName"
        rsUnion.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        With rsUnion
            .MoveFirst()
            Do While Not .EOF
                cboUnion.Items.Add(.Fields("UnionName").Value)
                lstUnion.Items.Add(CLng(.Fields("LineCounter").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Loads bank names into cboBankName. The key stored in lstBankName is BankID rather than
    ''' LineCounter.
    ''' </summary>
    Private Sub LoadBank()
        On Error Resume Next
        cboBankName.Items.Clear()
        lstBankName.Items.Clear()
        If rsBank.State <> ADODB.ObjectStateEnum.adStateClosed Then
            rsBank.Close()
        End If
        strSql = "SELECT * FROM Bank ORDER BY BankName"
        rsBank.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        With rsBank
            .MoveFirst()
            Do While Not .EOF
                cboBankName.Items.Add(.Fields("BankName").Value)
                lstBankName.Items.Add(CLng(.Fields("BankID").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Lists employees from the current position of rsEmployee to its end, adding the full name to
    ''' List1 and the UserCounter key to List1_1 at the same index. No query is run here, so the
    ''' caller must open and position rsEmployee first.
    ''' </summary>
    Private Sub LoadList1()

        On Error Resume Next

        List1.Items.Clear()
        List1_1.Items.Clear()

        With rsEmployee
            ' There is no MoveFirst, so rows before the current position are left out. The loop
            ' leaves rsEmployee at EOF.
            Do While Not .EOF
                ' A Null first name or surname adds nothing for that part, because & treats Null
                ' as an empty string. The separating space is still added.
                List1.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                List1_1.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Replaces the contents of rsEmployee with the row whose UserCounter matches the key selected
    ''' in List1_1. It returns True if the query opened and False if any exception was caught.
    ''' </summary>
    Private Function SelectEmployee() As Boolean

        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsEmployee.Close()
            End If
            ' After this query, rsEmployee holds only the chosen employee. Calling LoadList1
            ' afterwards would list that employee alone.
            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            ' Chr(34) is a double quote. For a selected key of 42, the finished SQL ends with
            ' CLng(UserCounter) ="42".
            strSql = strSql & Chr(34) & CStr(CLng(List1_1.SelectedItem)) & Chr(34)
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            SelectEmployee = True
        Catch
            ' Also resets the VB Err object, so code that checks Err later does not see a leftover
            ' error from this call.
            Err.Clear()
            SelectEmployee = False
        End Try
    End Function

End Class
