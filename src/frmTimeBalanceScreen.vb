' Shows an employee's time balance: a combo of current employees drives a grid listing each
' log-in/out row from the employee's TimeBalanceStart onwards, with hours worked, planned hours
' and their difference, plus a closing sum row. Load opens four ADODB recordsets; Activated fills
' the texts and employee lists; each combo change re-queries the log and hour plan and rebuilds
' the grid. The hidden lstEmployee holds UserCounter values at the same indexes as the names in
' cboEmployee, so the two must always be filled and selected together.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frmTimeBalanceScreen
    Dim strSql As String
    Dim rsEmployee As ADODB.Recordset
    Dim rsHourPlan As ADODB.Recordset
    Dim rsEmployeeLogInOut As ADODB.Recordset
    Dim rsLanguage As ADODB.Recordset

    ''' <summary>
    ''' Scans rsLanguage for the row whose Language equals m_FileExt and copies its captions; when
    ''' no row matches, the loop ends and MakeNewRecordset is called with "English" and m_FileExt.
    ''' On a match the cursor stays on that row, which the sum row in ShowCompAllEmp later reads.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Column1.HeaderText = .Fields("Grid1Coln0").Value
                    Column2.HeaderText = .Fields("Grid1Coln1").Value
                    Column3.HeaderText = .Fields("Grid1Coln2").Value
                    Column4.HeaderText = .Fields("Grid1Coln3").Value
                    Column5.HeaderText = .Fields("Grid1Coln4").Value
                    Column6.HeaderText = .Fields("Grid1Coln5").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub
    ''' <summary>
    ''' Returns False when the query fails or finds no row, since MoveFirst raises on an empty
    ''' recordset. Open passes no connection, so it reuses the one set on this recordset in Load.
    ''' </summary>
    Private Function SelectHourPlan() As Boolean
        Try
            If rsHourPlan.State Then rsHourPlan.Close()
            strSql = "SELECT * FROM Hourplan WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(lstEmployee.SelectedItem) & """"
            rsHourPlan.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsHourPlan.MoveFirst()
            SelectHourPlan = True
        Catch
            Err.Clear()
            SelectHourPlan = False
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as SelectHourPlan, with rows ordered by DateIn so the grid runs in date order.
    ''' </summary>
    Private Function SelectEmployeeLogInOut() As Boolean
        Try
            If rsEmployeeLogInOut.State Then rsEmployeeLogInOut.Close()
            strSql = "SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(lstEmployee.SelectedItem) & """"
            strSql = strSql & " ORDER BY DateIn"
            rsEmployeeLogInOut.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsEmployeeLogInOut.MoveFirst()
            SelectEmployeeLogInOut = True
        Catch
            Err.Clear()
            SelectEmployeeLogInOut = False
        End Try
    End Function
    ''' <summary>
    ''' Fills both lists from one pass over rsEmployee, keeping their indexes aligned with the
    ''' recordset's row order; ShowCompAllEmp depends on this to step rsEmployee to the selected
    ''' employee.
    ''' </summary>
    Private Sub LoadCombo()
        Dim strSql As String
        On Error Resume Next
        If rsEmployee.State Then rsEmployee.Close()
        strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
        strSql = strSql & " ORDER BY FirstName, SurName"
        rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        rsEmployee.MoveFirst()
        cboEmployee.Items.Clear()
        lstEmployee.Items.Clear()
        With rsEmployee
            Do While Not .EOF
                cboEmployee.Items.Add(.Fields("FirstName").Value & "  " & .Fields("SurName").Value)
                lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Builds one grid row per log entry that passes the date check, then a total row.
    ''' </summary>
    Private Sub ShowCompAllEmp()
        Dim Status As Boolean
        Dim SumTime As Double
        Dim SumTimeAtWork As Double
        Dim NormTime As Double
        Dim TimeAnsVergleich As Double
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' When no log rows are found nothing below runs, and Grid1 stays empty.
        Grid1.Rows.Clear()
        Status = SelectEmployeeLogInOut()
        If Status = True Then
            j = 0
            ' Moving SelectedIndex rows from the first works only while rsEmployee keeps the order
            ' used to fill cboEmployee.
            rsEmployee.MoveFirst()
            rsEmployee.Move(cboEmployee.SelectedIndex)
            rsEmployeeLogInOut.MoveFirst()
            Do While rsEmployeeLogInOut.EOF = False
                ' Keeps the entry when compareDates returns 2 or 0 for TimeBalanceStart against
                ' DateIn.
                Status = compareDates(rsEmployee.Fields("TimeBalanceStart").Value, rsEmployeeLogInOut.Fields("DateIn").Value) = 2 Or _
                   compareDates(rsEmployee.Fields("TimeBalanceStart").Value, rsEmployeeLogInOut.Fields("DateIn").Value) = 0
                If Status = True Then
                    ' Minutes converted to hours: 08:00 to 16:30 gives 510 minutes, so 8.5.
                    SumTime = DateDiff("n", rsEmployeeLogInOut.Fields("TimeIn").Value, rsEmployeeLogInOut.Fields("TimeOut").Value)
                    SumTime = SumTime / 60
                    ' Weekday with its default start counts Sunday as 1 and Saturday as 7,
                    ' matching the Select Case below.
                    i = Weekday(rsEmployeeLogInOut.Fields("DateIn").Value)
                    ' The hour plan is re-queried for every log row; if it fails, NormTime keeps
                    ' the value from the previous row, or 0 on the first.
                    Status = SelectHourPlan()
                    If Status = True Then
                        Select Case i
                            Case 1
                                NormTime = rsHourPlan.Fields("Sunday").Value
                            Case 2 : NormTime = rsHourPlan.Fields("Monday").Value
                            Case 3 : NormTime = rsHourPlan.Fields("Tuesday").Value
                            Case 4 : NormTime = rsHourPlan.Fields("Wednesday").Value
                            Case 5 : NormTime = rsHourPlan.Fields("Thursday").Value
                            Case 6 : NormTime = rsHourPlan.Fields("Friday").Value
                            Case 7 : NormTime = rsHourPlan.Fields("Saturday").Value
                        End Select
                    End If

                    Status = SumTime <> 0
                    If Status = True Then
                        If rsEmployee.Fields("LunchHours").Value & "" <> "" Then
                            If CDbl(rsEmployee.Fields("LunchHours").Value) <> 0 Then
                                'Negative Wert in positiven umrechnen und nachher auch, damit das Ergebnis negativ zurück kommt es also positive Werte.
                                Status = SumTime < 0
                                If Status = True Then
                                    SumTime = SumTime * (-1)
                                    SumTime = SumTime - CDbl(rsEmployee.Fields("LunchHours").Value)
                                    SumTime = SumTime * (-1)
                                Else
                                    ' With 8.5 hours and 0.5 lunch this gives 8.0.
                                    SumTime = SumTime - CDbl(rsEmployee.Fields("LunchHours").Value)
                                End If
                            End If
                        End If
                    End If
                    ' Continuing the example with a planned 7.5 hours: 8.0 - 7.5 = 0.50, added to
                    ' the running total.
                    TimeAnsVergleich = SumTime - NormTime
                    SumTimeAtWork = SumTimeAtWork + TimeAnsVergleich
                    ' j counts the rows added so far, so Rows(j - 1) is the row just added.
                    j = j + 1
                    Me.Grid1.Rows.Add()
                    Grid1.Rows(j - 1).Cells(0).Value = Format(rsEmployeeLogInOut.Fields("DateIn").Value, m_strDateFormat)
                    Grid1.Rows(j - 1).Cells(1).Value = Format(rsEmployeeLogInOut.Fields("TimeIn").Value, m_strTimeFormat)
                    Grid1.Rows(j - 1).Cells(2).Value = Format(rsEmployeeLogInOut.Fields("TimeOut").Value, m_strTimeFormat)
                    Grid1.Rows(j - 1).Cells(3).Value = Format(SumTime, "0.00")
                    Grid1.Rows(j - 1).Cells(4).Value = Format(NormTime, "0.00")
                    Grid1.Rows(j - 1).Cells(5).Value = Format(TimeAnsVergleich, "0.00")

                End If
                rsEmployeeLogInOut.MoveNext()
            Loop
            j = j + 1
            Me.Grid1.Rows.Add()
            ' The label comes from rsLanguage's current row, which ReadText or Activated leaves on
            ' the matching language.
            Grid1.Rows(j - 1).Cells(0).Value = rsLanguage.Fields("SumColn").Value
            Grid1.Rows(j - 1).Cells(5).Value = Format(SumTimeAtWork, "0.00")
        End If
    End Sub
   
    Private Sub cboEmployee_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged
        ' Selecting the same index in lstEmployee makes its SelectedItem the chosen employee's
        ' UserCounter, which the queries use.
        Me.lstEmployee.SelectedIndex = Me.cboEmployee.SelectedIndex
        ' Any exception from building the grid is swallowed here, leaving the grid as far as it
        ' got.
        On Error Resume Next
        ShowCompAllEmp()
    End Sub

    ''' <summary>
    ''' Activated runs each time the form regains focus, so while Frame1 is visible the captions and
    ''' employee lists are reloaded every time; otherwise only the window title is refreshed.
    ''' </summary>
    Private Sub frmTimeBalanceScreen_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        If Me.Frame1.Visible = True Then
            Call ReadText()
            Call LoadCombo()
        Else

            With rsLanguage
                .MoveFirst()
                Do While Not .EOF
                    If .Fields("Language").Value = m_FileExt Then
                        Me.Text = .Fields("Form").Value
                        Exit Do
                    End If
                    .MoveNext()
                Loop
            End With
        End If
    End Sub
    Private Sub frmTimeBalanceScreen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each Close is attempted even if an earlier one raises, for example on a recordset that
        ' is already closed.
        On Error Resume Next
        rsLanguage.Close()
        rsEmployee.Close()
        rsHourPlan.Close()
        rsEmployeeLogInOut.Close()
    End Sub
    ''' <summary>
    ''' Each recordset is first opened on its whole table to bind it to its connection; later opens
    ''' pass only SQL. Any failure shows the message and closes the form.
    ''' </summary>
    Private Sub frmTimeBalanceScreen_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim ex As Exception
        Try
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEmployeeLogInOut = New ADODB.Recordset
            rsEmployeeLogInOut.Open("EmployeeLogInOut", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsHourPlan = New ADODB.Recordset
            rsHourPlan.Open("HourPlan", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmTimeBalanceScreen", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        Catch ex
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub
End Class
