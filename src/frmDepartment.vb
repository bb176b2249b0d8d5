' Edits department records and the sub-department links stored in DepartmentStructure, using ADODB
' recordsets opened on the shared connections m_ConEmployee and m_ConLanguage. Load opens the
' recordsets and sets boolFirst. The first Activated fills the head combo, applies the language
' captions, loads the department lists and shows the first department, then clears boolFirst so
' later activations do nothing. Choosing a department in List1 saves the shown record, reopens
' rsDepartment on the chosen row through the parallel List1_1 of LineCounter values, and reloads
' the sub-department lists. Printing runs through the mPD events, which read Department again into
' rsPrint and hand each page to cPrint.
Imports ADODB

Public Class frmDepartment
    ''' <summary>
    ''' True from a successful Load until the first Activated finishes; while it is set,
    ''' UpdateDepartment and the List1 handler do nothing, so filling the lists can neither write
    ''' nor reload a record.
    ''' </summary>
    Private boolFirst As Boolean
    Private strSql As String
    ''' <summary>
    ''' Set by cmdNew; txtName's LostFocus inserts the row only while it is True, and txtNumber's
    ''' LostFocus holds focus while the number is empty.
    ''' </summary>
    Private boolNewRecord As Boolean
    Private rsLanguage As Recordset
    ''' <summary>
    ''' Reopened by SelectDepartments and SelectDepartment, so it holds either every department or
    ''' just the selected one; UpdateDepartment writes to its current row.
    ''' </summary>
    Private rsDepartment As Recordset
    Private rsDepartmentStructure As Recordset
    Private rsEmployee As Recordset
    Private rsPrint As Recordset
    Private cPrint As New cPrintClass
    ''' <summary>
    ''' Declared WithEvents so the BeginPrint and PrintPage handlers below are attached to it.
    ''' </summary>
    Private WithEvents mPD As New System.Drawing.Printing.PrintDocument

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmDepartment"
            .Show()
        End With
    End Sub
    Private Sub frmDepartment_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        ' Any failing step, such as a recordset that did not open, is skipped so that boolFirst is
        ' still cleared at the end.
        On Error Resume Next

        ' Activated fires each time the form regains focus; only the first pass fills the
        ' controls.
        If boolFirst = False Then Exit Sub

        LoadHead()
        ReadText()
        If SelectDepartments() = True Then
            LoadList1()
            ' boolFirst is cleared first, so the SelectedIndexChanged raised by this line shows the
            ' first department.
            boolFirst = False
            List1.SelectedIndex = 0
        End If

        boolFirst = False
    End Sub
    ''' <summary>
    ''' Returns False on any error, including an empty table, because MoveFirst on an empty ADO
    ''' recordset raises; LoadList1 then reads from the first row.
    ''' </summary>
    Private Function SelectDepartments() As Boolean
        Try
            ' The recordset must be closed before it can be reopened; Open gets no connection
            ' argument, so it uses the ActiveConnection set by the first Open in Load.
            If rsDepartment.State <> ADODB.ObjectStateEnum.adStateClosed Then rsDepartment.Close()
            strSql = "SELECT * FROM Department ORDER BY DepartmentNumber"
            rsDepartment.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartment.MoveFirst()

            Return True
        Catch
            Err.Clear()

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Narrows rsDepartment to the one row whose LineCounter equals List1_1's selected item; for
    ''' example, List1_1 item 17 gives WHERE CLng(LineCounter) ="17".
    ''' </summary>
    Private Function SelectDepartment() As Boolean
        Try
            If rsDepartment.State <> ADODB.ObjectStateEnum.adStateClosed Then rsDepartment.Close()
            strSql = "SELECT * FROM Department WHERE CLng(LineCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(List1_1.SelectedItem)) & Chr(34)
            rsDepartment.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartment.MoveFirst()

            Return True
        Catch
            Err.Clear()

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills two pairs of lists from the same rows: List1 with List1_1 for selection, and
    ''' cboDepartment with lstDepartment for choosing sub-departments, so index i in each pair names
    ''' the same department. It reads rsDepartment to EOF, so it must follow SelectDepartments.
    ''' </summary>
    Private Sub LoadList1()
        List1.Items.Clear()
        List1_1.Items.Clear()
        cboDepartment.Items.Clear()
        lstDepartment.Items.Clear()

        With rsDepartment
            Do While .EOF = False
                List1.Items.Add(.Fields("DepartmentNumber").Value & " - " & .Fields("DepartmentText").Value)
                List1_1.Items.Add(CLng(.Fields("LineCounter").Value))
                cboDepartment.Items.Add(.Fields("DepartmentNumber").Value & " - " & .Fields("DepartmentText").Value)
                lstDepartment.Items.Add(CLng(.Fields("LineCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Lists only employees whose LeftCompany is false; cboHead holds their names and lstHead their
    ''' UserCounter at matching indexes. Any error, an empty result included, is swallowed and
    ''' leaves the list short.
    ''' </summary>
    Private Sub LoadHead()
        cboHead.Items.Clear()

        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployee.MoveFirst()

            With rsEmployee
                .MoveFirst()
                Do While Not .EOF
                    cboHead.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                    lstHead.Items.Add(CLng(.Fields("UserCounter").Value))
                    .MoveNext()
                Loop
            End With
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current rsDepartment row into the edit controls; cboHead gets the stored name as
    ''' text rather than as a selection, so txtHeadID is taken from the stored ID. The number and
    ''' head ID fields go through CLng, so they must hold numbers.
    ''' </summary>
    Private Sub ShowDepartment()
        With rsDepartment
            Me.txtNumber.Text = CStr(CLng(.Fields("DepartmentNumber").Value))
            Me.txtName.Text = .Fields("DepartmentText").Value & ""
            Me.cboHead.Text = .Fields("DepartmentResponsible").Value & ""
            Me.txtHeadID.Text = CStr(CLng(.Fields("DepartmentResponsibleID").Value))
        End With
    End Sub
    ''' <summary>
    ''' Writes the edit controls back to rsDepartment's current row; it does nothing when the number
    ''' is empty, as after ClearFields, or during the first load. Val turns a non-numeric ID into 0,
    ''' so an empty txtHeadID stores 0.
    ''' </summary>
    Private Sub UpdateDepartment()
        If Len(Me.txtNumber.Text) = 0 Then Exit Sub
        If boolFirst = True Then Exit Sub

        With rsDepartment
            .Fields("DepartmentNumber").Value = Me.txtNumber.Text
            .Fields("DepartmentText").Value = Me.txtName.Text
            .Fields("DepartmentResponsible").Value = Me.cboHead.Text
            .Fields("DepartmentResponsibleID").Value = Val(Me.txtHeadID.Text)
            .Update()
        End With
    End Sub
    ''' <summary>
    ''' Emptying txtNumber also makes UpdateDepartment do nothing until a number is typed again.
    ''' </summary>
    Private Sub ClearFields()
        Me.txtNumber.Text = ""
        Me.txtName.Text = ""
        Me.cboHead.Text = ""
        Me.txtHeadID.Text = ""

        List2_1.Items.Clear()
    End Sub
    ''' <summary>
    ''' Scans for the row whose Language equals m_FileExt and copies its captions; a missing column
    ''' leaves that caption unchanged and the loop goes on. If no row matches, MakeNewRecordset is
    ''' called with "English" and m_FileExt.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next

        With rsLanguage
            .MoveFirst()
            Do While .EOF = False
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Me.Label1.Text = .Fields("Label1").Value
                    Me.Label2.Text = .Fields("Label2").Value
                    Me.Label3.Text = .Fields("Label3").Value
                    Me.Label4.Text = .Fields("Label4").Value
                    Me.Label5.Text = .Fields("Label5").Value
                    Me.Label6.Text = .Fields("Label6").Value
                    Me.Frame1.Text = .Fields("Frame1").Value
                    Me.Frame2.Text = .Fields("Frame2").Value
                    Me.Frame3.Text = .Fields("Frame3").Value
                    Me.cmdNewSubDepartment.Text = .Fields("cmdNewSubDepartment").Value
                    Me.cmdDeleteSubDepartment.Text = .Fields("cmdDeleteSubDepartment").Value
                    Me.cmdSaveSubDepartment.Text = .Fields("cmdSaveSubDepartment").Value
                    Exit Sub
                Else
                    .MoveNext()
                End If
            Loop
        End With

        modEmployee.MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub
    ''' <summary>
    ''' Errors are ignored, so a failed save of the shown record does not stop the form from
    ''' closing.
    ''' </summary>
    Private Sub frmDepartment_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        UpdateDepartment()   'save last record

        rsDepartment.Close()
        rsDepartmentStructure.Close()
        rsEmployee.Close()
        rsLanguage.Close()
    End Sub
    ''' <summary>
    ''' Each recordset is opened on a whole table by name. On failure a message is shown and the
    ''' form closes, and boolFirst stays False, so Activated does nothing.
    ''' </summary>
    Private Sub frmDepartment_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsDepartmentStructure = New ADODB.Recordset
            rsDepartmentStructure.Open("DepartmentStructure", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmDepartment", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Saves the shown record, clears the fields and sets boolNewRecord; the row itself is inserted
    ''' when txtName loses focus.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        On Error Resume Next

        UpdateDepartment()
        ClearFields()
        boolNewRecord = True
        txtNumber.Focus()
    End Sub
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.LostFocus
        ' Focus set back to an empty number passes through here first; nothing is added then.
        If boolNewRecord = True And Len(txtNumber.Text) <> 0 Then
            ' AddNew followed by Update inserts the row; MoveLast reaches it so that its
            ' LineCounter can be added to the id lists.
            With rsDepartment
                .AddNew()
                .Fields("DepartmentNumber").Value = CLng(txtNumber.Text)
                .Fields("DepartmentText").Value = txtName.Text
                .Update()
                .MoveLast()
                List1_1.Items.Add(CLng(.Fields("LineCounter").Value))
                cboDepartment.Items.Add(txtNumber.Text & " - " & txtName.Text)
                lstDepartment.Items.Add(CLng(.Fields("LineCounter").Value))
            End With

            ' List1 gains one item here, as List1_1 did, which keeps their indexes aligned.
            List1.Items.Add(txtName.Text)

            boolNewRecord = False
        End If
    End Sub
    ''' <summary>
    ''' While a department is being added, an empty number beeps and takes focus back; otherwise
    ''' focus moves to txtName, whose LostFocus inserts the row.
    ''' </summary>
    Private Sub txtNumber_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNumber.LostFocus
        If boolNewRecord = True Then
            If Len(txtNumber.Text) = 0 Then
                Beep()
                txtNumber.Focus()
                Exit Sub
            End If

            txtName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' vbDefaultButton2 makes No the default. ClearFields runs before the list is reloaded, so when
    ''' selecting index 0 fires the List1 handler, its UpdateDepartment skips and the deleted values
    ''' are not written back.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        On Error Resume Next

        Dim msgStyle As Object
        Dim response As Object
        Dim msg As Object
        Dim myTitle As Object

        msgStyle = vbDefaultButton2 + vbQuestion + vbYesNo
        msg = "Do you really want to delete this Department ?"
        myTitle = "Delete Record"
        response = MsgBox(msg, msgStyle, myTitle)
        If response = vbYes Then
            rsDepartment.Delete()
            ClearFields()
            SelectDepartments()
            LoadList1()
            List1.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Order matters: the old record is saved while rsDepartment still points at it, and
    ''' ShowDepartment must fill txtNumber before SelectSubDepartments reads it. If SelectDepartment
    ''' fails, txtNumber stays empty, CLng("") raises inside SelectSubDepartments, and List2 stays
    ''' empty.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles List1.SelectedIndexChanged
        If boolFirst = True Then Exit Sub

        UpdateDepartment()
        ClearFields()

        List1_1.SelectedIndex = List1.SelectedIndex

        If SelectDepartment() = True Then ShowDepartment()

        List2.Items.Clear()
        List2_1.Items.Clear()
        If SelectSubDepartments() = True Then LoadList2()
    End Sub
    ''' <summary>
    ''' Selects the links whose DepartmentNumber equals txtNumber, ordered by ConsistOf; for
    ''' example, txtNumber "12" gives WHERE CLng(DepartmentNumber) ="12" ORDER BY ConsistOf.
    ''' </summary>
    Private Function SelectSubDepartments() As Boolean
        Try
            If rsDepartmentStructure.State <> ADODB.ObjectStateEnum.adStateClosed Then rsDepartmentStructure.Close()
            strSql = "SELECT * FROM DepartmentStructure WHERE CLng(DepartmentNumber) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtNumber.Text)) & Chr(34)
            strSql = strSql & " ORDER BY ConsistOf"
            rsDepartmentStructure.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartmentStructure.MoveFirst()

            Return True
        Catch
            Err.Clear()

            Return False
        End Try
    End Function
    ''' <summary>
    ''' List2 holds the ConsistOf ids and List2_1 the names at matching indexes, and the two
    ''' handlers below keep their selections together.
    ''' </summary>
    Private Sub LoadList2()
        List2.Items.Clear()
        List2_1.Items.Clear()

        With rsDepartmentStructure
            .MoveFirst()
            Do While .EOF = False
                List2_1.Items.Add(.Fields("ConsistName").Value)
                List2.Items.Add(CLng(.Fields("ConsistOf").Value))
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Maps the combo index to lstHead to put the chosen employee's UserCounter into txtHeadID.
    ''' </summary>
    Private Sub cboHead_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboHead.SelectedIndexChanged
        lstHead.SelectedIndex = cboHead.SelectedIndex
        txtHeadID.Text = lstHead.SelectedItem
    End Sub
    Private Sub List2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles List2.SelectedIndexChanged
        List2_1.SelectedIndex = List2.SelectedIndex
    End Sub
    Private Sub List2_1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles List2_1.SelectedIndexChanged
        List2.SelectedIndex = List2_1.SelectedIndex
    End Sub
    ''' <summary>
    ''' 256 + 32 + 4 is vbDefaultButton2 + vbQuestion + vbYesNo, as in cmdDelete, and 6 is vbYes.
    ''' The one link for the current department and List2's selection is selected and deleted, and
    ''' then the full list is reloaded.
    ''' </summary>
    Private Sub cmdDeleteSubDepartment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteSubDepartment.Click
        On Error Resume Next

        Dim msgStyle As Object
        Dim response As Object
        Dim msg As Object
        Dim myTitle As Object

        msgStyle = 256 + 32 + 4
        msg = "Do you really want to delete this Sub-Department ?"
        myTitle = "Delete Record"
        response = MsgBox(msg, msgStyle, myTitle)
        If response <> 6 Then Exit Sub

        If SelectSubDepartment() = True Then
            rsDepartmentStructure.Delete()

            List2.Items.Clear()
            List2_1.Items.Clear()

            If SelectSubDepartments() = True Then LoadList2()
        End If
    End Sub
    ''' <summary>
    ''' For example, txtNumber "12" with List2 item 30 gives WHERE CLng(DepartmentNumber) ="12" AND
    ''' CLng(ConsistOf) ="30".
    ''' </summary>
    Private Function SelectSubDepartment() As Boolean
        Try
            If rsDepartmentStructure.State <> ADODB.ObjectStateEnum.adStateClosed Then rsDepartmentStructure.Close()
            strSql = "SELECT * FROM DepartmentStructure WHERE CLng(DepartmentNumber) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtNumber.Text)) & Chr(34)
            strSql = strSql & " AND CLng(ConsistOf) ="
            strSql = strSql & Chr(34) & CStr(CLng(List2.SelectedItem)) & Chr(34)
            rsDepartmentStructure.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartmentStructure.MoveFirst()

            Return True
        Catch
            Err.Clear()

            Return False
        End Try
    End Function
    Private Sub cmdNewSubDepartment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNewSubDepartment.Click
        Frame3.Enabled = True
        cboDepartment.Focus()
    End Sub
    ''' <summary>
    ''' Puts the chosen department's LineCounter into txtDepartmentID through lstDepartment, and its
    ''' "number - name" text into txtSubDepartment as the link name.
    ''' </summary>
    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDepartment.SelectedIndexChanged
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
        txtDepartmentID.Text = CStr(CLng(lstDepartment.SelectedItem))
        txtSubDepartment.Text = cboDepartment.Text
    End Sub
    ''' <summary>
    ''' AddNew runs on whatever query rsDepartmentStructure last held. ConsistOf gets the chosen
    ''' department's LineCounter, while DepartmentNumber gets the current department's number. Both
    ''' text boxes must hold numbers for CLng.
    ''' </summary>
    Private Sub cmdSaveSubDepartment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSaveSubDepartment.Click
        With rsDepartmentStructure
            .AddNew()
            .Fields("DepartmentNumber").Value = CLng(txtNumber.Text)
            .Fields("ConsistOf").Value = CLng(txtDepartmentID.Text)
            .Fields("ConsistName").Value = txtSubDepartment.Text
            .Update()
        End With

        List2.Items.Clear()
        List2_1.Items.Clear()
        If SelectSubDepartments() = True Then LoadList2()
    End Sub
    Private Sub cmdTree_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTree.Click
        frmDepartmentTree.Show()
    End Sub
    ''' <summary>
    ''' Shows the department list (number, name, manager) in a print preview, from which it can be
    ''' printed.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' Saves the shown edits first, because the print reads Department again from the database.
        UpdateDepartment()
        Dim dlg As New System.Windows.Forms.PrintPreviewDialog
        dlg.Document = mPD
        dlg.ShowDialog()
    End Sub
    ''' <summary>
    ''' A separate recordset keeps printing from moving rsDepartment; each print run, preview or
    ''' printer, starts here with a fresh rsPrint.
    ''' </summary>
    Private Sub mPD_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles mPD.BeginPrint
        cPrint.pStartDoc()
        rsPrint = New ADODB.Recordset
        rsPrint.Open("SELECT * FROM Department ORDER BY DepartmentNumber", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
    End Sub
    ''' <summary>
    ''' Each call prints the form caption in bold and then goes on from wherever rsPrint stands,
    ''' passing three fields per department with positions 30, 130 and 430.
    ''' </summary>
    Private Sub mPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles mPD.PrintPage
        cPrint.PrintPage = e
        cPrint.FontBold = True
        cPrint.pPrint(Me.Text)
        cPrint.FontBold = False
        Do While Not rsPrint.EOF
            cPrint.pPrint(rsPrint.Fields("DepartmentNumber").Value, 30, True)
            cPrint.pPrint(rsPrint.Fields("DepartmentText").Value, 130, True)
            cPrint.pPrint(rsPrint.Fields("DepartmentResponsible").Value, 430)
            rsPrint.MoveNext()
            ' A full page ends here; the next PrintPage goes on from the next department.
            If cPrint.pEndOfPage() And Not rsPrint.EOF Then
                cPrint.pFooter()
                cPrint.pNewPage()
                Exit Sub
            End If
        Loop
        ' After the last department, the footer and the end of the document are written and
        ' rsPrint is closed.
        cPrint.pFooter()
        cPrint.pEndDoc()
        rsPrint.Close()
    End Sub
End Class
