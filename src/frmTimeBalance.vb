' Windows form that works out, resets, shows and reports employees' time balances, meaning hours
' worked from the EmployeeLogInOut rows minus the planned hours from each employee's Hourplan row.
' All data goes through ADO recordsets that Load opens and that the Select and Sort helpers reopen
' with SQL built in strSql. Because rsEmployee and rsEmployeeLogInOut are shared, each helper
' leaves them on whatever it queried last, so a caller must read them before the next query. List1
' shows the names and List1_1 holds the matching UserCounter values in the same order, and
' choosing a name loads that single employee into rsEmployee. Start Print sends one of three
' reports (day list per employee, balance summary, archived balances) to a print preview through
' mPD and cPrint, to Word, or to frmTimeBalanceScreen. The OK button archives each nonzero balance
' and moves older log rows to EmployeeLogInOutAll.
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

Public Class frmTimeBalance

    ''' <summary>
    ''' SubWeekDay sets strTimeFrom and strTimeTo, and cmdReCalculate_Click reads them straight
    ''' after that call when it builds filler rows. strSql is scratch text that every query helper
    ''' overwrites before it opens its recordset.
    ''' </summary>
    Dim strTimeFrom, strTimeTo, strSql As String
    ''' <summary>
    ''' Load sets boolFirst, and the first Activated run clears it. boolFirstWrite tells
    ''' WriteCompAllEmp whether an employee block has already started, so a sum line is typed only
    ''' between two employees and after the last one.
    ''' </summary>
    Dim boolFirst, boolFirstWrite As Boolean
    ''' <summary>
    ''' Row index in the current Word table. It is raised before each write, so it always holds the
    ''' last row that was filled.
    ''' </summary>
    Dim intLine As Integer
    ' The complete report's employee and running sum, kept from one printed page to the next.
    Dim lngEmp As Long
    Dim dblWork As Double
    ''' <summary>
    ''' Heading table in the page header for WriteCompAllEmp, or the whole result table for
    ''' WritePrevious and WriteSumAllEmp.
    ''' </summary>
    Dim oTable1 As Word.Table
    ''' <summary>
    ''' Table of the current employee in WriteCompAllEmp; each employee starts a new one.
    ''' </summary>
    Dim oTable2 As Word.Table
    ''' <summary>
    ''' Range of the new paragraph added before each Word table is created. The tables are inserted
    ''' at the selection's range through this field's Tables collection.
    ''' </summary>
    Dim Range As Word.Range

    'Printing Class
    Dim cPrint As New cPrintClass
    ''' <summary>
    ''' Document bound to the print and preview dialogs in PrintPreview. Its BeginPrint and
    ''' PrintPage handlers below feed cPrint, so every page's content comes from the report method
    ''' chosen in mPD_PrintPage.
    ''' </summary>
    Private WithEvents mPD As New PrintDocument
    ' Recordset
    Dim rsLanguage As ADODB.Recordset
    ''' <summary>
    ''' Company name and address row, printed right-aligned at the top of every report and every
    ''' Word document.
    ''' </summary>
    Dim rsMyRec As ADODB.Recordset
    ''' <summary>
    ''' Shared by most methods. LoadList1 fills it with all active employees and SelectEmployee
    ''' narrows it to one, so its content depends on whichever of the two ran last.
    ''' </summary>
    Dim rsEmployee As ADODB.Recordset
    ''' <summary>
    ''' Archived balances. It holds the whole table after Load, the sorted set after SortTimeBalance
    ''' or one year after cmdShow_Click, and cmdOK_Click appends to whichever of these is open.
    ''' </summary>
    Dim rsTimeBalance As ADODB.Recordset
    ''' <summary>
    ''' Planned hours for each weekday, plus From and To times, for one employee. SelectHourPlan
    ''' reloads it, and callers read only its first row.
    ''' </summary>
    Dim rsHourPlan As ADODB.Recordset
    ''' <summary>
    ''' Recreated on each existence check in SelectCompanyHoliday, and left closed afterwards, like
    ''' rsHoliday and rsAbsent in their own checks.
    ''' </summary>
    Dim rsCompanyHoliday As ADODB.Recordset
    Dim rsHoliday As ADODB.Recordset
    Dim rsAbsent As ADODB.Recordset
    ''' <summary>
    ''' Archive table: cmdOK_Click copies each old log row here before it deletes that row from
    ''' EmployeeLogInOut.
    ''' </summary>
    Dim rsEmployeeLogInOutAll As ADODB.Recordset
    ''' <summary>
    ''' Main log recordset. SelectEmployeeLogInOut, SelectEmployeeLog, SortLogFile and
    ''' SelectEmployeeLogUser each reopen it with their own filter and order, and the filler rows in
    ''' cmdReCalculate_Click are added through it.
    ''' </summary>
    Dim rsEmployeeLogInOut As ADODB.Recordset
    ''' <summary>
    ''' Second handle on EmployeeLogInOut, used only for the count in FindRecords, so counting never
    ''' moves the main log recordset while a report loop is walking it.
    ''' </summary>
    Dim rsEmployeeLogInOut2 As ADODB.Recordset

    'Printing
    Private Sub PrintPreviousScreen()
        ' Screen version of the archived-balance report. Each TimeBalance row, sorted by employee
        ' and start date, becomes a Grid3 row with the name, the period, the balance and the note.
        ' Rows whose UserCounter matches no employee are skipped, and On Error Resume Next lets a
        ' failing field be passed over without stopping the fill.
        On Error Resume Next
        Dim intR As Integer
        ' frmTimeBalanceScreen is used through the form's default instance, so the grids filled
        ' below are the same ones that oGrid.Show displays.
        Dim oGrid As frmTimeBalanceScreen = frmTimeBalanceScreen

        oGrid.Frame3.Visible = True
        'Sort Time Balance
        SortTimeBalance()
        intR = 0

        rsTimeBalance.MoveFirst()
        Do While rsTimeBalance.EOF = False
            ' SelectEmployee replaces rsEmployee with the one matching employee, so the name read
            ' below belongs to this archive row.
            If SelectEmployee(CLng(rsTimeBalance("UserCounter").Value)) = True Then
                intR += 1
                ' The cells are addressed by the index that Rows.Add returns for the row it has
                ' just created.
                intR = oGrid.Grid3.Rows.Add
                oGrid.Grid3.Rows(intR).Cells(0).Value = rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value 'Name
                oGrid.Grid3.Rows(intR).Cells(1).Value = Format(rsTimeBalance("TimeBalanceFrom").Value, m_strDateFormat) 'Date from
                oGrid.Grid3.Rows(intR).Cells(2).Value = Format(rsTimeBalance("TimeBalanceTo").Value, m_strDateFormat) 'Date to
                ' Balances are shown with two decimals, so 3.456 is displayed as 3.46.
                oGrid.Grid3.Rows(intR).Cells(3).Value = Format(rsTimeBalance("TimeBalance").Value, "0.00") 'Balance
                ' Appending an empty string turns a Null note into empty cell text.
                oGrid.Grid3.Rows(intR).Cells(4).Value = rsTimeBalance("Note").Value & "" 'Note
            End If
            rsTimeBalance.MoveNext()
        Loop
        oGrid.Show()
        oGrid = Nothing
    End Sub


    ''' <summary>
    ''' Screen version of the balance summary. The first Grid2 row gets the two column titles from
    ''' the language row, and each active employee with a nonzero TimeBalance gets a row with name
    ''' and balance. LoadList1 runs first because rsEmployee may hold only one employee after a
    ''' List1 selection.
    ''' </summary>
    Private Sub PrintScreenSumAllEmp()

        On Error Resume Next
        Dim intR As Integer
        Dim oGrid As frmTimeBalanceScreen = frmTimeBalanceScreen

        oGrid.Frame2.Visible = True
        oGrid.Grid2.Rows.Add()
        ' intR is still 0 at this point, so the titles are written into row 0.
        oGrid.Grid2.Rows(intR).Cells(0).Value = rsLanguage("Coln11").Value
        oGrid.Grid2.Rows(intR).Cells(1).Value = rsLanguage("Coln21").Value

        LoadList1()
        rsEmployee.MoveFirst()
        Do While rsEmployee.EOF = False
            ' Employees whose balance is empty or exactly 0 are left out of the list.
            If rsEmployee("TimeBalance").Value <> "" Then
                If rsEmployee("TimeBalance").Value <> 0 Then
                    intR = oGrid.Grid2.Rows.Add
                    oGrid.Grid2.Rows(intR).Cells(0).Value = (rsEmployee("FirstName").Value & " ") & rsEmployee("SurName").Value 'Name
                    oGrid.Grid2.Rows(intR).Cells(1).Value = Format(rsEmployee("TimeBalance").Value, "0.00") 'Balance
                End If
            End If
            rsEmployee.MoveNext()
        Loop

        oGrid.Show()
        oGrid = Nothing
    End Sub

    ''' <summary>
    ''' Reopens rsEmployeeLogInOut with the log rows of the UserCounter selected in List1_1 that
    ''' fall on DateStart, and returns True when at least one such row exists. DateStart goes into
    ''' the SQL in its default string form between quotes, where CDate compares it with DateIn. On
    ''' an error or an empty result it returns False, and if the recordset is closed it reopens it
    ''' on the whole table so that later State checks and loops still find it open.
    ''' </summary>
    Private Function SelectEmployeeLogUser(ByVal lngUser As Long, ByVal DateStart As Date) As Boolean
        Try
            If rsEmployeeLogInOut.State Then rsEmployeeLogInOut.Close()

            strSql = ("SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) =")
            strSql = (strSql & """" & CLng(List1_1.SelectedItem) & """")
            strSql = (strSql & " AND CDate(DateIn) =")
            strSql = (strSql & """" & DateStart & """")

            rsEmployeeLogInOut.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            ' MoveFirst raises on an empty result, which sends control to the Catch and so gives
            ' the False result.
            rsEmployeeLogInOut.MoveFirst()
            Return True
        Catch
            Err.Clear()
            If rsEmployeeLogInOut.State = ADODB.ObjectStateEnum.adStateClosed Then
                strSql = "SELECT * FROM EmployeeLogInOut"
                rsEmployeeLogInOut.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            End If
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Writes the top of a page of the day report for one employee through cPrint: the company
    ''' block right-justified near the right edge, the employee's name in bold, then bold column
    ''' titles. rsEmployee must already hold that employee. The x positions 30, 210, 260, 290, 450,
    ''' 550 and 630 are the same ones PrintCompAllEmp uses for date, time in, time out, note, hours
    ''' worked, planned hours and balance, so each title sits over its values; Coln7 is the title at
    ''' the note position 290.
    ''' </summary>
    Private Sub PrintHeading()

        Dim oprintDoc As cPrintClass = cPrint


        oprintDoc.pRightJust(Format(rsMyRec("Company").Value, ""), cPrint.PageWidth - 0.5, False)
        oprintDoc.pRightJust(Format(rsMyRec("Adress1").Value, ""), cPrint.PageWidth - 0.5, False)
        oprintDoc.pRightJust(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""), cPrint.PageWidth - 0.5, False)
        oprintDoc.pPrint("", -1, False)
        'User Name
        oprintDoc.FontBold = True
        oprintDoc.pPrint(rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value, 30, False)
        oprintDoc.FontBold = False
        oprintDoc.pPrint("", -1, False)

        oprintDoc.FontBold = True
        oprintDoc.pPrint(rsLanguage("Coln1").Value, 30, True)
        oprintDoc.pRightJust(rsLanguage("Coln2").Value, 210, True)
        oprintDoc.pRightJust(rsLanguage("Coln3").Value, 260, True)
        oprintDoc.pPrint(rsLanguage("Coln7").Value, 290, True)
        oprintDoc.pRightJust(rsLanguage("Coln4").Value, 450, True)
        oprintDoc.pRightJust(rsLanguage("Coln5").Value, 550, True)
        oprintDoc.pRightJust(rsLanguage("Coln6").Value, 630, False)
        oprintDoc.FontBold = False
        oprintDoc.pPrint("", -1, False)
        oprintDoc = Nothing

    End Sub
    ''' <summary>
    ''' Fills one printed page of the day report from rsEmployeeLogInOut, which SortLogFile orders
    ''' by UserCounter and DateIn, then returns so that the next PrintPage call can carry on. For
    ''' each row dated from the employee's TimeBalanceStart on, it prints the times and the note,
    ''' the hours worked less lunch, the planned hours for that weekday, and their difference, which
    ''' it adds to dblWork. The recordset position and the form fields lngEmp and dblWork carry the
    ''' state from one page to the next.
    ''' </summary>
    Private Sub PrintCompAllEmp()

        On Error Resume Next

        Dim dblHoursWork, dblHoursPay, dblBalance As Double
        Dim intWeekday As Integer
        ' Set again on every call. The first UserCounter change met in a call only opens the new
        ' employee, and a later change in the same call prints the sum of the employee in progress
        ' and ends the page.
        Dim boolFirst As Boolean = True

        Dim oprintDoc As cPrintClass = cPrint

        Do While rsEmployeeLogInOut.EOF = False
            ' lngEmp starts at 0 on the first page, so the first row always goes to the Else
            ' branch, which starts the first employee.
            If lngEmp = rsEmployeeLogInOut("UserCounter").Value Then

                ' compareDates gets TimeBalanceStart first and the log date second. A result of 2
                ' or 0 lets the row in, which is the same test that WriteCompAllEmp and
                ' cmdReCalculate_Click use.
                If compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 2 Or compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 0 Then

                    ' DateDiff in minutes, divided by 60, gives decimal hours: 08:00 to 16:30 is
                    ' 510 minutes, which is 8.5 hours.
                    dblHoursWork = DateDiff("n", rsEmployeeLogInOut("TimeIn").Value, rsEmployeeLogInOut("TimeOut").Value)
                    dblHoursWork = (dblHoursWork / 60)

                    ' Weekday with vbSunday numbers the days from Sunday 1 to Saturday 7, and the
                    ' Select below maps each number to that day's Hourplan column.
                    intWeekday = Weekday(rsEmployeeLogInOut("DateIn").Value, vbSunday)

                    ' When there is no plan row, dblHoursPay keeps the value from the previous row
                    ' in this call, or 0 if this is the call's first row.
                    If SelectHourPlan(rsEmployeeLogInOut("UserCounter").Value) = True Then
                        Select Case intWeekday
                            Case 1
                                dblHoursPay = rsHourPlan("Sunday").Value
                            Case 2
                                dblHoursPay = rsHourPlan("Monday").Value
                            Case 3
                                dblHoursPay = rsHourPlan("Tuesday").Value
                            Case 4
                                dblHoursPay = rsHourPlan("Wednesday").Value
                            Case 5
                                dblHoursPay = rsHourPlan("Thursday").Value
                            Case 6
                                dblHoursPay = rsHourPlan("Friday").Value
                            Case 7
                                dblHoursPay = rsHourPlan("Saturday").Value
                        End Select
                    End If

                    'Lunch Rule
                    If dblHoursWork <> 0 Then
                        ' Lunch is taken off only when LunchHours is filled in and is not 0, and
                        ' only for a nonzero span.
                        If rsEmployee("LunchHours").Value <> "" Then
                            If CDbl(rsEmployee("LunchHours").Value) <> 0 Then
                                ' For a negative span, lunch is taken off its size and the sign is
                                ' put back: with LunchHours 0.5, -2.0 becomes -1.5, while a
                                ' positive 8.5 becomes 8.0.
                                If dblHoursWork < 0 Then
                                    dblHoursWork = dblHoursWork * -1
                                    dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                    dblHoursWork = dblHoursWork * -1
                                Else
                                    dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                End If
                            End If
                        End If
                    End If

                    ' Balance for the day: 8.0 worked against 7.5 planned prints 0.5 and adds 0.5
                    ' to the employee's running sum.
                    dblBalance = dblHoursWork - dblHoursPay
                    dblWork = dblWork + dblBalance

                    ' Each value is printed at the same x position as its title in PrintHeading.
                    oprintDoc.pPrint(Format(rsEmployeeLogInOut("DateIn").Value, m_strDateFormat), 30, True)
                    oprintDoc.pRightJust(Format(rsEmployeeLogInOut("TimeIn").Value, m_strTimeFormat), 210, True)
                    oprintDoc.pRightJust(Format(rsEmployeeLogInOut("TimeOut").Value, m_strTimeFormat), 260, True)
                    oprintDoc.pPrint(Format(rsEmployeeLogInOut("DateNote").Value, ""), 290, True)
                    oprintDoc.pRightJust(Format(dblHoursWork, "0.00"), 450, True)
                    oprintDoc.pRightJust(Format(dblHoursPay, "0.00"), 550, True)
                    oprintDoc.pRightJust(Format(dblBalance, "0.00"), 630, False)

                End If
                ' Checked after every row of the current employee, whether the row passed the date
                ' test or not. The next page goes on with the next row.
                If oprintDoc.pEndOfPage(0) Then
                    oprintDoc.pFooter("")
                    oprintDoc.pNewPage()
                    rsEmployeeLogInOut.MoveNext()
                    Exit Sub
                End If

            Else
                ' boolFirst is False only when this call has already started an employee, so that
                ' employee's sum is printed and the page is closed. Exit Sub without MoveNext
                ' leaves the new employee's row current, and the next page opens with that row.
                If boolFirst = False Then

                    oprintDoc.pPrint("", -1, False)
                    oprintDoc.pPrint(rsLanguage("SumColn").Value, 30, True)
                    oprintDoc.pRightJust(Format(dblWork, "0.00"), 630, False)
                    oprintDoc.pFooter("")
                    oprintDoc.pNewPage()
                    Exit Sub
                Else
                    ' First employee of this call, so only a blank line comes before its heading.
                    oprintDoc.pPrint("", -1, False)
                    boolFirst = False
                End If

                ' From here on, the row belongs to the new employee, whose running sum starts at
                ' 0.
                lngEmp = rsEmployeeLogInOut("UserCounter").Value
                dblWork = 0

                ' SelectEmployee loads the employee into rsEmployee, which PrintHeading, the date
                ' test and the lunch rule below all read. If the employee is not found, the row is
                ' passed over without a page check.
                If SelectEmployee(rsEmployeeLogInOut("UserCounter").Value) = True Then
                    PrintHeading()

                    ' Same calculation and output as the branch above, applied to the employee's
                    ' first row.
                    If compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 2 Or compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 0 Then
                        dblHoursWork = DateDiff("n", rsEmployeeLogInOut("TimeIn").Value, rsEmployeeLogInOut("TimeOut").Value)
                        dblHoursWork = (dblHoursWork / 60)

                        intWeekday = Weekday(rsEmployeeLogInOut("DateIn").Value, vbSunday)

                        If SelectHourPlan(rsEmployeeLogInOut("UserCounter").Value) = True Then
                            Select Case intWeekday
                                Case 1
                                    dblHoursPay = rsHourPlan("Sunday").Value
                                Case 2
                                    dblHoursPay = rsHourPlan("Monday").Value
                                Case 3
                                    dblHoursPay = rsHourPlan("Tuesday").Value
                                Case 4
                                    dblHoursPay = rsHourPlan("Wednesday").Value
                                Case 5
                                    dblHoursPay = rsHourPlan("Thursday").Value
                                Case 6
                                    dblHoursPay = rsHourPlan("Friday").Value
                                Case 7
                                    dblHoursPay = rsHourPlan("Saturday").Value
                            End Select
                        End If

                        'Lunch Rule
                        If dblHoursWork <> 0 Then
                            If rsEmployee("LunchHours").Value <> "" Then
                                If CDbl(rsEmployee("LunchHours").Value) <> 0 Then
                                    If dblHoursWork < 0 Then
                                        dblHoursWork = dblHoursWork * -1
                                        dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                        dblHoursWork = dblHoursWork * -1
                                    Else
                                        dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                    End If
                                End If
                            End If
                        End If

                        dblBalance = dblHoursWork - dblHoursPay
                        dblWork = dblWork + dblBalance

                        oprintDoc.pPrint(Format(rsEmployeeLogInOut("DateIn").Value, m_strDateFormat), 30, True)
                        oprintDoc.pRightJust(Format(rsEmployeeLogInOut("TimeIn").Value, m_strTimeFormat), 210, True)
                        oprintDoc.pRightJust(Format(rsEmployeeLogInOut("TimeOut").Value, m_strTimeFormat), 260, True)
                        oprintDoc.pPrint(Format(rsEmployeeLogInOut("DateNote").Value, ""), 290, True)
                        oprintDoc.pRightJust(Format(dblHoursWork, "0.00"), 450, True)
                        oprintDoc.pRightJust(Format(dblHoursPay, "0.00"), 550, True)
                        oprintDoc.pRightJust(Format(dblBalance, "0.00"), 630, False)

                    End If
                    ' Page check after the heading and, if it passed the date test, the first row
                    ' have been written.
                    If oprintDoc.pEndOfPage(0) Then
                        oprintDoc.pFooter("")
                        oprintDoc.pNewPage()
                        rsEmployeeLogInOut.MoveNext()
                        Exit Sub
                    End If
                End If
            End If

            rsEmployeeLogInOut.MoveNext()
        Loop

        ' Once the rows run out, the sum of the last employee is printed.
        oprintDoc.pPrint("", -1, False)
        oprintDoc.pPrint(rsLanguage("SumColn").Value, 30, True)
        oprintDoc.pRightJust(Format(dblWork, "0.00"), 630, False)
        If oprintDoc.HasMorePages = False Then
            oprintDoc.pFooter("")
            oprintDoc.pEndDoc()
        End If
        oprintDoc = Nothing

    End Sub

    ''' <summary>
    ''' Prints the archived-balance report in a single call. It writes the company block and the
    ''' bold titles Coln31 to Coln35, then one line per TimeBalance row, as sorted by
    ''' SortTimeBalance, whose employee exists: name, period, balance and note. The method opens and
    ''' closes the document itself with pStartDoc and pEndDoc.
    ''' </summary>
    Private Sub PrintPrevious()

        Dim oprintDoc As cPrintClass = cPrint

        oprintDoc.pStartDoc()

        ' Here the company block ends 30 units from the right edge, whereas PrintHeading uses 0.5.
        oprintDoc.pRightJust(Format(rsMyRec("Company").Value, ""), cPrint.PageWidth - 30, False)
        oprintDoc.pRightJust(Format(rsMyRec("Adress1").Value, ""), cPrint.PageWidth - 30, False)
        oprintDoc.pRightJust(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""), cPrint.PageWidth - 30, False)

        oprintDoc.pPrint("", -1, False)
        oprintDoc.pPrint("", -1, False)

        oprintDoc.FontBold = True

        oprintDoc.pPrint(rsLanguage("Coln31").Value, 30, True)
        oprintDoc.pRightJust(rsLanguage("Coln32").Value, 250, True)
        oprintDoc.pRightJust(rsLanguage("Coln33").Value, 350, True)
        oprintDoc.pRightJust(rsLanguage("Coln34").Value, 440, True)
        oprintDoc.pPrint(rsLanguage("Coln35").Value, 480, True)

        oprintDoc.FontBold = False
        oprintDoc.pPrint("", -1, False)

        SortTimeBalance()

        rsTimeBalance.MoveFirst()

        Do While rsTimeBalance.EOF = False
            ' SelectEmployee narrows rsEmployee to the employee of this archive row, and a row
            ' without a match prints nothing.
            Dim boolFind As Boolean = SelectEmployee(rsTimeBalance("UserCounter").Value)
            If boolFind = True Then
                oprintDoc.pPrint(rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value, 30, True)
                oprintDoc.pRightJust(Format(rsTimeBalance("TimeBalanceFrom").Value, m_strDateFormat), 250, True)
                oprintDoc.pRightJust(Format(rsTimeBalance("TimeBalanceTo").Value, m_strDateFormat), 350, True)
                oprintDoc.pRightJust(Format(rsTimeBalance("TimeBalance").Value, "0.00"), 440, True)
                oprintDoc.pPrintM(rsTimeBalance("Note").Value, 480, cPrint.PageWidth - 30, False, False)
            End If
            rsTimeBalance.MoveNext()
        Loop

        oprintDoc.pFooter("")
        oprintDoc.pEndDoc()

        oprintDoc = Nothing
    End Sub

    ''' <summary>
    ''' LoadList1 reloads every active employee into rsEmployee, which after a List1 selection
    ''' holds only the selected one.
    ''' </summary>
    Private Sub PrintSumAllEmp()
        ' Prints the balance summary in a single call: the company block, the bold titles Coln11
        ' and Coln21, and one line with name and balance for each active employee whose
        ' TimeBalance is filled in and is not 0. When a line reaches the end of a page, a new page
        ' begins and the company block and titles are printed again before the next line.
        Dim oprintDoc As cPrintClass = cPrint
        oprintDoc.pRightJust(Format(rsMyRec("Company").Value, ""), cPrint.PageWidth - 30, False)
        oprintDoc.pRightJust(Format(rsMyRec("Adress1").Value, ""), cPrint.PageWidth - 30, False)
        oprintDoc.pRightJust(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""), cPrint.PageWidth - 30, False)
        oprintDoc.pPrint("", -1, False)

        oprintDoc.FontBold = True
        oprintDoc.pPrint(rsLanguage("Coln11").Value, 30, True)
        oprintDoc.pRightJust(rsLanguage("Coln21").Value, 300, False)
        oprintDoc.FontBold = False
        oprintDoc.pPrint("", -1, False)


        LoadList1()
        rsEmployee.MoveFirst()
        Do While rsEmployee.EOF = False

            ' Appending an empty string makes a Null balance compare as empty, so such employees
            ' are skipped together with those at 0.
            If rsEmployee("TimeBalance").Value & "" <> "" Then
                If rsEmployee("TimeBalance").Value <> 0 Then

                    oprintDoc.pPrint(rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value, 30, True)
                    oprintDoc.pRightJust(Format(rsEmployee("TimeBalance").Value, "0.00"), 300, False)

                    'Check Page
                    If oprintDoc.pEndOfPage(0) Then
                        oprintDoc.pNewPage()
                        oprintDoc.pRightJust(Format(rsMyRec("Company").Value, ""), cPrint.PageWidth - 30, False)
                        oprintDoc.pRightJust(Format(rsMyRec("Adress1").Value, ""), cPrint.PageWidth - 30, False)
                        oprintDoc.pRightJust(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""), cPrint.PageWidth - 30, False)
                        oprintDoc.pPrint("", -1, False)
                        oprintDoc.FontBold = True
                        oprintDoc.pPrint(rsLanguage("Coln11").Value, 30, True)
                        oprintDoc.pRightJust(rsLanguage("Coln21").Value, 300, False)
                        oprintDoc.FontBold = False
                        oprintDoc.pPrint("", -1, False)
                    End If
                End If
            End If
            rsEmployee.MoveNext()
        Loop

        oprintDoc.pFooter("")
        oprintDoc.pEndDoc()
        oprintDoc = Nothing

    End Sub


    ''' <summary>
    ''' Reopens the shared rsEmployee with only the employee whose UserCounter equals lngUser, and
    ''' returns True when that row exists. The number goes into the SQL as a quoted literal that is
    ''' compared with CLng(UserCounter). Any method reading rsEmployee after this call sees just
    ''' that one row, so a loop over all employees needs LoadList1 again first.
    ''' </summary>
    Private Function SelectEmployee(ByVal lngUser As Long) As Boolean
        Try
            ' State is nonzero while the recordset is open, so it is closed before being reopened
            ' with the new query.
            If rsEmployee.State Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            strSql = (strSql & """" & lngUser & """")

            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            ' An empty result makes MoveFirst raise, so the Catch returns False.
            rsEmployee.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Tells whether a Holiday row for lngUser has StartDate equal to strDate. A new recordset is
    ''' opened on the whole table and closed again, then the filtered query is opened, and MoveFirst
    ''' raises when nothing matches, which gives False. The recordset is closed before returning in
    ''' both cases, so cmdReCalculate_Click uses only the True or False answer.
    ''' </summary>
    Private Function SelectHoliday(ByVal strDate As Date, ByVal lngUser As Long) As Boolean
        Try
            rsHoliday = New ADODB.Recordset
            rsHoliday.Open("Holiday", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            If rsHoliday.State Then rsHoliday.Close()

            strSql = ("SELECT * FROM Holiday WHERE CLng(UserCounter) =")
            strSql = (strSql & """" & lngUser & """")
            strSql = (strSql & " AND CDate(StartDate) =")
            strSql = (strSql & """" & strDate & """")

            rsHoliday.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsHoliday.MoveFirst()
            rsHoliday.Close()
            Return True
        Catch
            Err.Clear()
            rsHoliday.Close()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Same existence test as SelectHoliday, run on the Absent table. The day comes in as a String,
    ''' because VB converts the Date that cmdReCalculate_Click passes, and CDate turns it back into
    ''' a date before it goes into the SQL.
    ''' </summary>
    Private Function SelectAbsence(ByVal strDate As String, ByVal lngUser As Long) As Boolean
        Try
            rsAbsent = New ADODB.Recordset
            rsAbsent.Open("Absent", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            If rsAbsent.State Then rsAbsent.Close()

            strSql = ("SELECT * FROM Absent WHERE CLng(UserCounter) =")
            strSql = (strSql & """" & lngUser & """")
            strSql = (strSql & " AND CDate(StartDate) =")
            strSql = (strSql & """" & CDate(strDate) & """")

            rsAbsent.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsAbsent.MoveFirst()
            rsAbsent.Close()
            Return True

        Catch
            Err.Clear()
            rsAbsent.Close()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reopens rsEmployeeLogInOut with lngUser's rows dated strDate, and returns True when there is
    ''' at least one. cmdReCalculate_Click calls it inside its With rsEmployeeLogInOut block, so the
    ''' rows it adds afterwards go through this reopened recordset into EmployeeLogInOut.
    ''' </summary>
    Private Function SelectEmployeeLog(ByVal strDate As Date, ByVal lngUser As Long) As Boolean

        Try
            If rsEmployeeLogInOut.State Then rsEmployeeLogInOut.Close()

            strSql = ("SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) =")
            strSql = (strSql & """" & lngUser & """")
            strSql = (strSql & " AND CDate(DateIn) =")
            strSql = (strSql & """" & strDate & """")

            rsEmployeeLogInOut.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployeeLogInOut.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Tells whether CompanyHoliday has a row for strDate; the row is not tied to any one employee.
    ''' It follows the same open, test and close pattern as SelectHoliday.
    ''' </summary>
    Private Function SelectCompanyHoliday(ByVal strDate As Date) As Boolean
        'Select Company holiday

        Try
            rsCompanyHoliday = New ADODB.Recordset
            rsCompanyHoliday.Open("CompanyHoliday", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            If rsCompanyHoliday.State Then rsCompanyHoliday.Close()

            strSql = "SELECT * FROM CompanyHoliday WHERE CDate(DateHoliday) ="
            strSql = strSql & """" & strDate & """"

            rsCompanyHoliday.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsCompanyHoliday.MoveFirst()
            rsCompanyHoliday.Close()
            Return True
        Catch
            Err.Clear()
            rsCompanyHoliday.Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sets the form caption, labels, frames, options, check boxes, buttons, tab titles and column
    ''' headers from the rsLanguage row whose Language equals m_FileExt, then leaves. If no row
    ''' matches, the loop runs out and MakeNewRecordset is called with the recordset, English and
    ''' m_FileExt. On Error Resume Next means a missing field leaves only that one control
    ''' unchanged, and the rest are still set.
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

                    Frame1.Text = .Fields("Frame1").Value
                    Frame2.Text = .Fields("Frame2").Value
                    Frame3.Text = .Fields("Frame3").Value

                    Option1.Text = .Fields("Option1").Value
                    Option2.Text = .Fields("Option2").Value
                    Option3.Text = .Fields("Option3").Value

                    chk1.Text = .Fields("chk1").Value
                    chk2.Text = .Fields("chk2").Value
                    chk3.Text = .Fields("chk3").Value

                    cmdOK.Text = .Fields("cmdOK").Value
                    cmdReCalculate.Text = .Fields("cmdReCalculate").Value
                    cmdReset.Text = .Fields("cmdReset").Value
                    cmdStartPrint.Text = .Fields("cmdStartPrint").Value
                    cmdShow.Text = .Fields("cmdShow").Value

                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value

                    ' The six column headers take Coln0 to Coln5, while the printed reports take
                    ' their titles from Coln1 onward in the same row.
                    Column1.HeaderText = .Fields("Coln0").Value
                    Column2.HeaderText = .Fields("Coln1").Value
                    Column3.HeaderText = .Fields("Coln2").Value
                    Column4.HeaderText = .Fields("Coln3").Value
                    Column5.HeaderText = .Fields("Coln4").Value
                    Column6.HeaderText = .Fields("Coln5").Value

                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub
    ''' <summary>
    ''' Reloads rsEmployee with every employee whose LeftCompany is false, ordered by first name and
    ''' then surname, and rebuilds List1 with the names and List1_1 with the UserCounter values in
    ''' that same order. The shared order is what lets List1_SelectedIndexChanged copy the index
    ''' from one list to the other. The loop leaves rsEmployee at EOF, so callers that walk it start
    ''' with MoveFirst.
    ''' </summary>
    Public Sub LoadList1()
        On Error Resume Next

        If rsEmployee.State Then rsEmployee.Close()
        strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
        strSql = strSql & " ORDER BY FirstName, SurName"

        rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        ' With no active employees MoveFirst raises, and under On Error Resume Next both lists
        ' simply end up empty.
        rsEmployee.MoveFirst()

        List1.Items.Clear()
        List1_1.Items.Clear()
        With rsEmployee
            Do While .EOF = False
                List1.Items.Add((.Fields("FirstName").Value & "  ") & .Fields("SurName").Value)
                List1_1.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Must run after rsEmployee points at the selected employee. The year filter comes from that
    ''' employee's TimeBalanceStart, and rows come back in DateIn order, which the day run in
    ''' cmdReCalculate_Click relies on.
    ''' </summary>
    Private Function SelectEmployeeLogInOut() As Boolean

        Try
            If rsEmployeeLogInOut.State Then rsEmployeeLogInOut.Close()

            strSql = ("SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) =")
            ' List1_1.SelectedItem is the UserCounter at the index that List1_SelectedIndexChanged
            ' copied over, so List1's selection has to be set before this call.
            strSql = (strSql & """" & CLng(List1_1.SelectedItem) & """")
            strSql = (strSql & " AND Year(DateIn) =")
            ' The year is written into the SQL as a quoted number for Year(DateIn), so only log
            ' rows from the year of TimeBalanceStart are read.
            strSql = (strSql & """" & Year(CDate(rsEmployee.Fields("TimeBalanceStart").Value)) & """")
            strSql = (strSql & " ORDER BY DateIn")

            rsEmployeeLogInOut.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployeeLogInOut.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reopens rsHourPlan with lngUser's plan rows, and callers then read the weekday columns of
    ''' the first row. It returns False on an empty result or on any error.
    ''' </summary>
    Private Function SelectHourPlan(ByVal lngUser As Long) As Boolean

        Try
            If rsHourPlan.State Then rsHourPlan.Close()

            strSql = "SELECT * FROM Hourplan WHERE CLng(UserCounter) ="
            strSql = strSql & """" & lngUser & """"
            rsHourPlan.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsHourPlan.MoveFirst()
            Return True

        Catch
            Err.Clear()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reopens rsEmployeeLogInOut with every employee's log rows for one year, sorted by
    ''' UserCounter and then DateIn, which is the grouping that PrintCompAllEmp and WriteCompAllEmp
    ''' rely on. The year comes from TimeBalanceStart of whichever employee rsEmployee holds at the
    ''' moment of the call.
    ''' </summary>
    Private Sub SortLogFile()
        Try
            If rsEmployeeLogInOut.State Then rsEmployeeLogInOut.Close()

            strSql = "SELECT * FROM EmployeeLogInOut Where Year(DateIn) ="
            strSql = strSql & """" & Year(CDate(rsEmployee.Fields("TimeBalanceStart").Value)) & """"
            strSql = (strSql & " ORDER BY UserCounter, DateIn")

            rsEmployeeLogInOut.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployeeLogInOut.MoveFirst()
        Catch
            Err.Clear()
            ' With no employee current (or one without a start date) every year's rows are read,
            ' since the report loops over this recordset.
            If rsEmployeeLogInOut.State = ADODB.ObjectStateEnum.adStateClosed Then rsEmployeeLogInOut.Open("SELECT * FROM EmployeeLogInOut ORDER BY UserCounter, DateIn", , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        End Try

    End Sub

    ''' <summary>
    ''' Reopens rsTimeBalance with every archived balance, grouped by UserCounter and ordered by
    ''' TimeBalanceFrom within each group, for the reports of archived balances.
    ''' </summary>
    Private Sub SortTimeBalance()
        On Error Resume Next

        If rsTimeBalance.State Then rsTimeBalance.Close()

        strSql = "SELECT * FROM TimeBalance ORDER BY UserCounter, TimeBalanceFrom"

        rsTimeBalance.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        rsTimeBalance.MoveFirst()

    End Sub
    ''' <summary>
    ''' Returns the planned hours in lngUser's Hourplan row for the weekday of strDate. As a side
    ''' effect it sets strTimeFrom and strTimeTo to that day's From and To times in m_strTimeFormat.
    ''' For example, a Wednesday gives Weekday 4, so Wednesday, WednesdayFrom and WednesdayTo are
    ''' read. When there is no plan row, it returns 0 and leaves both fields as the previous call
    ''' set them.
    ''' </summary>
    Private Function SubWeekDay(ByVal strDate As Date, ByVal lngUser As Long) As Double
        Dim intWeekday As Integer = Weekday(strDate, vbSunday)
        Dim dblHoursPay As Double

        Try
            If SelectHourPlan(lngUser) = True Then
                Select Case intWeekday
                    Case 1
                        dblHoursPay = rsHourPlan("Sunday").Value
                        strTimeFrom = Format(rsHourPlan("SundayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("SundayTo").Value, m_strTimeFormat)
                    Case 2
                        dblHoursPay = rsHourPlan("Monday").Value
                        strTimeFrom = Format(rsHourPlan("MondayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("MondayTo").Value, m_strTimeFormat)
                    Case 3
                        dblHoursPay = rsHourPlan("Tuesday").Value
                        strTimeFrom = Format(rsHourPlan("TuesdayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("TuesdayTo").Value, m_strTimeFormat)
                    Case 4
                        dblHoursPay = rsHourPlan("Wednesday").Value
                        strTimeFrom = Format(rsHourPlan("WednesdayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("WednesdayTo").Value, m_strTimeFormat)
                    Case 5
                        dblHoursPay = rsHourPlan("Thursday").Value
                        strTimeFrom = Format(rsHourPlan("ThursdayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("ThursdayTo").Value, m_strTimeFormat)
                    Case 6
                        dblHoursPay = rsHourPlan("Friday").Value
                        strTimeFrom = Format(rsHourPlan("FridayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("FridayTo").Value, m_strTimeFormat)
                    Case 7
                        dblHoursPay = rsHourPlan("Saturday").Value
                        strTimeFrom = Format(rsHourPlan("SaturdayFrom").Value, m_strTimeFormat)
                        strTimeTo = Format(rsHourPlan("SaturdayTo").Value, m_strTimeFormat)
                End Select
            End If
        Catch
            ' Any error while reading the plan sets the day to zero hours, from 00:00 to 00:00.
            dblHoursPay = 0
            strTimeFrom = "00:00"
            strTimeTo = "00:00"
        End Try
        Return dblHoursPay
    End Function

    ''' <summary>
    ''' Returns how many EmployeeLogInOut rows lngEmployee has across all dates and years, or 0 on
    ''' an error or when there are none, counting through the separate rsEmployeeLogInOut2.
    ''' WriteCompAllEmp uses this count as the number of rows in each employee's Word table.
    ''' </summary>
    Private Function FindRecords(ByVal lngEmployee As Long) As Long
        Try
            If rsEmployeeLogInOut2.State Then rsEmployeeLogInOut2.Close()

            strSql = "SELECT * FROM EmployeeLogInOut Where CLng(UserCounter) ="
            strSql = strSql & """" & lngEmployee & """"
            rsEmployeeLogInOut2.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            ' Moving to the last row before reading RecordCount lets the recordset reach the end
            ' of its result, so the count covers every row.
            rsEmployeeLogInOut2.MoveLast()
            rsEmployeeLogInOut2.MoveFirst()
            Return rsEmployeeLogInOut2.RecordCount
        Catch
            Err.Clear()
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Writes the day report for every employee into a new, visible Word document through
    ''' automation. The company block and a one-row heading table go into the page header, so they
    ''' repeat on each page. In the body, each employee taken from SortLogFile's ordered rows gets a
    ''' name line, a table sized by FindRecords, one table row per log row from TimeBalanceStart on,
    ''' and a sum line that is typed when the next employee starts or after the loop. Each row is
    ''' calculated as in PrintCompAllEmp.
    ''' </summary>
    Private Sub WriteCompAllEmp()

        On Error Resume Next

        'Do Loop for All employee
        Dim dblHoursWork, dblHoursPay, dblBalance As Double
        ' The local dblWork and lngEmp hide the form fields of the same names, so this report
        ' leaves the paging state of the printed report untouched.
        Dim dblWork As Double
        Dim lngEmp As Long
        Dim intWeekday As Integer
        Dim oDoc As Word.Document

        ' A new Word instance is started and made visible, so the document is built where the user
        ' can see it.
        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True
            oDoc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            ' With SeekView on the page header, the company block and heading table typed next
            ' become part of the header.
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            .ActiveWindow.Selection.Font.Size = 10

            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight

            .Selection.TypeText(Format(rsMyRec("Company").Value, ""))
            .Selection.TypeParagraph()

            .Selection.TypeText(Format(rsMyRec("Adress1").Value, ""))
            .Selection.TypeParagraph()
            .Selection.TypeText(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""))
            .Selection.TypeParagraph()
            ' The range of a new paragraph is kept in the Range field, and the table itself is
            ' inserted at the current selection.
            Range = oDoc.Paragraphs.Add.Range
            oTable1 = Me.Range.Tables.Add(.Selection.Range, 1, 7)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable1.Cell(1, 1).Range.Text = rsLanguage("Coln1").Value
            oTable1.Cell(1, 2).Range.Text = rsLanguage("Coln2").Value
            oTable1.Cell(1, 3).Range.Text = rsLanguage("Coln3").Value
            oTable1.Cell(1, 4).Range.Text = rsLanguage("Coln4").Value
            oTable1.Cell(1, 5).Range.Text = rsLanguage("Coln5").Value
            oTable1.Cell(1, 6).Range.Text = rsLanguage("Coln6").Value
            oTable1.Cell(1, 7).Range.Text = rsLanguage("Coln7").Value

            ' Back in the main text, so everything typed from here on is body content.
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument

            SortLogFile()

            ' lngEmp set to 0 makes the first log row start an employee, as it does in
            ' PrintCompAllEmp.
            lngEmp = 0
            boolFirstWrite = True

            rsEmployeeLogInOut.MoveFirst()
            Do While rsEmployeeLogInOut.EOF = False

                If lngEmp = rsEmployeeLogInOut("UserCounter").Value Then
                    If compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 2 Or compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 0 Then

                        'Loop for all \/
                        'Time calculation
                        dblHoursWork = DateDiff("n", rsEmployeeLogInOut("TimeIn").Value, rsEmployeeLogInOut("TimeOut").Value)
                        dblHoursWork = (dblHoursWork / 60)

                        intWeekday = Weekday(rsEmployeeLogInOut("DateIn").Value, vbSunday)
                        If SelectHourPlan(rsEmployeeLogInOut("UserCounter").Value) = True Then
                            Select Case intWeekday
                                Case 1
                                    dblHoursPay = rsHourPlan("Sunday").Value
                                Case 2
                                    dblHoursPay = rsHourPlan("Monday").Value
                                Case 3
                                    dblHoursPay = rsHourPlan("Tuesday").Value
                                Case 4
                                    dblHoursPay = rsHourPlan("Wednesday").Value
                                Case 5
                                    dblHoursPay = rsHourPlan("Thursday").Value
                                Case 6
                                    dblHoursPay = rsHourPlan("Friday").Value
                                Case 7
                                    dblHoursPay = rsHourPlan("Saturday").Value
                            End Select
                        End If

                        'Lunch Rule
                        If dblHoursWork <> 0 Then
                            If rsEmployee("LunchHours").Value <> "" Then
                                If CDbl(rsEmployee("LunchHours").Value) <> 0 Then
                                    If dblHoursWork < 0 Then
                                        dblHoursWork = dblHoursWork * -1
                                        dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                        dblHoursWork = dblHoursWork * -1
                                    Else
                                        dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                    End If
                                End If
                            End If
                        End If

                        dblBalance = dblHoursWork - dblHoursPay
                        dblWork = dblWork + dblBalance

                        ' intLine counts table rows for this employee: after the first row is
                        ' written at 1, the next one goes to row 2.
                        intLine = intLine + 1
                        oTable2.Cell(intLine, 1).Range.Text = Format(rsEmployeeLogInOut("DateIn").Value, m_strDateFormat)
                        oTable2.Cell(intLine, 2).Range.Text = Format(rsEmployeeLogInOut("TimeIn").Value, m_strTimeFormat)
                        oTable2.Cell(intLine, 3).Range.Text = Format(rsEmployeeLogInOut("TimeOut").Value, m_strTimeFormat)
                        oTable2.Cell(intLine, 4).Range.Text = Format(rsEmployeeLogInOut("DateNote").Value, "")
                        oTable2.Cell(intLine, 5).Range.Text = Format(dblHoursWork, "0.00")
                        oTable2.Cell(intLine, 6).Range.Text = Format(dblHoursPay, "0.00")
                        oTable2.Cell(intLine, 7).Range.Text = Format(dblBalance, "0.00")

                    End If
                Else

                    ' Typed after the previous employee's table, giving that employee's total
                    ' before the next name.
                    If boolFirstWrite = False Then
                        .Selection.TypeText(rsLanguage("SumColn").Value & " " & Format(dblWork, "0.00"))
                        .Selection.TypeParagraph()
                    Else
                        boolFirstWrite = False
                    End If

                    lngEmp = rsEmployeeLogInOut("UserCounter").Value
                    dblWork = 0

                    If SelectEmployee(rsEmployeeLogInOut("UserCounter").Value) = True Then
                        .Selection.TypeText(rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value)
                        .Selection.TypeParagraph()
                        Range = oDoc.Paragraphs.Add.Range
                        ' The table gets FindRecords rows for this employee, with CInt narrowing
                        ' the Long count to Integer.
                        oTable2 = Me.Range.Tables.Add(.Selection.Range, CInt(FindRecords(lngEmp)), 7)
                        oTable2.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                        ' intLine is reset to 0 and set to 1 only if the first row passes the date
                        ' test, so in either case the first row written lands in table row 1.
                        intLine = 0

                        If compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 2 Or compareDates(rsEmployee("TimeBalanceStart").Value, rsEmployeeLogInOut("DateIn").Value) = 0 Then

                            dblHoursWork = DateDiff("n", rsEmployeeLogInOut("TimeIn").Value, rsEmployeeLogInOut("TimeOut").Value)
                            dblHoursWork = (dblHoursWork / 60)

                            intWeekday = Weekday(rsEmployeeLogInOut("DateIn").Value, vbSunday)
                            If SelectHourPlan(rsEmployeeLogInOut("UserCounter").Value) = True Then
                                Select Case intWeekday
                                    Case 1
                                        dblHoursPay = rsHourPlan("Sunday").Value
                                    Case 2
                                        dblHoursPay = rsHourPlan("Monday").Value
                                    Case 3
                                        dblHoursPay = rsHourPlan("Tuesday").Value
                                    Case 4
                                        dblHoursPay = rsHourPlan("Wednesday").Value
                                    Case 5
                                        dblHoursPay = rsHourPlan("Thursday").Value
                                    Case 6
                                        dblHoursPay = rsHourPlan("Friday").Value
                                    Case 7
                                        dblHoursPay = rsHourPlan("Saturday").Value
                                End Select
                            End If

                            'Lunch Rule
                            If dblHoursWork <> 0 Then
                                If rsEmployee("LunchHours").Value <> "" Then
                                    If CDbl(rsEmployee("LunchHours").Value) <> 0 Then
                                        If dblHoursWork < 0 Then
                                            dblHoursWork = dblHoursWork * -1
                                            dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                            dblHoursWork = dblHoursWork * -1
                                        Else
                                            dblHoursWork = dblHoursWork - CDbl(rsEmployee("LunchHours").Value)
                                        End If
                                    End If
                                End If
                            End If

                            dblBalance = dblHoursWork - dblHoursPay
                            dblWork = dblWork + dblBalance

                            intLine = 1
                            oTable2.Cell(1, 1).Range.Text = Format(rsEmployeeLogInOut("DateIn").Value, m_strDateFormat)
                            oTable2.Cell(1, 2).Range.Text = Format(rsEmployeeLogInOut("TimeIn").Value, m_strTimeFormat)
                            oTable2.Cell(1, 3).Range.Text = Format(rsEmployeeLogInOut("TimeOut").Value, m_strTimeFormat)
                            oTable2.Cell(1, 4).Range.Text = Format(rsEmployeeLogInOut("DateNote").Value, "")
                            oTable2.Cell(1, 5).Range.Text = Format(dblHoursWork, "0.00")
                            oTable2.Cell(1, 6).Range.Text = Format(dblHoursPay, "0.00")
                            oTable2.Cell(1, 7).Range.Text = Format(dblBalance, "0.00")
                        End If
                    End If
                End If
                'Loop for all /\
                rsEmployeeLogInOut.MoveNext()
            Loop
            ' Total of the last employee, skipped when no log row was read at all.
            If boolFirstWrite = False Then .Selection.TypeText(rsLanguage("SumColn").Value & " " & Format(dblWork, "0.00"))

        End With
        ' Only this reference is dropped, and Word keeps the document open for the user.
        m_wdApp = Nothing

    End Sub
    ''' <summary>
    ''' Same Word layout as WriteCompAllEmp, with a 5-column table headed by Coln31 to Coln35, the
    ''' headings used by PrintPrevious, and a row per archived balance.
    ''' </summary>
    Private Sub WritePrevious()
        On Error Resume Next

        Dim oDoc As Word.Document

        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True
            oDoc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
            .ActiveWindow.Selection.Font.Size = 10

            .Selection.TypeText(Format(rsMyRec("Company").Value, ""))
            .Selection.TypeParagraph()
            .Selection.TypeText(Format(rsMyRec("Adress1").Value, ""))
            .Selection.TypeParagraph()
            .Selection.TypeText(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""))
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument

            ' SortTimeBalance runs before the table is created, because the table's size is its
            ' RecordCount plus one title row.
            SortTimeBalance()
            Range = oDoc.Paragraphs.Add.Range
            oTable1 = Me.Range.Tables.Add(.Selection.Range, rsTimeBalance.RecordCount + 1, 5)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable1.Cell(1, 1).Range.Text = rsLanguage("Coln31").Value
            oTable1.Cell(1, 2).Range.Text = rsLanguage("Coln32").Value
            oTable1.Cell(1, 3).Range.Text = rsLanguage("Coln33").Value
            oTable1.Cell(1, 4).Range.Text = rsLanguage("Coln34").Value
            oTable1.Cell(1, 5).Range.Text = rsLanguage("Coln35").Value

            ' Row 1 holds the titles and the loop writes from row 2 on. Rows set aside for
            ' archives whose employee is not found stay blank at the bottom.
            intLine = 1
            rsTimeBalance.MoveFirst()

            Do While rsTimeBalance.EOF = False
                If SelectEmployee(rsTimeBalance("UserCounter").Value) = True Then
                    intLine = intLine + 1
                    oTable1.Cell(intLine, 1).Range.Text = rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value
                    oTable1.Cell(intLine, 2).Range.Text = Format(rsTimeBalance("TimeBalanceFrom").Value, m_strDateFormat)
                    oTable1.Cell(intLine, 3).Range.Text = Format(rsTimeBalance("TimeBalanceTo").Value, m_strDateFormat)
                    oTable1.Cell(intLine, 4).Range.Text = Format(rsTimeBalance("TimeBalance").Value, "0.00")
                    oTable1.Cell(intLine, 5).Range.Text = rsTimeBalance("Note").Value
                End If
                rsTimeBalance.MoveNext()
            Loop
        End With
        m_wdApp = Nothing

    End Sub
    ''' <summary>
    ''' Same Word layout, with a 2-column table headed by Coln11 and Coln21, the headings used by
    ''' PrintSumAllEmp, and a row per employee with a balance.
    ''' </summary>
    Private Sub WriteSumAllEmp()
        On Error Resume Next

        Dim oDoc As Word.Document

        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True
            oDoc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
            .ActiveWindow.Selection.Font.Size = 10

            .Selection.TypeText(Format(rsMyRec("Company").Value, ""))
            .Selection.TypeParagraph()
            .Selection.TypeText(Format(rsMyRec("Adress1").Value, ""))
            .Selection.TypeParagraph()
            .Selection.TypeText(Format(rsMyRec("Zip").Value, "") & " " & Format(rsMyRec("Town").Value, ""))
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument

            ' LoadList1 reloads every active employee, and the table gets one row for each of them
            ' plus the title row. Employees without a balance leave their rows empty at the end.
            LoadList1()
            Range = oDoc.Paragraphs.Add.Range
            oTable1 = Me.Range.Tables.Add(.Selection.Range, rsEmployee.RecordCount + 1, 2)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable1.Cell(1, 1).Range.Text = rsLanguage("Coln11").Value
            oTable1.Cell(1, 2).Range.Text = rsLanguage("Coln21").Value

            intLine = 1
            rsEmployee.MoveFirst()
            Do While rsEmployee.EOF = False

                If rsEmployee("TimeBalance").Value <> "" Then
                    If rsEmployee("TimeBalance").Value <> 0 Then

                        intLine = intLine + 1
                        oTable1.Cell(intLine, 1).Range.Text = rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value
                        oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("TimeBalance").Value, "0.00")

                    End If
                End If
                rsEmployee.MoveNext()
            Loop
        End With
        m_wdApp = Nothing
    End Sub

    ''' <summary>
    ''' Resets every employee's balance to the date in txtDate. Selecting each List1 entry loads
    ''' that one employee into rsEmployee. A balance that is filled in and nonzero is first archived
    ''' as a TimeBalance row covering TimeBalanceStart up to the reset date; the balance is then set
    ''' to 0 and TimeBalanceStart to the reset date. For example, a balance of 3.25 becomes an
    ''' archived row with the old start, the reset date and 3.25, and the employee starts again at
    ''' 0. The log rows are moved afterwards.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim i As Integer

        On Error Resume Next
        Frame2.Visible = False

        For i = 0 To List1.Items.Count - 1
            ' Changing SelectedIndex raises List1_SelectedIndexChanged, whose SelectEmployee call
            ' leaves only this employee in rsEmployee for the inner loop.
            List1.SelectedIndex = i

            With rsEmployee
                .MoveFirst()
                Do While .EOF = False
                    ' AndAlso stops the zero test from running on an empty or Null balance.
                    If .Fields("TimeBalance").Value & "" <> "" AndAlso .Fields("TimeBalance").Value <> 0 Then
                        rsTimeBalance.AddNew()
                        rsTimeBalance.Fields("UserCounter").Value = CLng(.Fields("UserCounter").Value)
                        rsTimeBalance.Fields("UserName").Value = (.Fields("FirstName").Value & " ") & .Fields("SurName").Value
                        rsTimeBalance.Fields("TimeBalanceFrom").Value = CDate(.Fields("TimeBalanceStart").Value)
                        rsTimeBalance.Fields("TimeBalanceTo").Value = CDate(txtDate.Text)
                        rsTimeBalance.Fields("TimeBalance").Value = CDbl(.Fields("TimeBalance").Value)
                        rsTimeBalance.Update()
                    End If
                    ' Every employee visited gets the new start date, whether or not a balance was
                    ' archived.
                    .Fields("TimeBalance").Value = 0
                    .Fields("TimeBalanceStart").Value = CDate(txtDate.Text)
                    .Update()
                    .MoveNext()
                Loop
            End With
        Next i

        ' The log rows dated before the new start are copied to EmployeeLogInOutAll and deleted;
        ' later rows stay for the next balance.
        If rsEmployeeLogInOut.State Then rsEmployeeLogInOut.Close()
        ' Opened on all log rows, not on one employee's rows, so the move covers every employee.
        rsEmployeeLogInOut.Open("SELECT * FROM EmployeeLogInOut", , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        With rsEmployeeLogInOut
            .MoveFirst()
            Do While .EOF = False
                If compareDates(CDate(txtDate.Text), .Fields("DateIn").Value) = 1 Then
                    rsEmployeeLogInOutAll.AddNew()
                    rsEmployeeLogInOutAll.Fields("UserCounter").Value = CLng(.Fields("UserCounter").Value)
                    rsEmployeeLogInOutAll.Fields("DateIn").Value = CDate(.Fields("DateIn").Value)
                    ' Both times are written into the archive formatted with m_strTimeFormat.
                    rsEmployeeLogInOutAll.Fields("TimeIn").Value = Format(.Fields("TimeIn").Value, m_strTimeFormat)
                    rsEmployeeLogInOutAll.Fields("TimeOut").Value = Format(.Fields("TimeOut").Value, m_strTimeFormat)
                    rsEmployeeLogInOutAll.Fields("UserName").Value = Trim(.Fields("UserName").Value)
                    rsEmployeeLogInOutAll.Fields("DateNote").Value = .Fields("DateNote").Value & ""
                    rsEmployeeLogInOutAll.Update()
                    ' The copy is written to the archive before the original row is deleted.
                    .Delete(ADODB.AffectEnum.adAffectCurrent)
                End If
                .MoveNext()
            Loop
        End With

        MsgBox("Finished resetting !")
    End Sub

    ''' <summary>
    ''' Recalculates TimeBalance for each employee in List1, from TimeBalanceStart up to yesterday.
    ''' Hours worked come from the logs dated from the start on, and planned hours from the Hourplan
    ''' weekday columns. Weekdays without a log are then filled in with a row for a company holiday,
    ''' an absence or a holiday, counted as both planned and worked, or otherwise with a missing-day
    ''' row that counts as planned with 0 worked. Lunch multiplied by the number of days is taken
    ''' off both totals before the balance is stored.
    ''' </summary>
    Private Sub cmdReCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReCalculate.Click

        Dim dblHoursPay As Double

        ' Any error prints its description to the debug output, and execution carries on at the
        ' statement after the one that failed.
        On Error GoTo ErrHandle

        Dim dtmTimestart, dtmTimeEnd As Date
        Dim dblTotalPay, dblAddLunch, dblHoursWork, dblHour As Double
        Dim i, intTotalDays, intOldDay, intWeekDay, b As Integer
        Dim lngUserCount As Long
        Dim strName As String

        With rsEmployeeLogInOut
            For i = 0 To List1.Items.Count - 1
                ' Changing SelectedIndex makes List1_SelectedIndexChanged load this employee into
                ' rsEmployee, which SelectEmployeeLogInOut and the code below both read.
                List1.SelectedIndex = i

                'Reset LoggedWork, LoggedPay, and HoursWork for new caluculation
                dblHoursWork = 0
                dblTotalPay = 0
                intTotalDays = 0
                ' intOldDay holds the date, as the number ToOADate gives, of the last day counted.
                ' It starts at 0 so that the first day always counts.
                intOldDay = 0

                ' An employee with no log row in the start year is left unchanged, because their
                ' TimeBalance is not recalculated or updated.
                If SelectEmployeeLogInOut() = True Then
                    .MoveFirst()

                    lngUserCount = rsEmployee.Fields("UserCounter").Value
                    strName = ((rsEmployee.Fields("FirstName").Value & " ") & rsEmployee.Fields("SurName").Value)

                    Do Until .EOF

                        'Only do from start of Last Day
                        'For Holidaay
                        If (compareDates(rsEmployee.Fields("TimeBalanceStart").Value, .Fields("DateIn").Value) = 2 Or compareDates(rsEmployee.Fields("TimeBalanceStart").Value, .Fields("DateIn").Value) = 0) Then
                            intWeekDay = Weekday(.Fields("DateIn").Value, vbSunday)

                            'Count total days for bonus
                            If intOldDay <> CDate(.Fields("DateIn").Value).ToOADate() Then
                                intTotalDays = intTotalDays + 1
                                intOldDay = CDate(.Fields("DateIn").Value).ToOADate()


                                If SelectHourPlan(lngUserCount) = True Then
                                    Select Case intWeekDay
                                        Case 1
                                            dblHoursPay = rsHourPlan.Fields("Sunday").Value
                                        Case 2
                                            dblHoursPay = rsHourPlan.Fields("Monday").Value
                                        Case 3
                                            dblHoursPay = rsHourPlan.Fields("Tuesday").Value
                                        Case 4
                                            dblHoursPay = rsHourPlan.Fields("Wednesday").Value
                                        Case 5
                                            dblHoursPay = rsHourPlan.Fields("Thursday").Value
                                        Case 6
                                            dblHoursPay = rsHourPlan.Fields("Friday").Value
                                        Case 7
                                            dblHoursPay = rsHourPlan.Fields("Saturday").Value
                                    End Select

                                    ' Minutes between TimeIn and TimeOut, turned into hours: 07:30
                                    ' to 16:00 is 510 minutes, which is 8.5 hours.
                                    dblHour = DateDiff("n", .Fields("TimeIn").Value, .Fields("TimeOut").Value)
                                    dblHour = (dblHour / 60)

                                    ' Format rounds the running sum to two decimals, and the
                                    ' string is converted back to Double, so 7.5 plus 0.3333
                                    ' stores 7.83.
                                    dblHoursWork = Format(dblHoursWork + dblHour, "###,##0.00")
                                    ' Planned hours are added only when a plan row exists, the
                                    ' same condition under which the day's hours worked are added.
                                    dblTotalPay = dblTotalPay + dblHoursPay
                                End If
                            End If
                        End If
                        .MoveNext()
                    Loop


                    ' The fill-in pass starts again from TimeBalanceStart and ends with yesterday,
                    ' so today is never checked.
                    dtmTimestart = CDate(rsEmployee.Fields("TimeBalanceStart").Value)
                    dtmTimeEnd = DateAdd("d", -1, Now)

                    ' intTotalDays is replaced here by the number of days between the two dates,
                    ' and this is also the count the lunch rule multiplies by. For example, a
                    ' start on a Monday with today being Thursday of that week gives Wednesday as
                    ' yesterday and 2 days.
                    intTotalDays = DateDiff("d", dtmTimestart, dtmTimeEnd)

                    'if have log hour but not in log file then subtract total hourpay
                    For b = 1 To intTotalDays
                        ' The date moves forward before the check, so the days examined run from
                        ' the day after the start up to yesterday; in the example above, that is
                        ' Tuesday and Wednesday.
                        dtmTimestart = DateAdd("d", 1, dtmTimestart)
                        ' SelectEmployeeLog reopens rsEmployeeLogInOut with just this user and
                        ' day, so the AddNew calls below add to that recordset and through it to
                        ' the EmployeeLogInOut table.
                        If SelectEmployeeLog(dtmTimestart, lngUserCount) = False Then
                            ' A Saturday or Sunday without a log is skipped, whatever the plan
                            ' holds for that day.
                            If Weekday(dtmTimestart, vbSunday) <> 1 And Weekday(dtmTimestart, vbSunday) <> 7 Then
                                Debug.Print("Not found in Log: " & lngUserCount)
                                ' The checks run in a fixed order, company holiday, then the
                                ' employee's absence, then the employee's holiday, then missing,
                                ' and the first one that matches decides the note.
                                If SelectCompanyHoliday(dtmTimestart) = True Then
                                    Debug.Print(dtmTimestart & " " & rsLanguage.Fields("strComp").Value)

                                    ' Planned hours for that weekday; SubWeekDay also sets the
                                    ' From and To times written into the filler row just below.
                                    dblTotalPay = dblTotalPay + SubWeekDay(dtmTimestart, lngUserCount)
                                    ' The filler row counts as worked from its times, as it will in
                                    ' the next recalculation.
                                    dblHoursWork = dblHoursWork + DateDiff("n", strTimeFrom, strTimeTo) / 60

                                    'If find holiday Get Hourly
                                    .AddNew()
                                    .Fields("UserCounter").Value = lngUserCount
                                    .Fields("DateIn").Value = dtmTimestart
                                    .Fields("TimeIn").Value = strTimeFrom
                                    .Fields("TimeOut").Value = strTimeTo
                                    .Fields("UserName").Value = strName
                                    .Fields("DateNote").Value = rsLanguage.Fields("strComp").Value
                                    .Update()
                                Else
                                    ' An absence that starts on that day is filled in the same way
                                    ' as a company holiday, with the sick text as the note.
                                    If SelectAbsence(dtmTimestart, lngUserCount) = True Then
                                        Debug.Print(dtmTimestart & " " & rsLanguage.Fields("strSick").Value)

                                        dblTotalPay = dblTotalPay + SubWeekDay(dtmTimestart, lngUserCount)
                                        dblHoursWork = dblHoursWork + DateDiff("n", strTimeFrom, strTimeTo) / 60

                                        'If find holiday Get Hourly
                                        .AddNew()
                                        .Fields("UserCounter").Value = lngUserCount
                                        .Fields("DateIn").Value = dtmTimestart
                                        .Fields("TimeIn").Value = strTimeFrom
                                        .Fields("TimeOut").Value = strTimeTo
                                        .Fields("UserName").Value = strName
                                        .Fields("DateNote").Value = rsLanguage.Fields("strSick").Value
                                        .Update()
                                    Else
                                        ' A holiday that starts on that day is filled in the same
                                        ' way, with the holiday text as the note.
                                        If SelectHoliday(dtmTimestart, lngUserCount) = True Then
                                            Debug.Print(dtmTimestart & " " & rsLanguage.Fields("strHoliday").Value)

                                            dblTotalPay = dblTotalPay + SubWeekDay(dtmTimestart, lngUserCount)
                                            dblHoursWork = dblHoursWork + DateDiff("n", strTimeFrom, strTimeTo) / 60

                                            'If find holiday Get Hourly
                                            .AddNew()
                                            .Fields("UserCounter").Value = lngUserCount
                                            .Fields("DateIn").Value = dtmTimestart
                                            .Fields("TimeIn").Value = strTimeFrom
                                            .Fields("TimeOut").Value = strTimeTo
                                            .Fields("UserName").Value = strName
                                            .Fields("DateNote").Value = rsLanguage.Fields("strHoliday").Value
                                            .Update()
                                        Else
                                            Debug.Print(dtmTimestart & " " & rsLanguage.Fields("strMissing").Value)

                                            ' The day has no log, company holiday, absence or
                                            ' holiday. Its planned hours are added to dblTotalPay,
                                            ' and the inserted row is 00:00 to 00:00, so it reads
                                            ' as zero hours worked.
                                            dblTotalPay = dblTotalPay + SubWeekDay(dtmTimestart, lngUserCount)

                                            .AddNew()
                                            .Fields("UserCounter").Value = lngUserCount
                                            .Fields("DateIn").Value = dtmTimestart
                                            .Fields("TimeIn").Value = "00:00"
                                            .Fields("TimeOut").Value = "00:00"
                                            .Fields("UserName").Value = strName
                                            .Fields("DateNote").Value = rsLanguage.Fields("strMissing").Value
                                            .Update()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next


                    ' For example, LunchHours 0.5 over 20 days takes 10 hours off both totals,
                    ' which leaves their difference unchanged whenever the first branch below
                    ' applies.
                    If rsEmployee.Fields("LunchHours").Value <> "" Then
                        If CDbl(rsEmployee.Fields("LunchHours").Value) <> 0 Then
                            'Added lunch 
                            dblAddLunch = CDbl(rsEmployee.Fields("LunchHours").Value) * intTotalDays
                            dblHoursWork = dblHoursWork - dblAddLunch
                            dblTotalPay = dblTotalPay - dblAddLunch

                        End If
                    End If


                    ' When both totals are positive, the balance is hours worked minus planned
                    ' hours: 160.00 worked and 152.00 planned store 8.00.
                    If dblHoursWork > 0 And dblTotalPay > 0 Then
                        rsEmployee.Fields("TimeBalance").Value = Format(dblHoursWork - dblTotalPay, "0.00")


                    ElseIf dblHoursWork = 0 Then
                        ' When no hours were worked at all, the stored value is dblTotalPay
                        ' itself.
                        rsEmployee.Fields("TimeBalance").Value = Format(dblTotalPay, "0.00")


                    ElseIf dblTotalPay < 0 Then
                        rsEmployee.Fields("TimeBalance").Value = Format(dblHoursWork + dblTotalPay, "0.00")


                    End If
                    ' If none of the three cases matched, the old TimeBalance is written back
                    ' unchanged.
                    rsEmployee.Update()
                End If
            Next i
        End With
        MsgBox("Finished re-calculating !")
        Exit Sub
ErrHandle:
        Debug.Print(Err.Description)
        Resume Next

    End Sub

    ''' <summary>
    ''' Shows frmTimeBalanceScreen with its Frame2 and Frame1 panels visible. This method only sets
    ''' the panels' visibility and shows the form.
    ''' </summary>
    Private Sub PrintScreenCompAllEmp()
        Dim oGrid As frmTimeBalanceScreen = frmTimeBalanceScreen

        ' Frame1 lies inside Frame2, which covers the same place.
        oGrid.Frame2.Visible = True
        oGrid.Frame1.Visible = True
        oGrid.Show()

        oGrid = Nothing
    End Sub
    
    ''' <summary>
    ''' Asks for a printer with a PrintDialog bound to mPD, and on OK shows a maximized landscape
    ''' print preview of mPD. The preview raises mPD's BeginPrint and PrintPage events, whose
    ''' handlers pick the report from Option1 and Option2.
    ''' </summary>
    Private Sub PrintPreview()

        'Show printer dialouge box
        Dim printdlg As New PrintDialog()

        With printdlg
            .Document = mPD
            .AllowPrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .ShowHelp = False
            .ShowNetwork = True
        End With

        If printdlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            mPD.DefaultPageSettings.Landscape = True
            Dim PPVW As New PrintPreviewDialog()
            With PPVW
                .WindowState = FormWindowState.Maximized
                .Document = mPD
                .ShowDialog()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Option1 picks the day report, Option2 the balance summary, and neither of them the archived
    ''' balances. Within each choice, chk1 sends the report to the print preview, chk2 to Word, and
    ''' neither of them to the screen form.
    ''' </summary>
    Private Sub cmdStartPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartPrint.Click
        If Option1.Checked = True Then
            If chk1.Checked = True Then
                PrintPreview()
            Else
                If chk2.Checked = True Then
                    WriteCompAllEmp()
                Else
                    PrintScreenCompAllEmp()
                End If
            End If
        Else
            If Option2.Checked = True Then
                If chk1.Checked = True Then
                    PrintPreview()
                Else
                    If chk2.Checked = True Then
                        WriteSumAllEmp()
                    Else
                        PrintScreenSumAllEmp()
                    End If
                End If
            Else
                If chk1.Checked = True Then
                    PrintPreview()
                Else
                    If chk2.Checked = True Then
                        WritePrevious()
                    Else
                        PrintPreviousScreen()
                    End If
                End If
            End If
        End If
    End Sub 

    ''' <summary>
    ''' Does its setup only on the first activation after a successful Load: the year box gets the
    ''' current year, the captions are loaded, and then List1 and List1_1 are filled. Later
    ''' activations do nothing, so the lists are not reloaded when the user comes back to the form.
    ''' </summary>
    Private Sub frmTimeBalance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        If boolFirst = True Then

            txtYear.Text = Year(Now)

            ReadText()
            LoadList1()

            boolFirst = False
        End If
    End Sub
    ''' <summary>
    ''' Closes the recordsets opened in Load; On Error Resume Next lets the others still close when
    ''' one of them is already closed.
    ''' </summary>
    Private Sub frmTimeBalance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        rsLanguage.Close()
        rsEmployee.Close()
        rsEmployeeLogInOut.Close()
        rsEmployeeLogInOut2.Close()
        rsEmployeeLogInOutAll.Close()
        rsHourPlan.Close()
        rsMyRec.Close()
        rsTimeBalance.Close()
    End Sub

    ''' <summary>
    ''' Opens each recordset on its whole table, so that every later State check finds an open
    ''' object and rsEmployeeLogInOutAll is ready for the reset. The language rows come from
    ''' m_ConLanguage and all the others from m_ConEmployee. boolFirst is set last, so the one-time
    ''' setup in Activated runs only when every open succeeded; any failure shows its message and
    ''' closes the form.
    ''' </summary>
    Private Sub frmTimeBalance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsTimeBalance = New ADODB.Recordset
            rsTimeBalance.Open("TimeBalance", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsEmployeeLogInOut = New ADODB.Recordset
            rsEmployeeLogInOut.Open("EmployeeLogInOut", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsEmployeeLogInOut2 = New ADODB.Recordset
            rsEmployeeLogInOut2.Open("EmployeeLogInOut", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsEmployeeLogInOutAll = New ADODB.Recordset
            rsEmployeeLogInOutAll.Open("EmployeeLogInOutAll", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsHourPlan = New ADODB.Recordset
            rsHourPlan.Open("HourPlan", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmTimeBalance", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub


    'Printing
    Private Sub mPD_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles mPD.BeginPrint

        ' Each print or preview run starts a new document in cPrint before the first page is
        ' requested.
        cPrint.pStartDoc()

    End Sub
    ''' <summary>
    ''' Passes the page's event arguments to cPrint, then lets the selected report write this page.
    ''' PrintCompAllEmp stops at a page end and carries on at the next call, while PrintSumAllEmp
    ''' and PrintPrevious write their whole report in a single call.
    ''' </summary>
    Private Sub mPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles mPD.PrintPage

        ' cPrint receives the current page's event arguments before any report method writes to
        ' it.
        cPrint.PrintPage = e
        If Option1.Checked = True Then
            ' SortLogFile has to run before PrintCompAllEmp, which reads rsEmployeeLogInOut in
            ' employee order. It runs on the first page only; later pages go on from the row
            ' where the previous page stopped.
            If cPrint.PageNumber = 1 Then
                SortLogFile()
                ' Reset so that the first log row starts an employee and the running sum starts at
                ' 0.
                lngEmp = 0
                dblWork = 0
            End If
            PrintCompAllEmp()
        Else
            If Option2.Checked = True Then
                PrintSumAllEmp()
            Else
                PrintPrevious()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reopens rsTimeBalance with the archived balances whose TimeBalanceFrom falls in the year
    ''' typed into txtYear, sorted by employee and start date, and shows them in Grid1. A year
    ''' without rows makes MoveFirst raise and a non-numeric year makes CInt raise, and both end in
    ''' the beep and the message. rsTimeBalance keeps this single year until another method reopens
    ''' it.
    ''' </summary>
    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click

        Try
            If rsTimeBalance.State Then rsTimeBalance.Close()
            strSql = "SELECT * FROM TimeBalance WHERE Year(TimeBalanceFrom) ="
            strSql = strSql & """" & CInt(txtYear.Text) & """"
            strSql = strSql & " ORDER BY UserCounter, TimeBalanceFrom"

            rsTimeBalance.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsTimeBalance.MoveFirst()
            ShowTimeBalance()
        Catch : Err.Clear() : Beep()
            MsgBox("No Time Balance for this year !", MsgBoxStyle.Exclamation, "Time Balance")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds Grid1 from rsTimeBalance, one grid row per record. intR starts at -1 and is raised
    ''' before each Rows.Add, so on the cleared grid it matches each new row's index: 0, 1, 2 and so
    ''' on.
    ''' </summary>
    Private Sub ShowTimeBalance()

        Dim intR As Integer = -1
        Grid1.Rows.Clear()
        With rsTimeBalance
            .MoveFirst()
            Do While .EOF = False
                intR += 1
                Grid1.Rows.Add()

                Grid1.Rows(intR).Cells(0).Value = .Fields("UserCounter").Value
                Grid1.Rows(intR).Cells(1).Value = .Fields("UserName").Value
                Grid1.Rows(intR).Cells(2).Value = Format(.Fields("TimeBalanceFrom").Value, m_strDateFormat)
                Grid1.Rows(intR).Cells(3).Value = Format(.Fields("TimeBalanceTo").Value, m_strDateFormat)
                Grid1.Rows(intR).Cells(4).Value = Format(.Fields("TimeBalance").Value, "0.00")
                ' A Null note is shown as empty text.
                Grid1.Rows(intR).Cells(5).Value = .Fields("Note").Value & ""

                .MoveNext()
            Loop
        End With
        Grid1.Refresh()

    End Sub

    ''' <summary>
    ''' Keeps List1_1 on the same index, so that List1_1.SelectedItem is the UserCounter of the
    ''' chosen name. It then loads that employee into rsEmployee and shows the start date in
    ''' Frame1's caption and the balance in txtBalance. The recalculation and reset loops rely on
    ''' this handler's SelectEmployee call when they change SelectedIndex.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        List1_1.SelectedIndex = List1.SelectedIndex
        If SelectEmployee(CLng(List1_1.SelectedItem)) = True Then
            Frame1.Text = rsLanguage("Frame1").Value & "  " & rsEmployee("TimeBalanceStart").Value
            txtBalance.Text = Format(rsEmployee("TimeBalance").Value, "0.00")

        End If
    End Sub

    ''' <summary>
    ''' The chosen date goes into txtDate in m_strDateFormat, which cmdOK_Click reads back with
    ''' CDate. The picker and the text box swap visibility so that only one of them shows at a time.
    ''' </summary>
    Private Sub dateReset_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateReset.CloseUp
        txtDate.Text = Format(dateReset.Value, m_strDateFormat)
        dateReset.Visible = False
        txtDate.Visible = True
    End Sub

    ''' <summary>
    ''' Clicking the text replaces it with the date picker, and closing the picker swaps them back.
    ''' </summary>
    Private Sub txtDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDate.Click
        dateReset.Visible = True
        txtDate.Visible = False
    End Sub
    ''' <summary>
    ''' Option1 to Option3 are kept mutually exclusive by hand, because checking one of them clears
    ''' the other two.
    ''' </summary>
    Private Sub Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged
        If Option1.Checked = True Then
            Option2.Checked = False
            Option3.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion, seen from Option2.
    ''' </summary>
    Private Sub Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        If Option2.Checked = True Then
            Option1.Checked = False
            Option3.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion, seen from Option3.
    ''' </summary>
    Private Sub Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged
        If Option3.Checked = True Then
            Option1.Checked = False
            Option2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' chk1 to chk3 likewise allow only one output target at a time. With none of them checked,
    ''' cmdStartPrint_Click uses the screen form.
    ''' </summary>
    Private Sub chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged
        If chk1.Checked = True Then
            chk2.Checked = False
            chk3.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion, seen from chk2.
    ''' </summary>
    Private Sub chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged
        If chk2.Checked = True Then
            chk1.Checked = False
            chk3.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion, seen from chk3.
    ''' </summary>
    Private Sub chk3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk3.CheckedChanged
        If chk3.Checked = True Then
            chk1.Checked = False
            chk2.Checked = False
        End If
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
    End Sub
End Class
