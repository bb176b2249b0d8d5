''' <summary>
''' Maintains meeting groups and their participants over ADODB recordsets, in two tabs: one edits
''' the members of a group in a grid, the other creates and deletes groups. Load opens the
''' recordsets and sets boolFirst, and the first Activated fills the employee dropdown, the captions
''' and both group lists, whose selection handlers then load the data. Each visible list is paired
''' with a hidden list of IDs at the same index, and the selection handlers copy the index across
''' before a query reads the ID. rsMeetingGroup and rsMeetingGroupParticipants are reopened with new
''' queries as the selection changes, so what they hold depends on the last handler that ran. Grid
''' edits are written back only by SaveRecordset, which runs when the group changes, when a group is
''' deleted or when the form closes.
''' </summary>
Public Class frmMeetingGroups
    ''' <summary>
    ''' Shared SQL buffer that each query method rebuilds before it opens a recordset.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' Set by mouse clicks in the grid and by cmdAdd; while True, a change of group, a delete or
    ''' closing the form rewrites the participants of the group.
    ''' </summary>
    Private boolGridDirty As Boolean
    ''' <summary>
    ''' True only after Load has opened all recordsets; Activated clears it so the setup runs once.
    ''' </summary>
    Private boolFirst As Boolean
    ''' <summary>
    ''' Set by cmdNew so that the next LostFocus of txtGroupName2 inserts a group.
    ''' </summary>
    Private boolNewRecord As Boolean
    Private rsLanguage As ADODB.Recordset
    ''' <summary>
    ''' Holds either all groups (SelectGroups) or only the group chosen in List2 (SelectGroup);
    ''' cmdDelete deletes its current record.
    ''' </summary>
    Private rsMeetingGroup As ADODB.Recordset
    ''' <summary>
    ''' Holds the participants of the group selected in List1; SaveRecordset deletes them and adds
    ''' them again.
    ''' </summary>
    Private rsMeetingGroupParticipants As ADODB.Recordset
    Private rsEmployee As ADODB.Recordset


    ''' <summary>
    ''' Fills cboEmployee with names and lstEmployee with the matching UserCounter at the same
    ''' index, only for employees who have an email and have not left. On Error Resume Next lets the
    ''' form go on with whatever was added if the query or a move fails.
    ''' </summary>
    Private Sub SelectEmployee()

        On Error Resume Next

        If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
        strSql = "SELECT * FROM Employee WHERE Len(EMail) <> 0 AND CBool(LeftCompany) = False"
        strSql = strSql + " ORDER BY FirstName, SurName"
        ' No connection is passed, so the ActiveConnection set in Load is used.
        rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        Me.cboEmployee.Items.Clear()
        Me.lstEmployee.Items.Clear()
        With rsEmployee
            .MoveFirst()
            Do While Not .EOF
                Me.cboEmployee.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                Me.lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Reopens rsMeetingGroup over every group sorted by name; it returns False instead of raising
    ''' when the open fails, so callers skip reloading the lists.
    ''' </summary>
    Private Function SelectGroups() As Boolean

        'Load all existing Meeting Groups

        Try

            If rsMeetingGroup.State <> ADODB.ObjectStateEnum.adStateClosed Then rsMeetingGroup.Close()
            Me.strSql = "SELECT * FROM MeetingGroup ORDER BY GroupName"
            rsMeetingGroup.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            SelectGroups = True

        Catch

            Err.Clear()
            SelectGroups = False

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds List1 with group names and List1_1 with their GroupIDs at the same index;
    ''' rsMeetingGroup must hold all groups, as it does after SelectGroups.
    ''' </summary>
    Private Sub LoadList1()

        'Load Meeting Group list

        Me.List1.Items.Clear()
        Me.List1_1.Items.Clear()
        With rsMeetingGroup
            .MoveFirst()
            Do While Not .EOF
                Me.List1.Items.Add(.Fields("GroupName").Value)
                Me.List1_1.Items.Add(CLng(.Fields("GroupID").Value))
                .MoveNext()
            Loop
        End With

    End Sub

    ''' <summary>
    ''' Returns True only when the group picked in List1_1 has at least one participant: ADO raises
    ''' an error on MoveFirst over an empty recordset, and the Catch turns that into False.
    ''' </summary>
    Private Function SelectParticipants() As Boolean

        'Load all participants who belong to the meeting (email) group

        Try
            If rsMeetingGroupParticipants.State <> ADODB.ObjectStateEnum.adStateClosed Then rsMeetingGroupParticipants.Close()
            Me.strSql = "SELECT * FROM MeetingGroupParticipant WHERE CLng(GroupID) ="
            ' The GroupID is wrapped in double quotes with Chr(34), so GroupID 7 gives the
            ' condition CLng(GroupID) ="7".
            Me.strSql = Me.strSql & Chr(34) & CStr(CLng(Me.List1_1.SelectedItem)) & Chr(34)

            Me.strSql = Me.strSql & " ORDER BY FirstName"
            rsMeetingGroupParticipants.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsMeetingGroupParticipants.MoveFirst()
            SelectParticipants = True

        Catch

            Err.Clear()
            SelectParticipants = False

        End Try

    End Function

    ''' <summary>
    ''' Copies each participant record into Grid1 in order; intRows starts at -1 so that the first
    ''' added row is index 0.
    ''' </summary>
    Private Sub ShowMeetingParticipants()

        Dim intRows As Integer

        'Load the grid with all participants who belong to the meeting (email) group

        Me.Grid1.Rows.Clear()
        With rsMeetingGroupParticipants
            .MoveLast()
            .MoveFirst()
            intRows = -1

            Do While Not .EOF

                intRows = intRows + 1
                Me.Grid1.Rows.Add()
                Me.Grid1.Rows(intRows).Cells(0).Value = .Fields("GroupName").Value
                Me.Grid1.Rows(intRows).Cells(1).Value = .Fields("UserCounter").Value
                Me.Grid1.Rows(intRows).Cells(2).Value = .Fields("FirstName").Value
                Me.Grid1.Rows(intRows).Cells(3).Value = .Fields("SurName").Value
                ' Appending an empty string turns a Null phone or email into an empty cell.
                Me.Grid1.Rows(intRows).Cells(4).Value = .Fields("Phone").Value & ""
                Me.Grid1.Rows(intRows).Cells(5).Value = .Fields("Email").Value & ""
                .MoveNext()

            Loop
        End With

    End Sub

    ''' <summary>
    ''' Sets the captions from the first rsLanguage row whose Language equals m_FileExt and returns
    ''' at once; because of On Error Resume Next, a missing field only skips that caption.
    ''' </summary>
    Private Sub ShowText()


        On Error Resume Next

        'moves language text to controls

        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Me.Label1.Text = .Fields("Label1").Value
                    Me.Label2.Text = .Fields("Label2").Value
                    Me.Label3.Text = .Fields("Label3").Value
                    Me.cmdNew.Text = .Fields("cmdNew").Value
                    Me.cmdDelete.Text = .Fields("cmdDelete").Value
                    Me.cmdAdd.Text = .Fields("cmdAdd").Value
                    Me.Column1.HeaderText = rsLanguage.Fields("Grid1Coln1").Value
                    Me.Column2.HeaderText = rsLanguage.Fields("Grid1Coln2").Value
                    Me.Column3.HeaderText = rsLanguage.Fields("Grid1Coln3").Value
                    Me.Column4.HeaderText = rsLanguage.Fields("Grid1Coln4").Value
                    Me.Column5.HeaderText = rsLanguage.Fields("Grid1Coln5").Value
                    Me.Column6.HeaderText = rsLanguage.Fields("Grid1Coln6").Value
                    Me.TabPage1.Text = .Fields("TabPage1").Value
                    Me.TabPage2.Text = .Fields("TabPage2").Value
                    Me.Frame2.Text = .Fields("Frame2").Value

                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With

        ' Reached only when no row matched m_FileExt.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ''' <summary>
    ''' Must run while List1_1 still points at the group whose participants are in the grid, since
    ''' every new row takes its GroupID from List1_1.SelectedItem.
    ''' </summary>
    Private Sub SaveRecordset()

        'remove all saved participants for this particular group
        'and add all participants in the Grid as also all participants
        'which belong to this group

        Dim intLoop As Integer

        If Not boolGridDirty Then Exit Sub

        With rsMeetingGroupParticipants
            ' The guard avoids calling MoveFirst on an empty recordset; each record is then
            ' deleted before the grid rows are added as new ones.
            If Not (.BOF And .EOF) Then .MoveFirst()
            Do While Not .EOF
                .Delete()
                .MoveNext()

            Loop
            ' The last grid row is the empty new-row placeholder.
            For intLoop = 0 To Me.Grid1.RowCount - 2

                ' With three participants the grid has four rows, RowCount - 2 is 2, and rows 0 to
                ' 2 are inserted.
                .AddNew()
                .Fields("GroupID").Value = CLng(Me.List1_1.SelectedItem)
                .Fields("GroupName").Value = CStr(Me.Grid1.Rows(intLoop).Cells(0).Value)
                .Fields("UserCounter").Value = Me.Grid1.Rows(intLoop).Cells(1).Value
                .Fields("FirstName").Value = CStr(Me.Grid1.Rows(intLoop).Cells(2).Value)
                .Fields("SurName").Value = CStr(Me.Grid1.Rows(intLoop).Cells(3).Value)
                .Fields("Phone").Value = CStr(Me.Grid1.Rows(intLoop).Cells(4).Value)
                .Fields("Email").Value = CStr(Me.Grid1.Rows(intLoop).Cells(5).Value)
                .Update()

            Next
        End With
        boolGridDirty = False

    End Sub


    ''' <summary>
    ''' Runs the first-time setup once, after Load; setting List1 to its first group raises
    ''' List1_SelectedIndexChanged, which loads that group's participants into the grid.
    ''' </summary>
    Private Sub frmEmailGroup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        On Error Resume Next

        'Check if the form has to be loaded

        If Not boolFirst Then Exit Sub
        Me.SelectEmployee()
        ShowText()
        If SelectGroups() Then
            LoadList1()
            Me.List1.SelectedIndex = 0
            LoadList2()
        End If
        Me.boolGridDirty = False
        Me.boolFirst = False

    End Sub

    ''' <summary>
    ''' Writes pending grid edits before the recordsets close; On Error Resume Next lets every Close
    ''' run even if one fails.
    ''' </summary>
    Private Sub frmEmailGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        If boolGridDirty Then SaveRecordset()
        rsMeetingGroup.Close()
        rsMeetingGroupParticipants.Close()
        rsEmployee.Close()
        rsLanguage.Close()

    End Sub

    ''' <summary>
    ''' Opens the four recordsets by table name; rsLanguage reads the table named after this form
    ''' from the language connection. If any open fails, the message is shown, the form closes and
    ''' boolFirst stays False, so Activated does no setup.
    ''' </summary>
    Private Sub frmEmailGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Open recordset

        Try
            Me.rsMeetingGroup = New ADODB.Recordset()
            Me.rsMeetingGroup.Open("MeetingGroup", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            Me.rsMeetingGroupParticipants = New ADODB.Recordset()
            Me.rsMeetingGroupParticipants.Open("MeetingGroupParticipant", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            Me.rsEmployee = New ADODB.Recordset()
            Me.rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            Me.rsLanguage = New ADODB.Recordset()
            Me.rsLanguage.Open("frmMeetingGroups", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            Me.boolFirst = True

        Catch ex As Exception

            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Works like LoadList1, but fills List2 and List2_1 for the group-maintenance tab.
    ''' </summary>
    Private Sub LoadList2()
        Me.List2.Items.Clear()
        Me.List2_1.Items.Clear()
        With rsMeetingGroup
            .MoveFirst()
            Do While Not .EOF
                Me.List2.Items.Add(.Fields("GroupName").Value)
                Me.List2_1.Items.Add(CLng(.Fields("GroupID").Value))
                .MoveNext()
            Loop
        End With

    End Sub
    ''' <summary>
    ''' Narrows rsMeetingGroup to the chosen group, so its current record is the one cmdDelete
    ''' removes.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged

        'select Grouip and put name in text box

        Me.txtGroupName2.Text = ""
        Me.List2_1.SelectedIndex = List2.SelectedIndex
        If SelectGroup() Then
            Me.txtGroupName2.Text = rsMeetingGroup.Fields("GroupName").Value
        End If

    End Sub

    ''' <summary>
    ''' Reopens rsMeetingGroup on only the group whose ID is selected in List2_1; until SelectGroups
    ''' runs again, LoadList1 or LoadList2 would see just that group.
    ''' </summary>
    Private Function SelectGroup() As Boolean

        Try
            If rsMeetingGroup.State <> ADODB.ObjectStateEnum.adStateClosed Then rsMeetingGroup.Close()
            Me.strSql = "SELECT * FROM MeetingGroup WHERE CLng(GroupID) ="
            strSql = strSql & Chr(34) & CStr(CLng(Me.List2_1.SelectedItem)) & Chr(34)
            Me.rsMeetingGroup.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            SelectGroup = True

        Catch

            Err.Clear()
            SelectGroup = False

        End Try

    End Function

    ''' <summary>
    ''' The save comes before List1_1 moves to the new index, so the old group's ID is still the one
    ''' written with the grid rows.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged

        'Save all changes in Grid, select all participants for this particular meeting (email) group

        If boolGridDirty Then SaveRecordset()  'save previous group
        Me.Grid1.Rows.Clear()
        Me.List1_1.SelectedIndex = Me.List1.SelectedIndex
        Me.txtGroupName.Text = CStr(Me.List1.SelectedItem)
        Me.boolGridDirty = False
        ' If the group has no participants, SelectParticipants returns False and the grid stays
        ' empty.
        If SelectParticipants() Then ShowMeetingParticipants()   'show participants

    End Sub

    ''' <summary>
    ''' Appends the employee chosen in cboEmployee to the grid, taking the UserCounter from
    ''' lstEmployee at the same index.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        Dim intRow As Integer

        If Len(Me.cboEmployee.Text) = 0 Then Exit Sub

        On Error Resume Next

        'Add selected employee from dropdown into the Grid unless it is already listed

        If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
        ' rsEmployee is reopened on this one employee, so afterwards it no longer holds the
        ' dropdown's full list.
        strSql = "SELECT * FROM Employee WHERE CLng(UserCounter)="
        strSql = strSql & Chr(34) & CStr(CLng(Me.lstEmployee.SelectedItem)) & Chr(34)
        rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

        ' RowCount - 1 is the index of the empty placeholder row, and Rows.Add inserts before it,
        ' so the new row takes that index; with two participants RowCount is 3 and the new row
        ' lands at index 2.
        intRow = Me.Grid1.RowCount - 1
        With rsEmployee
            Me.Grid1.Rows.Add()
            Me.Grid1.Rows(intRow).Cells(0).Value = Me.List1.SelectedItem
            Me.Grid1.Rows(intRow).Cells(1).Value = .Fields("UserCounter").Value
            Me.Grid1.Rows(intRow).Cells(2).Value = .Fields("FirstName").Value
            Me.Grid1.Rows(intRow).Cells(3).Value = .Fields("SurName").Value
            ' InternalPhoneNo fills the Phone column, which SaveRecordset writes to the
            ' participant's Phone field.
            Me.Grid1.Rows(intRow).Cells(4).Value = .Fields("InternalPhoneNo").Value & ""
            Me.Grid1.Rows(intRow).Cells(5).Value = .Fields("EMail").Value
        End With
        Me.boolGridDirty = True

    End Sub

    Private Sub cboEmployee_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged
        ' Keeps the hidden UserCounter list on the same index as the dropdown.
        Me.lstEmployee.SelectedIndex = Me.cboEmployee.SelectedIndex
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        On Error Resume Next
        'give help

        With frmHelp
            ' Passes this form's name to the help form through its Label1.
            frmHelp.Label1.Text = "frmMeetingGroups"
            frmHelp.Show()
        End With

    End Sub

    Private Sub Grid1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid1.MouseDown

        ' Any click in the grid counts as an edit, so the group is rewritten at the next save
        ' trigger even if nothing changed.
        Me.boolGridDirty = True

    End Sub

    ''' <summary>
    ''' Starts a new group: the name is typed into txtGroupName2 and stored when that box loses
    ''' focus.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Me.boolNewRecord = True
        Me.txtGroupName2.Text = ""
        Me.txtGroupName2.Focus()

    End Sub

    Private Sub txtGroupName2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroupName2.LostFocus

        If Me.boolNewRecord Then

            ' Reopens all groups if a failed SelectGroup left the recordset closed.
            If rsMeetingGroup.State = ADODB.ObjectStateEnum.adStateClosed Then
                Me.strSql = "SELECT * FROM MeetingGroup"
                rsMeetingGroup.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            End If
            With rsMeetingGroup
                .AddNew()
                .Fields("GroupName").Value = Trim(Me.txtGroupName2.Text)
                .Update()
                ' MoveLast is used to reach the new record, whose GroupID comes from the database,
                ' before the group is added to both list pairs.
                .MoveLast()
                Me.List2.Items.Add(Me.txtGroupName2.Text)
                Me.List2_1.Items.Add(CLng(.Fields("GroupID").Value))
                Me.List1.Items.Add(Me.txtGroupName2.Text)
                Me.List1_1.Items.Add(CLng(.Fields("GroupID").Value))
                ' Selecting the new entry raises List2_SelectedIndexChanged, which narrows
                ' rsMeetingGroup to it.
                Me.List2.SelectedIndex = Me.List2.Items.Count - 1
            End With
            Me.boolNewRecord = False
        End If

    End Sub

    ''' <summary>
    ''' Deletes the current record of rsMeetingGroup, which the List2 selection has narrowed to the
    ''' chosen group, then reloads both lists from all groups.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        On Error Resume Next

        If MsgBox("Do you really want to delete this Meeting Group ?", vbYesNo + vbQuestion + vbDefaultButton2, "Delete Record") = vbYes Then
            rsMeetingGroup.Delete()
            List2.Items.Clear()
            List2_1.Items.Clear()
            If SelectGroups() Then
                LoadList2()
                ' Tab 1 is listed anew; its grid is saved and emptied first.
                If boolGridDirty Then SaveRecordset()
                Me.Grid1.Rows.Clear()
                LoadList1()
                ' Selecting the first group again narrows rsMeetingGroup for the next delete.
                List2.SelectedIndex = 0
            End If
        End If

    End Sub

End Class
