' Maintains email groups and their members in an ADO database, with one tab for editing a group's
' participants and another for creating and deleting groups. Load opens four shared recordsets,
' and Activated runs once to fill the employee combo, set the captions and list the groups.
' Choosing a group in List1 reloads rsEMailGroupParticipants and shows it in Grid1. Each visible
' name list is paired with a hidden ID list at the same index, and the two are kept in step by
' copying SelectedIndex. Grid edits reach the database only through SaveRecordset, which runs
' while boolGridDirty is set.
Imports ADODB
Imports ADODB.ObjectStateEnum
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum

Public Class frmEmailGroup
    ''' <summary>
    ''' Scratch SQL text that many methods overwrite; it holds nothing between calls.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Set by any mouse press on Grid1 or by cmdAdd, so a save can run even when nothing in the
    ''' grid changed.
    ''' </summary>
    Dim boolGridDirty As Boolean
    ''' <summary>
    ''' Set only when Load opens every recordset, so a failed Load leaves Activated doing nothing.
    ''' </summary>
    Dim boolFirst As Boolean
    ''' <summary>
    ''' Set by cmdNew so that the next time txtGroupName2 loses focus, its text is stored as a new
    ''' group.
    ''' </summary>
    Dim boolNewRecord As Boolean
    Dim rsLanguage As Recordset
    Dim rsEMailGroup As Recordset
    Dim rsEMailGroupParticipants As Recordset
    Dim rsEmployee As Recordset

    ''' <summary>
    ''' Loads employees who have an email address and have not left the company, sorted by name.
    ''' Each name goes into cboEmployee and its UserCounter goes into lstEmployee at the same index.
    ''' Errors are ignored, so if there are no matching employees, MoveFirst fails, EOF holds, and
    ''' both lists stay empty.
    ''' </summary>
    Private Sub SelectEmployee()
        On Error Resume Next

        If rsEmployee.State <> adStateClosed Then
            rsEmployee.Close()
        End If

        strSql = "SELECT * FROM Employee WHERE Len(EMail) <> 0 AND CBool(LeftCompany) = False"
        strSql = strSql & " ORDER BY FirstName, SurName"

        ' The connection argument is omitted, so this relies on the connection the recordset was
        ' given in Load; SelectGroups, SelectParticipants, SelectGroup and cmdAdd reopen their
        ' recordsets the same way.
        rsEmployee.Open(strSql, , adOpenStatic, adLockPessimistic)

        cboEmployee.Items.Clear()
        lstEmployee.Items.Clear()
        With rsEmployee
            .MoveFirst()

            Do While Not .EOF
                cboEmployee.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Reopens rsEMailGroup over all groups, sorted by name. It returns False instead of raising on
    ''' failure, and callers then skip reloading their lists.
    ''' </summary>
    Private Function SelectGroups() As Boolean
        Try

            If rsEMailGroup.State <> adStateClosed Then rsEMailGroup.Close()

            strSql = "SELECT * FROM EMailGroup ORDER BY GroupName"

            rsEMailGroup.Open(strSql, , adOpenStatic, adLockPessimistic)
            SelectGroups = True
        Catch
            Err.Clear()

            SelectGroups = False
        End Try
    End Function

    ''' <summary>
    ''' Fills List1 with group names and List1_1 with the matching GroupIDs in the same order, so
    ''' index n in one list refers to row n in the other.
    ''' </summary>
    Private Sub LoadList1()
        List1.Items.Clear()
        List1_1.Items.Clear()
        With rsEMailGroup
            .MoveFirst()

            Do While Not .EOF
                List1.Items.Add(.Fields("GroupName").Value)

                List1_1.Items.Add(CLng(.Fields("GroupID").Value))

                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Reopens the participant recordset for the group whose ID sits in List1_1, so List1_1 must
    ''' already be synced to List1. If the group has no members, MoveFirst raises an error, so the
    ''' function returns False and the grid stays empty.
    ''' </summary>
    Private Function SelectParticipants() As Boolean

        Try

            If rsEMailGroupParticipants.State <> adStateClosed Then rsEMailGroupParticipants.Close()

            strSql = "SELECT * FROM EMailGroupParticipants WHERE CLng(GroupID) ="

            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            strSql = strSql & " ORDER BY GroupParticipantFirstName"

            rsEMailGroupParticipants.Open(strSql, , adOpenStatic, adLockPessimistic)

            rsEMailGroupParticipants.MoveFirst()
            SelectParticipants = True
        Catch
            Err.Clear()
            SelectParticipants = False
        End Try
    End Function

    Private Sub ShowEmailParticipants()
        Dim I As Integer
        Grid1.Rows.Clear()
        With rsEMailGroupParticipants
            .MoveLast()
            .MoveFirst()

            I = -1
            Do While Not .EOF
                I = I + 1
                Grid1.Rows.Add()

                Grid1.Rows(I).Cells(0).Value = .Fields("GroupName").Value
                Grid1.Rows(I).Cells(1).Value = .Fields("UserCounter").Value
                Grid1.Rows(I).Cells(2).Value = .Fields("GroupParticipantFirstName").Value
                Grid1.Rows(I).Cells(3).Value = .Fields("GroupParticipantSurName").Value
                ' Appending an empty string turns a Null email into empty text before it reaches
                ' the cell.
                Grid1.Rows(I).Cells(4).Value = .Fields("GroupParticipantEMail").Value & ""

                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Finds the rsLanguage row whose Language matches m_FileExt and copies its captions onto the
    ''' form, then exits. If no row matches, it falls through to MakeNewRecordset with "English" and
    ''' m_FileExt.
    ''' </summary>
    Private Sub ShowText()
        On Error Resume Next

        With rsLanguage
            .MoveFirst()

            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value

                    cmdNew.Text = .Fields("cmdNew").Value
                    cmdDelete.Text = .Fields("cmdDelete").Value
                    cmdAdd.Text = .Fields("cmdAdd").Value

                    Column1.HeaderText = rsLanguage.Fields("Grid1Coln1").Value
                    Column2.HeaderText = rsLanguage.Fields("Grid1Coln2").Value
                    Column3.HeaderText = rsLanguage.Fields("Grid1Coln3").Value
                    Column4.HeaderText = rsLanguage.Fields("Grid1Coln4").Value
                    Column5.HeaderText = rsLanguage.Fields("Grid1Coln5").Value

                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value
                    Frame2.Text = .Fields("Frame2").Value

                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With

        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ''' <summary>
    ''' Replaces the stored members of the selected group with the grid contents: it deletes every
    ''' record in the participant recordset, then adds one record per grid row. The GroupID comes
    ''' from List1_1, so this must run before List1_1 moves to another group.
    ''' </summary>
    Private Sub SaveRecordset()
        Dim I As Integer

        If Not boolGridDirty Then Exit Sub

        With rsEMailGroupParticipants
            If Not (.BOF And .EOF) Then .MoveFirst()

            'DeleteAll
            Do While Not .EOF
                .Delete()
                .MoveNext()
            Loop

            'Add new (the last grid row is the empty new-row placeholder)
            For I = 0 To Grid1.RowCount - 2
                .AddNew()

                .Fields("GroupID").Value = CLng(List1_1.SelectedItem)
                .Fields("GroupName").Value = CStr(Grid1.Rows(I).Cells(0).Value)
                .Fields("UserCounter").Value = Me.Grid1.Rows(I).Cells(1).Value
                .Fields("GroupParticipantFirstName").Value = CStr(Grid1.Rows(I).Cells(2).Value)
                .Fields("GroupParticipantSurName").Value = CStr(Grid1.Rows(I).Cells(3).Value)
                .Fields("GroupParticipantEMail").Value = CStr(Grid1.Rows(I).Cells(4).Value)

                .Update()
            Next I
        End With

        boolGridDirty = False
    End Sub

    ''' <summary>
    ''' Runs its body only on the first activation after a successful Load. Setting
    ''' List1.SelectedIndex raises List1_SelectedIndexChanged, which loads the first group's
    ''' participants into Grid1. Afterwards boolGridDirty is cleared.
    ''' </summary>
    Private Sub frmEmailGroup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        If Not boolFirst Then Exit Sub

        SelectEmployee()
        ShowText()
        If SelectGroups() Then
            LoadList1()
            List1.SelectedIndex = 0
            LoadList2()

        End If

        boolGridDirty = False
        boolFirst = False
    End Sub

    ''' <summary>
    ''' Saves pending grid changes and then closes all four recordsets. Errors are ignored, so the
    ''' form can still close if a recordset was never opened.
    ''' </summary>
    Private Sub frmEmailGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        If boolGridDirty Then

            SaveRecordset()
        End If

        rsEMailGroup.Close()
        rsEMailGroupParticipants.Close()
        rsEmployee.Close()
        rsLanguage.Close()

    End Sub

    ''' <summary>
    ''' Opens each recordset by table name to bind it to its connection. If any open fails, the
    ''' error is shown and the form closes with boolFirst still False.
    ''' </summary>
    Private Sub frmEmailGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            rsEMailGroup = New ADODB.Recordset
            rsEMailGroup.Open("EMailGroup", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsEMailGroupParticipants = New ADODB.Recordset
            rsEMailGroupParticipants.Open("EmailGroupParticipants", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, adOpenStatic, adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmEmailGroup", m_ConLanguage, adOpenStatic, adLockPessimistic)
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the second tab's List2 and List2_1 from rsEMailGroup, the same way LoadList1 fills
    ''' List1 and List1_1.
    ''' </summary>
    Private Sub LoadList2()
        List2.Items.Clear()
        List2_1.Items.Clear()
        With rsEMailGroup
            .MoveFirst()

            Do While Not .EOF
                List2.Items.Add(.Fields("GroupName").Value)

                List2_1.Items.Add(CLng(.Fields("GroupID").Value))

                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Syncs List2_1 to the new selection, then reopens rsEMailGroup on that single group so its
    ''' current record is the one cmdDelete will remove.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged

        txtGroupName2.Text = ""
        Me.List2_1.SelectedIndex = Me.List2.SelectedIndex

        If SelectGroup() Then
            txtGroupName2.Text = rsEMailGroup.Fields("GroupName").Value
        End If
    End Sub

    ''' <summary>
    ''' Replaces the shared rsEMailGroup with a query for the one group whose ID is in List2_1. It
    ''' returns False on failure, and in that case txtGroupName2 stays blank.
    ''' </summary>
    Private Function SelectGroup() As Boolean
        Try

            If rsEMailGroup.State <> adStateClosed Then rsEMailGroup.Close()

            strSql = "SELECT * FROM EMailGroup WHERE CLng(GroupID) ="

            strSql = strSql & """" & CLng(List2_1.SelectedItem) & """"


            rsEMailGroup.Open(strSql, , adOpenStatic, adLockPessimistic)

            SelectGroup = True
        Catch

            Err.Clear()

            SelectGroup = False
        End Try
    End Function

    ''' <summary>
    ''' Saves the grid while List1_1 still points at the previous group, then switches both lists to
    ''' the new group and shows its members. The order matters: moving List1_1 first would store the
    ''' old grid under the new group's ID.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Dim boolOK As Boolean

        If boolGridDirty Then SaveRecordset()

        Grid1.Rows.Clear()

        List1_1.SelectedIndex = Me.List1.SelectedIndex

        txtGroupName.Text = CStr(List1.SelectedItem)

        boolGridDirty = False

        boolOK = SelectParticipants()
        If boolOK Then
            Call ShowEmailParticipants()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the combo has text, since a nonzero Len counts as True. It reopens the shared
    ''' rsEmployee on the employee whose ID sits in lstEmployee, then adds that employee to the grid
    ''' under the group selected in List1.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Len(cboEmployee.Text) Then
            Dim I As Integer
            Dim rsEmployee As Recordset
            On Error Resume Next

            ' The local variable refers to the form's recordset, so after this the shared
            ' rsEmployee holds only this one employee.
            rsEmployee = Me.rsEmployee

            If rsEmployee.State <> adStateClosed Then
                rsEmployee.Close()
            End If

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter)="

            strSql = strSql & """" & CLng(lstEmployee.SelectedItem) & """"

            rsEmployee.Open(strSql, , adOpenStatic, adLockPessimistic)

            ' Taken before Rows.Add, this is the placeholder's index, which the new row takes. For
            ' example, two rows plus the placeholder give I = 2.
            I = Grid1.RowCount - 1

            With rsEmployee
                Grid1.Rows.Add()
                Grid1.Rows(I).Cells(0).Value = List1.SelectedItem
                Grid1.Rows(I).Cells(1).Value = .Fields("UserCounter").Value
                Grid1.Rows(I).Cells(2).Value = .Fields("FirstName").Value
                Grid1.Rows(I).Cells(3).Value = .Fields("SurName").Value
                Grid1.Rows(I).Cells(4).Value = .Fields("EMail").Value
            End With

            boolGridDirty = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps lstEmployee on the same index so that cmdAdd reads the UserCounter of the chosen name.
    ''' </summary>
    Private Sub cboEmployee_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged
        lstEmployee.SelectedIndex = cboEmployee.SelectedIndex
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        On Error Resume Next

        ' Passes this form's name to frmHelp through its Label1 before showing it.
        With frmHelp
            .Label1.Text = "frmEmailGroup"
            .Show()
        End With
    End Sub

    Private Sub Grid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid1.MouseDown
        boolGridDirty = True
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        boolNewRecord = True
        txtGroupName2.Text = ""
        txtGroupName2.Focus()

    End Sub

    ''' <summary>
    ''' Acts only after cmdNew. It stores the trimmed name as a new group and reads back its GroupID
    ''' from the last record. The lists show the untrimmed text. Selecting the new List2 entry calls
    ''' SelectGroup, which reopens rsEMailGroup on that group.
    ''' </summary>
    Private Sub txtGroupName2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroupName2.LostFocus
        If boolNewRecord Then
            boolNewRecord = False
            With rsEMailGroup
                ' The recordset is closed when the last SelectGroup call failed, so it is reopened
                ' over the whole table before AddNew.
                If .State = adStateClosed Then
                    strSql = "SELECT * FROM EMailGroup"
                    .Open(strSql, , adOpenStatic, adLockPessimistic)
                End If
                .AddNew()
                .Fields("GroupName").Value = Trim(txtGroupName2.Text)
                .Update()
                .MoveLast()
                List2.Items.Add(txtGroupName2.Text)
                List2_1.Items.Add(CLng(.Fields("GroupID").Value))
                List1.Items.Add(txtGroupName2.Text)
                List1_1.Items.Add(CLng(.Fields("GroupID").Value))
                List2.SelectedIndex = List2.Items.Count - 1
            End With

        End If
    End Sub

    ''' <summary>
    ''' Deletes the current rsEMailGroup record, which is the group last selected in List2 through
    ''' SelectGroup, but only after the user confirms. It then reloads both tabs' lists and selects
    ''' the first group in List2.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next

        Dim nStyle, nResponse
        Dim sPrompt, strTitle

        ' vbDefaultButton2 makes No the default, so pressing Enter keeps the group.
        nStyle = vbYesNo + vbQuestion + vbDefaultButton2

        sPrompt = "Do you really want to delete this Email Group ?"

        strTitle = "Delete Record"

        nResponse = MsgBox(sPrompt, CInt(nStyle), strTitle)

        If nResponse = vbYes Then
            rsEMailGroup.Delete()
            List2.Items.Clear()
            List2_1.Items.Clear()

            If SelectGroups() Then
                LoadList2()
                ' Tab 1 is listed anew; its grid is saved and emptied first.
                If boolGridDirty Then SaveRecordset()
                Grid1.Rows.Clear()
                LoadList1()
                List2.SelectedIndex = 0
            End If
        End If

    End Sub

End Class
