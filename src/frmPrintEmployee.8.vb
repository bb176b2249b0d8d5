Option Strict Off
Option Explicit On
Imports ADODB
Imports VB = Microsoft.VisualBasic
Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form
    'hold printing status
    Dim intPrintNo As Integer
    ''' <summary>
    ''' True only after every recordset in Load has opened, and cleared after the first activation,
    ''' so the labels and departments load once per dialog.
    ''' </summary>
    Dim boolFirst As Boolean
#Region "Windows Form Designer generated code "
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
#End Region
    ''' <summary>
    ''' Sets the dialog's labels from the row for the current language. Errors are skipped, so a
    ''' missing column leaves only that label unchanged, and an empty recordset just skips its loop.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        ' Leaves rsLanguage2 on the row for the current language, or at EOF when no row matches.
        With rsLanguage2
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With
        With rsLanguage
            .MoveFirst()
            ' Stops at the first matching row, so a duplicate language row is never read.
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    RadioButton1.Text = .Fields("RadioButton1").Value
                    RadioButton2.Text = .Fields("RadioButton2").Value
                    RadioButton3.Text = .Fields("RadioButton3").Value
                    RadioButton4.Text = .Fields("RadioButton4").Value
                    RadioButton5.Text = .Fields("RadioButton5").Value
                    RadioButton6.Text = .Fields("RadioButton6").Value
                    RadioButton7.Text = .Fields("RadioButton7").Value
                    RadioButton8.Text = .Fields("RadioButton8").Value
                    RadioButton9.Text = .Fields("RadioButton9").Value
                    RadioButton10.Text = .Fields("RadioButton10").Value
                    CheckBox5.Text = .Fields("CheckBox5").Value
                    CheckBox6.Text = .Fields("CheckBox6").Value
                    Frame1.Text = .Fields("Frame1").Value
                    Frame2.Text = .Fields("Frame2").Value
                    Frame3.Text = .Fields("Frame3").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        ' Reached only when no row in rsLanguage matches the current language.
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub
    Private Sub frmPrintEmployee_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        ' Activated fires every time the dialog regains focus. Without this guard the labels and
        ' department lists would be reloaded each time. If Load failed, boolFirst stays False and
        ' nothing loads.
        If Not boolFirst Then Exit Sub
        Call ReadText()
        Call LoadDepartment()
        'default printing selection
        intPrintNo = 1
        boolFirst = False
    End Sub

    Private Sub frmPrintEmployee_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A recordset that Load never reached is still Nothing. Its Close error is skipped, so the
        ' rest still get closed.
        On Error Resume Next

        rsLanguage.Close()
        rsLanguage2.Close()
        rsBenefit.Close()
        rsEmployee.Close()
        rsCourses.Close()
        rsSchool.Close()
        rsJobHistory.Close()
        rsDepartment.Close()
        rsCarrier.Close()
        rsMyREc.Close()
    End Sub

    Private Sub frmPrintEmployee_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            rsLanguage = New ADODB.Recordset
            ' Static cursors allow the MoveFirst rescans that ReadText does on these recordsets.
            rsLanguage.Open("frmPrintEmployee", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsLanguage2 = New ADODB.Recordset
            rsLanguage2.Open("frmEmployee", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)


            rsBenefit = New ADODB.Recordset
            rsBenefit.Open("Benefits", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsCourses = New ADODB.Recordset
            rsCourses.Open("Courses", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsSchool = New ADODB.Recordset
            rsSchool.Open("Education", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsJobHistory = New ADODB.Recordset
            rsJobHistory.Open("JobHistory", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsCarrier = New ADODB.Recordset
            rsCarrier.Open("Carrier", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsMyREc = New ADODB.Recordset
            rsMyREc.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)


            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub


    Private Sub cboDepartment_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        On Error Resume Next
        ' Keeps the list box in step with the combo by position, so both must hold the departments
        ' in the same order. An index of -1 clears the list selection, and an index outside the
        ' list's range is skipped by the error handler.
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
    End Sub

    Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
        ' With errors skipped, a failing selection or output step does not stop the later ones,
        ' and the dialog still closes.
        On Error Resume Next
        ' Single-employee output ignores the report-type buttons. If SelectEmployee returns False,
        ' nothing is produced and the dialog stays open for another try.
        If RadioButton1.Checked Then
            If SelectEmployee() Then
                ' CheckBox6 sends output to Word. Otherwise the chosen records go to the print
                ' preview.
                If CheckBox6.Checked = True Then
                    Call WriteSelectedEmployee()
                Else
                    Call PrintPreview()
                End If
            End If
            Exit Sub
        Else
            ' For department or all-staff output, the report type decides which Word sections are
            ' written. If neither RadioButton2 nor RadioButton3 is checked, no selection call is
            ' made before output.
            If RadioButton4.Checked Then
                If RadioButton2.Checked Then
                    Call SelectEmployeeDepartment()
                Else
                    If RadioButton3.Checked Then
                        Call SelectAllEmployee()
                    End If
                End If


                If CheckBox6.Checked Then
                    ' The report heading once, then the heading and rows of each employee, as
                    ' for job history, courses, education and full record.
                    Call WriteHeadingWord()
                    Do While Not rsEmployee.EOF
                        Call WriteHeadEmpWord()
                        Call WriteBenefitsWord()
                        rsEmployee.MoveNext()
                    Loop
                Else
                    Call PrintPreview()
                End If
            Else
                If RadioButton5.Checked Then
                    If RadioButton2.Checked Then
                        Call SelectEmployeeDepartment()
                    Else
                        If RadioButton3.Checked Then
                            Call SelectAllEmployee()
                        End If
                    End If

                    If CheckBox6.Checked Then
                        Call WriteHeadingWord()
                        Do While Not rsEmployee.EOF
                            Call WriteHeadEmpWord()
                            Call WriteHistoryWord()
                            rsEmployee.MoveNext()
                        Loop
                    Else
                        Call PrintPreview()
                    End If
                Else
                    If RadioButton6.Checked Then
                        If RadioButton2.Checked Then
                            Call SelectEmployeeDepartment()
                        Else
                            If RadioButton3.Checked Then
                                Call SelectAllEmployee()
                            End If
                        End If

                        If CheckBox6.Checked Then
                            Call WriteHeadingWord()
                            Do While Not rsEmployee.EOF
                                Call WriteHeadEmpWord()
                                Call WriteCourseWord()
                                rsEmployee.MoveNext()
                            Loop
                        Else
                            Call PrintPreview()
                        End If
                    Else
                        If RadioButton7.Checked Then
                            If RadioButton2.Checked Then
                                Call SelectEmployeeDepartment()
                            Else
                                If RadioButton3.Checked Then
                                    Call SelectAllEmployee()
                                End If
                            End If

                            If CheckBox6.Checked = True Then
                                Call WriteHeadingWord()
                                Do While Not rsEmployee.EOF
                                    Call WriteHeadEmpWord()
                                    Call WriteEducationWord()
                                    rsEmployee.MoveNext()
                                Loop
                            Else
                                Call PrintPreview()
                            End If
                        Else
                            If RadioButton8.Checked Then
                                If RadioButton2.Checked Then
                                    Call SelectEmployeeDepartment()
                                Else
                                    If RadioButton3.Checked Then
                                        Call SelectAllEmployee()
                                    End If
                                End If
                                If CheckBox6.Checked Then
                                    Call WriteHeadingWord()
                                    Do While Not rsEmployee.EOF
                                        Call WriteSingleAllWord()
                                        rsEmployee.MoveNext()
                                    Loop
                                Else
                                    Call PrintPreview()
                                End If
                            Else
                                If RadioButton9.Checked Then
                                    If RadioButton2.Checked Then
                                        Call SelectEmployeeDepartment()
                                    Else
                                        If RadioButton3.Checked Then
                                            Call SelectAllEmployee()
                                        End If
                                    End If

                                    If CheckBox6.Checked Then
                                        ' Next of kin and phone list write their own layout,
                                        ' without the shared heading calls.
                                        Call WriteNextOfKin()
                                    Else
                                        Call PrintPreview()
                                    End If
                                Else
                                    If RadioButton10.Checked Then
                                        If RadioButton2.Checked Then
                                            Call SelectEmployeeDepartment()
                                        Else
                                            If RadioButton3.Checked Then
                                                Call SelectAllEmployee()
                                            End If
                                        End If


                                        If CheckBox6.Checked Then
                                            Call WritePhoneBook()
                                        Else
                                            Call PrintPreview()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Drops only this reference to the Word application. Word is not told to quit here.
        If CheckBox6.Checked Then
            m_wdApp = Nothing
        End If
        ' Also reached when no report type from RadioButton4 to RadioButton10 is checked, so the
        ' dialog can close without producing anything.
        Me.Close()
    End Sub


    Private Sub RadioButton1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The scope buttons are cleared by hand so only one of single, department or all is
        ' checked at a time.
        If RadioButton1.Checked Then
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            ' A single employee needs no department list, and the report-type buttons are disabled
            ' because that path never reads them.
            Frame3.Visible = False

            RadioButton4.Enabled = False
            RadioButton5.Enabled = False
            RadioButton6.Enabled = False
            RadioButton7.Enabled = False
            RadioButton8.Enabled = False
            RadioButton9.Enabled = False
            RadioButton10.Enabled = False
            CheckBox5.Enabled = True
            intPrintNo = 1
        End If
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            RadioButton1.Checked = False
            RadioButton3.Checked = False
            ' Only the department scope shows Frame3 for picking a department.
            Frame3.Visible = True


            RadioButton4.Enabled = True
            RadioButton5.Enabled = True
            RadioButton6.Enabled = True
            RadioButton7.Enabled = True
            RadioButton8.Enabled = True
            RadioButton9.Enabled = True
            RadioButton10.Enabled = True
            CheckBox5.Enabled = True
            ' The report type goes back to the phone list, so intPrintNo = 8 matches the checked
            ' report-type button.
            RadioButton10.Checked = True
            intPrintNo = 8
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            Frame3.Visible = False
            RadioButton4.Enabled = True
            RadioButton5.Enabled = True
            RadioButton6.Enabled = True
            RadioButton7.Enabled = True
            RadioButton8.Enabled = True
            RadioButton9.Enabled = True
            RadioButton10.Enabled = True
            CheckBox5.Enabled = True
            RadioButton10.Checked = True
            intPrintNo = 8
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then

            ' The report-type buttons also clear each other by hand. Each sets intPrintNo to its
            ' number minus 2; for example, RadioButton4 gives 2 and RadioButton9 gives 7.
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            intPrintNo = 2
        End If

    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then

            RadioButton4.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            intPrintNo = 3
        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked Then

            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            intPrintNo = 4
        End If
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked Then

            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            intPrintNo = 5
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked Then

            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            intPrintNo = 6
        End If
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked Then

            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton10.Checked = False
            intPrintNo = 7
        End If
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked Then

            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            intPrintNo = 8
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' CheckBox5 and CheckBox6 are kept so that at most one is checked. Both may still be
        ' unchecked, and cmdPrint then previews.
        If CheckBox5.Checked Then
            CheckBox6.Checked = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub mPD_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles mPD.BeginPrint
        ' Runs once at the start of each print job, before any page is printed, so cPrint must
        ' already be set when printing begins.
        cPrint.pStartDoc()
    End Sub
End Class
