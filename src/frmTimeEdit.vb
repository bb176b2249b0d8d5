''' <summary>
''' Shows and edits one employee's login and logout records for a chosen month and year, using ADO
''' recordsets on the employee and language connections. Load opens the recordsets and applies the
''' captions for m_FileExt. The first Activated then fills the employee and month lists and defaults
''' to the current month and year. cmdShow_Click first writes the grid back through UpdateRecordset,
''' then queries EmployeeLogInOut and refills the grid, so rsLogInOut and boolShown carry state
''' between these two steps. cboEmployee and lstEmployee are parallel lists kept on the same index.
''' </summary>
Public Class frmTimeEdit
    ''' <summary>
    ''' Set only after Load opens every recordset; Activated checks it so the lists are filled once,
    ''' not on every reactivation.
    ''' </summary>
    Dim boolFirst As Boolean
    Dim strSql As String
    ''' <summary>
    ''' True once the current query has put at least one row in the grid; it tells UpdateRecordset
    ''' that rsLogInOut holds records to delete.
    ''' </summary>
    Dim boolShown As Boolean

    Dim rsEmployee As ADODB.Recordset
    Dim rsLogInOut As ADODB.Recordset
    Dim rsLanguage As ADODB.Recordset

    Private Sub frmTimeEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        If Not boolFirst Then Exit Sub

        LoadEmployee()

        LoadMonth()

        cboMonth.Text = Month(Now())
        txtYear.Text = Year(Now())

        boolFirst = False
        boolShown = False

    End Sub

    Private Sub LoadEmployee()

        cboEmployee.Items.Clear()
        lstEmployee.Items.Clear()

        On Error Resume Next

        ' Closes before reopening because ADO raises an error when Open is called on an open
        ' recordset; Open then passes no connection and relies on the one the recordset already
        ' holds from Load.
        If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

        strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False ORDER BY FirstName, SurName"
        rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        rsEmployee.MoveFirst()

        With rsEmployee
            Do While Not .EOF
                cboEmployee.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                ' lstEmployee holds each UserCounter at the same index as its name in cboEmployee,
                ' so the third name maps to the third counter; both follow the query's FirstName,
                ' SurName order.
                lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))

                .MoveNext()
            Loop
        End With

    End Sub

    Private Sub LoadMonth()

        Dim n As Integer

        cboMonth.Items.Clear()

        For n = 1 To 12
            cboMonth.Items.Add(n)
        Next n

    End Sub

    Private Sub frmTimeEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Each Close still runs if an earlier one fails, such as when Load stopped before a
        ' recordset was opened.
        On Error Resume Next

        rsEmployee.Close()
        rsLogInOut.Close()
        rsLanguage.Close()

    End Sub

    Private Sub frmTimeEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsLogInOut = New ADODB.Recordset
            rsLogInOut.Open("EmployeeLogInOut", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmTimeEdit", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ReadText()

            ' Reached only if all three opens and ReadText succeed; on failure the form closes and
            ' Activated does nothing.
            boolFirst = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try

    End Sub

    Private Sub ReadText()

        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            While Not .EOF
                ' Uses the first row whose Language matches m_FileExt and exits; if the loop
                ' reaches EOF without a match, MakeNewRecordset is called with "English" and
                ' m_FileExt.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Frame1.Text = .Fields("Frame1").Value
                    cmdShow.Text = .Fields("cmdShow").Value

                    .Update()
                    Exit Sub
                Else
                    .MoveNext()
                End If
            End While
        End With
        MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click

        ' If cbo combobox is empty
        '
        If Len(cboEmployee.Text) = 0 Then Exit Sub
        ' Writes the grid, which still shows the previous query, back before it is cleared, so
        ' edits are saved when switching employee, month or year.
        UpdateRecordset()

        Try
            Grid1.Rows.Clear()
            If rsLogInOut.State <> ADODB.ObjectStateEnum.adStateClosed Then rsLogInOut.Close()

            strSql = "SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) ="
            ' Each value passes CLng or CInt first, so only digits enter the SQL; non-numeric
            ' month or year text throws and the grid stays empty.
            strSql = strSql & Chr(34) & CLng(lstEmployee.SelectedItem) & Chr(34)
            strSql = strSql & " AND Month(DateIn) ="
            strSql = strSql & Chr(34) & CInt(cboMonth.Text) & Chr(34)
            strSql = strSql & " AND Year(DateIn) ="
            strSql = strSql & Chr(34) & CInt(txtYear.Text) & Chr(34)
            strSql = strSql & " ORDER BY DateIn"

            rsLogInOut.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' On an empty result MoveFirst raises, the Catch swallows it, and the grid stays empty
            ' with boolShown not set.
            rsLogInOut.MoveFirst()

            ' Starts at -1 so the first record raises n to 0, the index of the row just added.
            Dim n As Integer = -1
            With rsLogInOut
                .MoveFirst()

                Do While Not .EOF

                    n = n + 1
                    Grid1.Rows.Add()

                    ' Column order 0 to 5 is UserCounter, UserName, DateIn, TimeIn, TimeOut,
                    ' DateNote, and UpdateRecordset reads the columns back in this same order.
                    Grid1.Rows(n).Cells(0).Value = CLng(.Fields("UserCounter").Value)

                    '       Employee First Name and SurName
                    Grid1.Rows(n).Cells(1).Value = .Fields("UserName").Value

                    '       Log In Date and Time
                    Grid1.Rows(n).Cells(2).Value = Format(.Fields("DateIn").Value, m_strDateFormat)
                    Grid1.Rows(n).Cells(3).Value = Format(.Fields("TimeIn").Value, m_strTimeFormat)

                    '       Log Out Time
                    Grid1.Rows(n).Cells(4).Value = Format(.Fields("TimeOut").Value, m_strTimeFormat)
                    ' Appending an empty string turns a Null note into empty text.
                    Grid1.Rows(n).Cells(5).Value = .Fields("DateNote").Value & ""

                    boolShown = True

                    .MoveNext()
                Loop

            End With


        Catch
            Err.Clear()

        End Try

    End Sub

    Private Sub UpdateRecordset()

        Dim n As Integer
        Dim intMax As Integer
        Dim rs As ADODB.Recordset

        ' Nothing to write when the grid has no rows, as before the first query.
        If Grid1.RowCount <= 0 Then Exit Sub

        Try

            '   Delete old records before updating new records
            '
            If boolShown Then
                ' rsLogInOut holds only the records of the last query, so deleting all of them
                ' removes just that employee's month before the grid rows replace them.
                With rsLogInOut
                    .MoveFirst()
                    Do While Not .EOF
                        .Delete()
                        .MoveNext()
                    Loop
                End With
            End If
            boolShown = False

            intMax = Grid1.RowCount - 1

            '   Add new records
            '
            For n = 0 To intMax
                ' Skips the grid's placeholder row for new entries, which holds no record.
                If Grid1.Rows(n).IsNewRow Then Continue For

                rs = rsLogInOut
                rs.AddNew()
                rs.Fields("UserCounter").Value = CLng(Grid1.Rows(n).Cells(0).Value)                                 '       UserCounter
                rs.Fields("UserName").Value = Grid1.Rows(n).Cells(1).Value                                          '       UserName
                rs.Fields("DateIn").Value = Grid1.Rows(n).Cells(2).Value                                            '       DateIn
                rs.Fields("TimeIn").Value = Grid1.Rows(n).Cells(3).Value                                            '       TimeIn
                rs.Fields("TimeOut").Value = Grid1.Rows(n).Cells(4).Value                                           '       TimeOut
                rs.Fields("DateNote").Value = Grid1.Rows(n).Cells(5).Value                                          '       DateNote
                rs.Update()                                                                                         '       Update record
                rs = Nothing

            Next n

        Catch
            ' A value that cannot be written back, such as a time that is no time, is reported.
            MsgBox(Err.Description)
            Err.Clear()
        End Try

    End Sub

    Private Sub cboEmployee_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged

        ' Keeps lstEmployee on the same index so cmdShow_Click reads the matching UserCounter from
        ' its SelectedItem.
        lstEmployee.SelectedIndex = cboEmployee.SelectedIndex

    End Sub

End Class
