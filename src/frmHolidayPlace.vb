' Shows one month as a grid of 42 day cells, six rows of seven from Monday to Sunday, each filled
' with text and a color taken from the company holiday, to-do, holiday and employee tables. Load
' opens every recordset on its connection and captures the form layout; each Select function later
' reopens one of those recordsets with a filtered query on that same connection. A change of the
' month spinner looks up the localized month name and calls NewMonth. NewMonth clears the cells,
' colors them, builds each cell's text in strDays, and ShowMonth copies that text into the cells.
' Activated returns the view to the current month, and Resize rescales every control from the
' sizes captured at load.
Imports ADODB
Public Class frmHolidayPlace
#Region "Local Variables"
    ''' <summary>
    ''' c keeps one column per control and seven rows: name, left, top, width, height, font size and
    ''' font style, all stored as text. Its second dimension starts with upper bound 0, so the first
    ''' control lands in column 1. xx and yy hold the client size at load and serve as the divisors
    ''' in Resize.
    ''' </summary>
    Private c(6, 0) As String, xx&, yy&
    ''' <summary>
    ''' strSql is rebuilt from scratch by every Select function. intWeekDay is the weekday of the
    ''' 1st counted from Monday as 0 through Sunday as 6.
    ''' </summary>
    Dim strSql$, intWeekDay%
    ''' <summary>
    ''' strDays is used from index 1 to 42, where index i holds the text for cell lstDaysi; index 0
    ''' is never written. boolFirst is True only between Load and the end of the first Activated.
    ''' </summary>
    Dim strDays(42) As String, dateDay(42) As Date, boolFirst As Boolean, strMonth$, lngLine#, lngStartLine#
    ''' <summary>
    ''' Holds the day and month name rows, one per language, matched on the Language column against
    ''' m_FileExt. It is reopened on every month change.
    ''' </summary>
    Dim rsDayMonths As Recordset
    ''' <summary>
    ''' After ShowText this recordset stays on the row for the current language, and NewMonth reads
    ''' its txtHoliday and txtBirthday columns from that current row.
    ''' </summary>
    Dim rsLanguage As Recordset
    Dim rsCompanyHoliday As Recordset
    Dim rsHoliday As Recordset
    Dim rsEmployee As Recordset
    Dim rsToDo As Recordset
#End Region
    ''' <summary>
    ''' Reopens rsEmployee on employees whose LeftCompany is false and whose birth month equals
    ''' intMonth, ordered by birth date. ADO raises an error on MoveFirst when no row matches, so
    ''' the function returns False both for an empty result and for a failed query, and callers then
    ''' skip the loop.
    ''' </summary>
    Private Function SelectEmployee2(ByVal intMonth As Integer) As Boolean
        Try
            ' Opening a Recordset that is already open raises an error, so it is closed first.
            ' Open is given no connection, so the one set in Load is reused.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee " & _
                     "WHERE CBool(LeftCompany) = False"
            strSql = strSql & " AND Month(DateOfBirth) ="
            ' The number goes into the SQL text between double quotes, so month 3 gives ... AND
            ' Month(DateOfBirth) ="3" ORDER BY DateOfBirth.
            strSql = strSql & Chr(34) & CStr(intMonth) & Chr(34)
            strSql = strSql & " ORDER BY DateOfBirth"
            With rsEmployee
                .Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                .MoveFirst()
            End With
            SelectEmployee2 = True
        Catch
            Err.Clear()
            SelectEmployee2 = False
        End Try
    End Function
    ''' <summary>
    ''' Reopens rsEmployee on the one row whose UserCounter equals lngUser. This shares rsEmployee
    ''' with SelectEmployee2, so each call replaces whatever rows the other left there. NewMonth
    ''' runs every SelectEmployee lookup before SelectEmployee2 for that reason.
    ''' </summary>
    Private Function SelectEmployee(ByVal lngUser As Long) As Boolean
        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee " & _
                     "WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(lngUser) & Chr(34)
            With rsEmployee
                .Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' An unknown user makes MoveFirst fail, and the Catch then returns False.
                .MoveFirst()
            End With
            SelectEmployee = True
        Catch
            Err.Clear()
            SelectEmployee = False
        End Try
    End Function
    ''' <summary>
    ''' Selects every Holiday row whose StartDate falls in the given month and year, with no filter
    ''' on user. Only the start date is matched, so a holiday shows in the month and on the day it
    ''' starts.
    ''' </summary>
    Private Function SelectEmployeeHolidays(ByVal intMonth As Integer, ByVal intYear As Integer) As Boolean
        Try
            If rsHoliday.State <> ADODB.ObjectStateEnum.adStateClosed Then rsHoliday.Close()
            strSql = "SELECT * FROM Holiday WHERE Year(StartDate) ="
            strSql = strSql & Chr(34) & CStr(intYear) & Chr(34)
            strSql = strSql & " AND Month(StartDate) ="
            strSql = strSql & Chr(34) & CStr(intMonth) & Chr(34)
            strSql = strSql & " ORDER BY StartDate"
            With rsHoliday
                .Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                .MoveFirst()
            End With
            SelectEmployeeHolidays = True
        Catch
            Err.Clear()
            SelectEmployeeHolidays = False
        End Try
    End Function
    ''' <summary>
    ''' Selects only the to-do rows of the user in m_lngUser whose DateToDo falls in the given month
    ''' and year. As in the other Select functions, an empty result returns False.
    ''' </summary>
    Private Function SelectToDo(ByVal intMonth As Integer, ByVal intYear As Integer) As Boolean
        Try
            If rsToDo.State <> ADODB.ObjectStateEnum.adStateClosed Then rsToDo.Close()
            strSql = "SELECT * FROM ToDo WHERE CLng(UserID) ="
            strSql = strSql & Chr(34) & CStr(m_lngUser) & Chr(34)
            strSql = strSql & " AND Year(DateToDo) ="
            strSql = strSql & Chr(34) & CStr(intYear) & Chr(34)
            strSql = strSql & " AND Month(DateToDo) ="
            strSql = strSql & Chr(34) & CStr(intMonth) & Chr(34)
            strSql = strSql & " ORDER BY DateToDo"
            With rsToDo
                .Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                .MoveFirst()
            End With
            SelectToDo = True
        Catch
            Err.Clear()
            SelectToDo = False
        End Try
    End Function
    ''' <summary>
    ''' Turns Jan 1 into a weekday number from Monday as 1 to Sunday as 7 and counts weeks up to day
    ''' 30 of the date's month. For example, if Jan 1 is a Thursday then iDay is 4, the first Monday
    ''' comes 8 - 4 = 4 days later, and a day 30 that is 56 days after that Monday gives Int(56 / 7
    ''' + 2) = 10. For February, DateSerial rolls day 30 over into early March. Any conversion error
    ''' returns 0.
    ''' </summary>
    Function WeekNo(ByVal Dato As Object) As Integer
        Dim katfirstDD As String
        Dim katlastDD As String
        Dim treffer As String
        Dim iDay As Integer
        Try
            katfirstDD = DateSerial(Year(CDate(Dato)), 1, 1)
            katlastDD = DateSerial(Year(CDate(Dato)), Month(CDate(Dato)), 30)
            ' Weekday with Sunday first gives 1 for Sunday, so subtracting 1 gives Monday 1
            ' through Saturday 6, and the Else branch maps Sunday to 7.
            If Weekday(CDate(katfirstDD), FirstDayOfWeek.Sunday) > 1 Then
                iDay = Weekday(CDate(katfirstDD), FirstDayOfWeek.Sunday) - 1
            Else
                iDay = 7
            End If
            ' When Jan 1 is not a Monday, treffer is the serial number of the first Monday. The
            ' partial first week is counted through the + 2 rather than the + 1.
            If iDay > 1 Then
                treffer = 8 - iDay + CDbl(katfirstDD)
                WeekNo = Int((CDbl(katlastDD) - treffer) / 7 + 2)
            Else
                treffer = katfirstDD
                WeekNo = Int((CDbl(katlastDD) - treffer) / 7 + 1)
            End If
        Catch
            WeekNo = 0
        End Try
    End Function
    ''' <summary>
    ''' Sets the seven weekday header captions and the week caption from the rsDayMonths row for the
    ''' current language, then the new-holiday caption from rsLanguage. If no row matches, the
    ''' captions keep their designer text.
    ''' </summary>
    Private Sub ShowText()
        With rsDayMonths
            .MoveFirst()
            Do While Not .EOF
                If (.Fields("Language").Value = m_FileExt) Then
                    cmdMonday.Text = CStr(.Fields("Monday").Value)
                    cmdTuesday.Text = CStr(.Fields("Tuesday").Value)
                    cmdWednesday.Text = CStr(.Fields("Wednesday").Value)
                    cmdThursday.Text = CStr(.Fields("Thursday").Value)
                    cmdFriday.Text = CStr(.Fields("Friday").Value)
                    cmdSaturday.Text = CStr(.Fields("Saturday").Value)
                    cmdSunday.Text = CStr(.Fields("Sunday").Value)
                    cmdWeek.Text = CStr(.Fields("WeekName").Value)
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If (.Fields("Language").Value = m_FileExt) Then
                    cmdNewHoliday.Text = CStr(.Fields("cmdNewHoliday").Value)
                    ' Exit Sub leaves rsLanguage positioned on the matching row, which NewMonth
                    ' relies on. It also skips the MakeNewRecordset call below, so that call runs
                    ' only when no row matches m_FileExt.
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub
    ''' <summary>
    ''' Returns the month length by the Gregorian leap rule. For February, a year divisible by 4 but
    ''' not by 100 gives 29, a year divisible by 100 but not by 400 gives 28, and a year divisible
    ''' by 400 gives 29. Any month outside the listed cases, including values outside 1 to 12, gives
    ''' 31.
    ''' </summary>
    Private Function getDaysInMonth(ByVal iMonth As Object, ByVal iYear As Object) As Object
        On Error Resume Next
        Select Case iMonth
            Case 4, 6, 9, 11
                getDaysInMonth = 30
            Case 2
                If (iYear Mod 4 = 0 And iYear Mod 100 <> 0) Or (iYear Mod 400 = 0) Then
                    getDaysInMonth = 29
                Else
                    getDaysInMonth = 28
                End If
            Case Else
                getDaysInMonth = 31
        End Select
    End Function
    ''' <summary>
    ''' Selects the CompanyHoliday rows dated in the given month and year, ordered by date. An empty
    ''' result returns False.
    ''' </summary>
    Private Function SelectHolidays(ByVal intMonth As Integer, ByVal intYear As Integer) As Boolean
        Try
            If rsCompanyHoliday.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCompanyHoliday.Close()
            strSql = "SELECT * FROM CompanyHoliday WHERE Year(DateHoliday) ="
            strSql = strSql & Chr(34) & CStr(intYear) & Chr(34)
            strSql = strSql & " AND Month(DateHoliday) ="
            strSql = strSql & Chr(34) & CStr(intMonth) & Chr(34)
            strSql = strSql & " ORDER BY DateHoliday"
            With rsCompanyHoliday
                .Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                .MoveFirst()
            End With
            SelectHolidays = True
        Catch
            Err.Clear()
            SelectHolidays = False
        End Try
    End Function
    ''' <summary>
    ''' This runs on every activation and returns the view to the current month. The year is set
    ''' before the month so the ValueChanged handler builds the grid with the new year. If the month
    ''' value does not change, no ValueChanged event fires and the grid is not rebuilt here; on the
    ''' first activation in January (the value is already 1) the grid is built directly.
    ''' </summary>
    Private Sub frmMeetingPlace_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This class has no handler on txtYear, so setting the year does not rebuild the grid by
        ' itself. The rebuild comes only from the month's ValueChanged.
        txtYear.Text = CStr(Year(Now))
        If boolFirst And txtMonthNo.Value = Month(Now) Then txtMonthNo_ValueChanged(txtMonthNo, e)
        txtMonthNo.Value = Month(Now)
        boolFirst = False
    End Sub
    ''' <summary>
    ''' On Error Resume Next makes each Close run even when an earlier one raises. That happens when
    ''' a recordset is already closed after a failed Select, or was never created because Load
    ''' stopped early.
    ''' </summary>
    Private Sub frmMeetingPlace_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        rsDayMonths.Close()
        rsCompanyHoliday.Close()
        rsHoliday.Close()
        rsEmployee.Close()
        rsToDo.Close()
        rsLanguage.Close()
    End Sub
    ''' <summary>
    ''' Each recordset is opened by table name on its connection. That open sets the connection that
    ''' the Select functions reuse when they reopen the recordset without one. Any failure shows the
    ''' message and closes the form.
    ''' </summary>
    Private Sub frmMeetingPlace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsDayMonths = New Recordset
            rsDayMonths.Open("DayMonths", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsCompanyHoliday = New Recordset
            rsCompanyHoliday.Open("CompanyHoliday", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsHoliday = New Recordset
            rsHoliday.Open("Holiday", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsEmployee = New Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsToDo = New Recordset
            rsToDo.Open("ToDo", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsLanguage = New Recordset
            rsLanguage.Open("frmHolidayPlace", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The client size is read before the form is maximized, so the designer size becomes
            ' the baseline. Maximizing then raises Resize, which scales every control recorded by
            ' taga against that baseline.
            xx = Me.ClientSize.Width
            yy = Me.ClientSize.Height
            Call taga(Me, xx, yy)
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            ' ShowText must run before any month is built, because it positions rsLanguage on the
            ' language row that NewMonth reads.
            Call ShowText()
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Grays cell lstDaysi for i from 1 to 42; any other value changes nothing. NewMonth grays
    ''' exactly the cells that hold a day of the month, so the white cells are the padding before
    ''' the 1st and after the last day.
    ''' </summary>
    Private Sub ShowMonthsGray(ByVal i As Integer)
        Select Case i
            Case 1
                lstDays1.BackColor = Color.LightGray
            Case 2
                lstDays2.BackColor = Color.LightGray
            Case 3
                lstDays3.BackColor = Color.LightGray
            Case 4
                lstDays4.BackColor = Color.LightGray
            Case 5
                lstDays5.BackColor = Color.LightGray
            Case 6
                lstDays6.BackColor = Color.LightGray
            Case 7
                lstDays7.BackColor = Color.LightGray
            Case 8
                lstDays8.BackColor = Color.LightGray
            Case 9
                lstDays9.BackColor = Color.LightGray
            Case 10
                lstDays10.BackColor = Color.LightGray
            Case 11
                lstDays11.BackColor = Color.LightGray
            Case 12
                lstDays12.BackColor = Color.LightGray
            Case 13
                lstDays13.BackColor = Color.LightGray
            Case 14
                lstDays14.BackColor = Color.LightGray
            Case 15
                lstDays15.BackColor = Color.LightGray
            Case 16
                lstDays16.BackColor = Color.LightGray
            Case 17
                lstDays17.BackColor = Color.LightGray
            Case 18
                lstDays18.BackColor = Color.LightGray
            Case 19
                lstDays19.BackColor = Color.LightGray
            Case 20
                lstDays20.BackColor = Color.LightGray
            Case 21
                lstDays21.BackColor = Color.LightGray
            Case 22
                lstDays22.BackColor = Color.LightGray
            Case 23
                lstDays23.BackColor = Color.LightGray
            Case 24
                lstDays24.BackColor = Color.LightGray
            Case 25
                lstDays25.BackColor = Color.LightGray
            Case 26
                lstDays26.BackColor = Color.LightGray
            Case 27
                lstDays27.BackColor = Color.LightGray
            Case 28
                lstDays28.BackColor = Color.LightGray
            Case 29
                lstDays29.BackColor = Color.LightGray
            Case 30
                lstDays30.BackColor = Color.LightGray
            Case 31
                lstDays31.BackColor = Color.LightGray
            Case 32
                lstDays32.BackColor = Color.LightGray
            Case 33
                lstDays33.BackColor = Color.LightGray
            Case 34
                lstDays34.BackColor = Color.LightGray
            Case 35
                lstDays35.BackColor = Color.LightGray
            Case 36
                lstDays36.BackColor = Color.LightGray
            Case 37
                lstDays37.BackColor = Color.LightGray
            Case 38
                lstDays38.BackColor = Color.LightGray
            Case 39
                lstDays39.BackColor = Color.LightGray
            Case 40
                lstDays40.BackColor = Color.LightGray
            Case 41
                lstDays41.BackColor = Color.LightGray
            Case 42
                lstDays42.BackColor = Color.LightGray
        End Select
    End Sub
    ''' <summary>
    ''' Marks a company holiday cell. NewMonth calls it after the gray pass, so the red replaces the
    ''' gray on that cell.
    ''' </summary>
    Private Sub ShowHolidayMonths(ByVal i As Integer)
        Select Case i
            Case 1
                lstDays1.BackColor = Color.OrangeRed
            Case 2
                lstDays2.BackColor = Color.OrangeRed
            Case 3
                lstDays3.BackColor = Color.OrangeRed
            Case 4
                lstDays4.BackColor = Color.OrangeRed
            Case 5
                lstDays5.BackColor = Color.OrangeRed
            Case 6
                lstDays6.BackColor = Color.OrangeRed
            Case 7
                lstDays7.BackColor = Color.OrangeRed
            Case 8
                lstDays8.BackColor = Color.OrangeRed
            Case 9
                lstDays9.BackColor = Color.OrangeRed
            Case 10
                lstDays10.BackColor = Color.OrangeRed
            Case 11
                lstDays11.BackColor = Color.OrangeRed
            Case 12
                lstDays12.BackColor = Color.OrangeRed
            Case 13
                lstDays13.BackColor = Color.OrangeRed
            Case 14
                lstDays14.BackColor = Color.OrangeRed
            Case 15
                lstDays15.BackColor = Color.OrangeRed
            Case 16
                lstDays16.BackColor = Color.OrangeRed
            Case 17
                lstDays17.BackColor = Color.OrangeRed
            Case 18
                lstDays18.BackColor = Color.OrangeRed
            Case 19
                lstDays19.BackColor = Color.OrangeRed
            Case 20
                lstDays20.BackColor = Color.OrangeRed
            Case 21
                lstDays21.BackColor = Color.OrangeRed
            Case 22
                lstDays22.BackColor = Color.OrangeRed
            Case 23
                lstDays23.BackColor = Color.OrangeRed
            Case 24
                lstDays24.BackColor = Color.OrangeRed
            Case 25
                lstDays25.BackColor = Color.OrangeRed
            Case 26
                lstDays26.BackColor = Color.OrangeRed
            Case 27
                lstDays27.BackColor = Color.OrangeRed
            Case 28
                lstDays28.BackColor = Color.OrangeRed
            Case 29
                lstDays29.BackColor = Color.OrangeRed
            Case 30
                lstDays30.BackColor = Color.OrangeRed
            Case 31
                lstDays31.BackColor = Color.OrangeRed
            Case 32
                lstDays32.BackColor = Color.OrangeRed
            Case 33
                lstDays33.BackColor = Color.OrangeRed
            Case 34
                lstDays34.BackColor = Color.OrangeRed
            Case 35
                lstDays35.BackColor = Color.OrangeRed
            Case 36
                lstDays36.BackColor = Color.OrangeRed
            Case 37
                lstDays37.BackColor = Color.OrangeRed
            Case 38
                lstDays38.BackColor = Color.OrangeRed
            Case 39
                lstDays39.BackColor = Color.OrangeRed
            Case 40
                lstDays40.BackColor = Color.OrangeRed
            Case 41
                lstDays41.BackColor = Color.OrangeRed
            Case 42
                lstDays42.BackColor = Color.OrangeRed
        End Select
    End Sub
    ''' <summary>
    ''' Empties strDays from index 1 to 42 and resets every cell to empty white text. NewMonth calls
    ''' this first because ShowMonth never writes an empty string, so any text left from the
    ''' previous month would otherwise stay in its cell.
    ''' </summary>
    Private Sub ClearTextFields()
        Dim i%
        For i = 1 To 42
            strDays(i) = ""
        Next
        With Me
            lstDays1.Clear()
            lstDays1.BackColor = Color.White
            lstDays2.Clear()
            lstDays2.BackColor = Color.White
            lstDays3.Clear()
            lstDays3.BackColor = Color.White
            lstDays4.Clear()
            lstDays4.BackColor = Color.White
            lstDays5.Clear()
            lstDays5.BackColor = Color.White
            lstDays6.Clear()
            lstDays6.BackColor = Color.White
            lstDays7.Clear()
            lstDays7.BackColor = Color.White
            lstDays8.Clear()
            lstDays8.BackColor = Color.White
            lstDays9.Clear()
            lstDays9.BackColor = Color.White
            lstDays10.Clear()
            lstDays10.BackColor = Color.White
            lstDays11.Clear()
            lstDays11.BackColor = Color.White
            lstDays12.Clear()
            lstDays12.BackColor = Color.White
            lstDays13.Clear()
            lstDays13.BackColor = Color.White
            lstDays14.Clear()
            lstDays14.BackColor = Color.White
            lstDays15.Clear()
            lstDays15.BackColor = Color.White
            lstDays16.Clear()
            lstDays16.BackColor = Color.White
            lstDays17.Clear()
            lstDays17.BackColor = Color.White
            lstDays18.Clear()
            lstDays18.BackColor = Color.White
            lstDays19.Clear()
            lstDays19.BackColor = Color.White
            lstDays20.Clear()
            lstDays20.BackColor = Color.White
            lstDays21.Clear()
            lstDays21.BackColor = Color.White
            lstDays22.Clear()
            lstDays22.BackColor = Color.White
            lstDays23.Clear()
            lstDays23.BackColor = Color.White
            lstDays24.Clear()
            lstDays24.BackColor = Color.White
            lstDays25.Clear()
            lstDays25.BackColor = Color.White
            lstDays26.Clear()
            lstDays26.BackColor = Color.White
            lstDays27.Clear()
            lstDays27.BackColor = Color.White
            lstDays28.Clear()
            lstDays28.BackColor = Color.White
            lstDays29.Clear()
            lstDays29.BackColor = Color.White
            lstDays30.Clear()
            lstDays30.BackColor = Color.White
            lstDays31.Clear()
            lstDays31.BackColor = Color.White
            lstDays32.Clear()
            lstDays32.BackColor = Color.White
            lstDays33.Clear()
            lstDays33.BackColor = Color.White
            lstDays34.Clear()
            lstDays34.BackColor = Color.White
            lstDays35.Clear()
            lstDays35.BackColor = Color.White
            lstDays36.Clear()
            lstDays36.BackColor = Color.White
            lstDays37.Clear()
            lstDays37.BackColor = Color.White
            lstDays38.Clear()
            lstDays38.BackColor = Color.White
            lstDays39.Clear()
            lstDays39.BackColor = Color.White
            lstDays40.Clear()
            lstDays40.BackColor = Color.White
            lstDays41.Clear()
            lstDays41.BackColor = Color.White
            lstDays42.Clear()
            lstDays42.BackColor = Color.White
        End With
    End Sub
    ''' <summary>
    ''' Marks today's cell. It is the last color NewMonth applies, so it wins over both gray and
    ''' red.
    ''' </summary>
    Private Sub ShowTodaysDate(ByVal i As Integer)
        Select Case i
            Case 1
                lstDays1.BackColor = Color.LimeGreen
            Case 2
                lstDays2.BackColor = Color.LimeGreen
            Case 3
                lstDays3.BackColor = Color.LimeGreen
            Case 4
                lstDays4.BackColor = Color.LimeGreen
            Case 5
                lstDays5.BackColor = Color.LimeGreen
            Case 6
                lstDays6.BackColor = Color.LimeGreen
            Case 7
                lstDays7.BackColor = Color.LimeGreen
            Case 8
                lstDays8.BackColor = Color.LimeGreen
            Case 9
                lstDays9.BackColor = Color.LimeGreen
            Case 10
                lstDays10.BackColor = Color.LimeGreen
            Case 11
                lstDays11.BackColor = Color.LimeGreen
            Case 12
                lstDays12.BackColor = Color.LimeGreen
            Case 13
                lstDays13.BackColor = Color.LimeGreen
            Case 14
                lstDays14.BackColor = Color.LimeGreen
            Case 15
                lstDays15.BackColor = Color.LimeGreen
            Case 16
                lstDays16.BackColor = Color.LimeGreen
            Case 17
                lstDays17.BackColor = Color.LimeGreen
            Case 18
                lstDays18.BackColor = Color.LimeGreen
            Case 19
                lstDays19.BackColor = Color.LimeGreen
            Case 20
                lstDays20.BackColor = Color.LimeGreen
            Case 21
                lstDays21.BackColor = Color.LimeGreen
            Case 22
                lstDays22.BackColor = Color.LimeGreen
            Case 23
                lstDays23.BackColor = Color.LimeGreen
            Case 24
                lstDays24.BackColor = Color.LimeGreen
            Case 25
                lstDays25.BackColor = Color.LimeGreen
            Case 26
                lstDays26.BackColor = Color.LimeGreen
            Case 27
                lstDays27.BackColor = Color.LimeGreen
            Case 28
                lstDays28.BackColor = Color.LimeGreen
            Case 29
                lstDays29.BackColor = Color.LimeGreen
            Case 30
                lstDays30.BackColor = Color.LimeGreen
            Case 31
                lstDays31.BackColor = Color.LimeGreen
            Case 32
                lstDays32.BackColor = Color.LimeGreen
            Case 33
                lstDays33.BackColor = Color.LimeGreen
            Case 34
                lstDays34.BackColor = Color.LimeGreen
            Case 35
                lstDays35.BackColor = Color.LimeGreen
            Case 36
                lstDays36.BackColor = Color.LimeGreen
            Case 37
                lstDays37.BackColor = Color.LimeGreen
            Case 38
                lstDays38.BackColor = Color.LimeGreen
            Case 39
                lstDays39.BackColor = Color.LimeGreen
            Case 40
                lstDays40.BackColor = Color.LimeGreen
            Case 41
                lstDays41.BackColor = Color.LimeGreen
            Case 42
                lstDays42.BackColor = Color.LimeGreen
        End Select
    End Sub
    ''' <summary>
    ''' Builds the whole month grid from txtMonthNo, txtYear and txtMonthName. The sections in
    ''' strDays follow a fixed order: day label, company holiday reasons, to-do times, a separator
    ''' line, employee holidays, another separator line, then birthdays. A day's cell index is day +
    ''' m - 1.
    ''' </summary>
    Private Sub NewMonth()
        ' On Error Resume Next means a failing step, such as a date CDate cannot read or a field
        ' read at EOF, moves on to the next statement and leaves the grid partly filled.
        On Error Resume Next
        Dim datFirstDay As Date, i%, j%, m%, strDate$, lngDate&, lngDaysInMonth&, strWeek$
        If Len(txtMonthNo.Value) = 0 Then
            txtMonthNo.Focus()
            Exit Sub
        End If

        Call ClearTextFields()
        ' CDate reads this string with the current culture, so the dotted day.month.year form has
        ' to match that culture's order. With Monday as the first day, Weekday gives 1 for Monday,
        ' and subtracting 1 gives Monday 0.
        intWeekDay = Weekday(CDate("01." & Convert.ToInt32(txtMonthNo.Value) & "." & txtYear.Text), FirstDayOfWeek.Monday) - 1

        Dim CurrentDate As Date = CDate("01." & Convert.ToInt32(txtMonthNo.Value) & "." & txtYear.Text)
        ' A row runs from Monday to Sunday and takes the week of its Monday to Saturday, so the
        ' first row is numbered by its Saturday, the day before the 1st when the 1st is a Sunday.
        Dim CurrentWeekNumber As Integer = DatePart("ww", DateAdd("d", 5 - intWeekDay, CurrentDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' When the first row falls in week 53 of the year before, the following rows are numbered 1
        ' to 5.
        If CurrentWeekNumber = 53 Then
            ' Label1 through Label6 are the week numbers shown beside the six rows of the grid,
            ' top to bottom.
            Label1.Text = CurrentWeekNumber
            Label2.Text = 1
            Label3.Text = 2
            Label4.Text = 3
            Label5.Text = 4
            Label6.Text = 5
        Else
            ' Otherwise rows run consecutively from that week. For example, week 10 gives labels 10
            ' to 15.
            Label1.Text = CurrentWeekNumber
            Label2.Text = CurrentWeekNumber + 1
            Label3.Text = CurrentWeekNumber + 2
            Label4.Text = CurrentWeekNumber + 3
            Label5.Text = CurrentWeekNumber + 4
            Label6.Text = CurrentWeekNumber + 5
        End If

        ' txtMonthNo.Value is padded to two digits, so 3 becomes "03" and the date string reads
        ' 01.03.<year>.
        If Len(txtMonthNo.Value) = 1 Then
            strDate = CStr("0" & Convert.ToInt32(txtMonthNo.Value))
        Else
            strDate = CStr(Convert.ToInt32(txtMonthNo.Value))
        End If
        datFirstDay = CDate("01." & strDate & "." & txtYear.Text)
        lngDaysInMonth = CInt(getDaysInMonth(Convert.ToInt32(txtMonthNo.Value), CInt(txtYear.Text)))
        ' m is the cell index of the 1st, from Monday 1 to Sunday 7. For example, a 31-day month
        ' whose 1st is a Wednesday gets m = 3 and fills cells 3 to 33.
        m% = Weekday(datFirstDay, FirstDayOfWeek.Monday)
        j% = 1
        For i% = m% To m% + lngDaysInMonth - 1
            ' Each day's text starts with its day number and the localized month name, as in "14.
            ' " plus the name. This makes every day cell's text different from every other.
            strMonth = CStr(j%) & ". " & txtMonthName.Text
            Call ShowMonthsGray(i%)
            strDays(i%) = strMonth
            j% = j% + 1
        Next
        ' Every company holiday turns its cell red and, when a reason is stored, adds that reason
        ' on a new line.
        If SelectHolidays(Convert.ToInt32(txtMonthNo.Value), CInt(txtYear.Text)) = True Then
            With rsCompanyHoliday
                .MoveFirst()
                Do While Not .EOF
                    strDate = Format(.Fields("DateHoliday").Value, "dd.mm.yyyy")
                    ' Only the first two characters, the day of month, are read from the formatted
                    ' date. With m = 3, a holiday on the 14th lands in cell 14 + 2 = 16.
                    lngDate = CInt(Strings.Left(strDate, 2))
                    Call ShowHolidayMonths(lngDate + (m% - 1))
                    If Not IsDBNull(.Fields("HolidayReason").Value) Then
                        strDays(lngDate + (m% - 1)) = strDays(lngDate + (m% - 1)) & vbCrLf & .Fields("HolidayReason").Value & ""
                    End If
                    .MoveNext()
                Loop
            End With
        End If
        ' Each of the user's to-dos adds one "Private: HH:mm" line to its day, built from
        ' TimeToDo.
        If SelectToDo(Convert.ToInt32(txtMonthNo.Value), CInt(txtYear.Text)) = True Then
            With rsToDo
                .MoveFirst()
                Do While Not .EOF
                    strWeek = CStr(Strings.Left(CStr(.Fields("ToDoText").Value), 20) & "...")
                    strDate = Format(.Fields("DateToDo").Value, "dd.mm.yyyy")
                    lngDate = CInt(Strings.Left(strDate, 2))
                    strDays(lngDate + (m% - 1)) = strDays(lngDate + (m% - 1)) & vbCrLf & "Private: " & Format(.Fields("TimeToDo").Value, "HH:mm")
                    .MoveNext()
                Loop
            End With
        End If
        ' Adds an empty line to every day of the month, which separates the sections above from
        ' the holiday lines below. Padding cells stay empty.
        j% = 1
        For i% = m% To m% + lngDaysInMonth - 1
            strMonth = CStr(j%) & ". " & txtMonthNo.Value
            strDays(i%) = strDays(i%) & vbCrLf
            j% = j% + 1
        Next
        ' For each holiday with a nonzero UserCounter, SelectEmployee reopens rsEmployee on that
        ' one employee. A line with the localized holiday word and the full name is added only
        ' while that employee has not left the company. rsHoliday is a separate recordset, so this
        ' loop keeps its position.
        If SelectEmployeeHolidays(Convert.ToInt32(txtMonthNo.Value), CInt(txtYear.Text)) = True Then
            With rsHoliday
                .MoveFirst()
                Do While Not .EOF
                    strDate = Format(.Fields("StartDate").Value, "dd.mm.yyyy")
                    lngDate = CInt(Strings.Left(strDate, 2))
                    If CLng(.Fields("UserCounter").Value) <> 0 Then
                        If SelectEmployee(CLng(.Fields("UserCounter").Value)) Then
                            If CBool(rsEmployee.Fields("LeftCompany").Value) = False Then
                                strDays(lngDate + (m% - 1)) = strDays(lngDate + (m% - 1)) & vbCrLf & rsLanguage.Fields("txtHoliday").Value & " " & rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                            End If
                        End If
                    End If
                    .MoveNext()
                Loop
            End With
        End If
        ' A second empty line on every day separates the holiday lines from the birthday lines.
        j% = 1
        For i% = m% To m% + lngDaysInMonth - 1
            strMonth = CStr(j%) & ". " & txtMonthNo.Value
            strDays(i%) = strDays(i%) & vbCrLf
            j% = j% + 1
        Next
        ' SelectEmployee2 replaces the single row left in rsEmployee by the holiday lookups. The
        ' birth year is ignored, so a birthday appears on its day and month in any year shown. The
        ' line is added only when DateOfBirth holds a date.
        If SelectEmployee2(Convert.ToInt32(txtMonthNo.Value)) = True Then
            With rsEmployee
                .MoveFirst()
                Do While Not .EOF
                    If CBool(.Fields("LeftCompany").Value) = False Then
                        strDate = Format(.Fields("DateOfBirth").Value, "dd.mm.yyyy")
                        lngDate = CInt(Strings.Left(strDate, 2))
                        If IsDate(.Fields("DateOfBirth").Value) Then
                            strDays(lngDate + (m% - 1)) = strDays(lngDate + (m% - 1)) & vbCrLf & rsLanguage.Fields("txtBirthday").Value & " " & rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                        End If
                    End If
                    .MoveNext()
                Loop
            End With
        End If
        ' This compares only the month of today with txtMonthNo, not the year in txtYear.
        If Month(Now) = Convert.ToInt32(txtMonthNo.Value) Then
            strDate = Format(Now, "dd.mm.yyyy")
            lngDate = CInt(Strings.Left(strDate, 2))
            Call ShowTodaysDate(lngDate + (m% - 1))
        End If
        Call ShowMonth()
    End Sub
    ''' <summary>
    ''' For each index the ElseIf chain finds the lowest index k whose text equals strDays(i), and
    ''' writes strDays(k) to lstDaysk when it is not empty. Day cells begin with their own day
    ''' number, so their texts differ and each one is written to its own cell. The empty padding
    ''' cells all match the first empty entry and are skipped by the length check. If two texts were
    ''' ever equal, only the lower index would be written.
    ''' </summary>
    Private Sub ShowMonth()
        Dim i%, strLine$
        For i% = 1 To 42
            strLine = strDays(i%)
            If strLine = strDays(1) Then
                If Len(strDays(1)) <> 0 Then lstDays1.Text = strDays(1)
            ElseIf strLine = strDays(2) Then
                If Len(strDays(2)) <> 0 Then lstDays2.Text = strDays(2)
            ElseIf strLine = strDays(3) Then
                If Len(strDays(3)) <> 0 Then lstDays3.Text = strDays(3)
            ElseIf strLine = strDays(4) Then
                If Len(strDays(4)) <> 0 Then lstDays4.Text = strDays(4)
            ElseIf strLine = strDays(5) Then
                If Len(strDays(5)) <> 0 Then lstDays5.Text = strDays(5)
            ElseIf strLine = strDays(6) Then
                If Len(strDays(6)) <> 0 Then lstDays6.Text = strDays(6)
            ElseIf strLine = strDays(7) Then
                If Len(strDays(7)) <> 0 Then lstDays7.Text = strDays(7)
            ElseIf strLine = strDays(8) Then
                If Len(strDays(8)) <> 0 Then lstDays8.Text = strDays(8)
            ElseIf strLine = strDays(9) Then
                If Len(strDays(9)) <> 0 Then lstDays9.Text = strDays(9)
            ElseIf strLine = strDays(10) Then
                If Len(strDays(10)) <> 0 Then lstDays10.Text = strDays(10)
            ElseIf strLine = strDays(11) Then
                If Len(strDays(11)) <> 0 Then lstDays11.Text = strDays(11)
            ElseIf strLine = strDays(12) Then
                If Len(strDays(12)) <> 0 Then lstDays12.Text = strDays(12)
            ElseIf strLine = strDays(13) Then
                If Len(strDays(13)) <> 0 Then lstDays13.Text = strDays(13)
            ElseIf strLine = strDays(14) Then
                If Len(strDays(14)) <> 0 Then lstDays14.Text = strDays(14)
            ElseIf strLine = strDays(15) Then
                If Len(strDays(15)) <> 0 Then lstDays15.Text = strDays(15)
            ElseIf strLine = strDays(16) Then
                If Len(strDays(16)) <> 0 Then lstDays16.Text = strDays(16)
            ElseIf strLine = strDays(17) Then
                If Len(strDays(17)) <> 0 Then lstDays17.Text = strDays(17)
            ElseIf strLine = strDays(18) Then
                If Len(strDays(18)) <> 0 Then lstDays18.Text = strDays(18)
            ElseIf strLine = strDays(19) Then
                If Len(strDays(19)) <> 0 Then lstDays19.Text = strDays(19)
            ElseIf strLine = strDays(20) Then
                If Len(strDays(20)) <> 0 Then lstDays20.Text = strDays(20)
            ElseIf strLine = strDays(21) Then
                If Len(strDays(21)) <> 0 Then lstDays21.Text = strDays(21)
            ElseIf strLine = strDays(22) Then
                If Len(strDays(22)) <> 0 Then lstDays22.Text = strDays(22)
            ElseIf strLine = strDays(23) Then
                If Len(strDays(23)) <> 0 Then lstDays23.Text = strDays(23)
            ElseIf strLine = strDays(24) Then
                If Len(strDays(24)) <> 0 Then lstDays24.Text = strDays(24)
            ElseIf strLine = strDays(25) Then
                If Len(strDays(25)) <> 0 Then lstDays25.Text = strDays(25)
            ElseIf strLine = strDays(26) Then
                If Len(strDays(26)) <> 0 Then lstDays26.Text = strDays(26)
            ElseIf strLine = strDays(27) Then
                If Len(strDays(27)) <> 0 Then lstDays27.Text = strDays(27)
            ElseIf strLine = strDays(28) Then
                If Len(strDays(28)) <> 0 Then lstDays28.Text = strDays(28)
            ElseIf strLine = strDays(29) Then
                If Len(strDays(29)) <> 0 Then lstDays29.Text = strDays(29)
            ElseIf strLine = strDays(30) Then
                If Len(strDays(30)) <> 0 Then lstDays30.Text = strDays(30)
            ElseIf strLine = strDays(31) Then
                If Len(strDays(31)) <> 0 Then lstDays31.Text = strDays(31)
            ElseIf strLine = strDays(32) Then
                If Len(strDays(32)) <> 0 Then lstDays32.Text = strDays(32)
            ElseIf strLine = strDays(33) Then
                If Len(strDays(33)) <> 0 Then lstDays33.Text = strDays(33)
            ElseIf strLine = strDays(34) Then
                If Len(strDays(34)) <> 0 Then lstDays34.Text = strDays(34)
            ElseIf strLine = strDays(35) Then
                If Len(strDays(35)) <> 0 Then lstDays35.Text = strDays(35)
            ElseIf strLine = strDays(36) Then
                If Len(strDays(36)) <> 0 Then lstDays36.Text = strDays(36)
            ElseIf strLine = strDays(37) Then
                If Len(strDays(37)) <> 0 Then lstDays37.Text = strDays(37)
            ElseIf strLine = strDays(38) Then
                If Len(strDays(38)) <> 0 Then lstDays38.Text = strDays(38)
            ElseIf strLine = strDays(39) Then
                If Len(strDays(39)) <> 0 Then lstDays39.Text = strDays(39)
            ElseIf strLine = strDays(40) Then
                If Len(strDays(40)) <> 0 Then lstDays40.Text = strDays(40)
            ElseIf strLine = strDays(41) Then
                If Len(strDays(41)) <> 0 Then lstDays41.Text = strDays(41)
            ElseIf strLine = strDays(42) Then
                If Len(strDays(42)) <> 0 Then lstDays42.Text = strDays(42)
            Else
            End If
        Next
    End Sub
    ''' <summary>
    ''' Stops at January and leaves the year unchanged. Any change of Value fires
    ''' txtMonthNo_ValueChanged, which rebuilds the grid.
    ''' </summary>
    Private Sub cmdPreviousMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPreviousMonth.Click
        If txtMonthNo.Value = 1 Then
        Else
            txtMonthNo.Value = txtMonthNo.Value - 1
        End If
    End Sub
    Private Sub cmdNewHoliday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewHoliday.Click
        frmHolidays.Show()
    End Sub
    ''' <summary>
    ''' Scales every recorded control by the ratio of the current client size to the load-time size.
    ''' For example, a width that doubles from 800 to 1600 gives wid = 2, and a stored left of 10
    ''' becomes 20. Before Load fills c, its upper bound is 0, so the loop does not run. On Error
    ''' Resume Next keeps one failing control from stopping the rest.
    ''' </summary>
    Private Sub frmMeetingPlace_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        Dim i%, wid#, hei#
        wid = Me.ClientSize.Width / xx
        hei = Me.ClientSize.Height / yy
        For i = 1 To c.GetUpperBound(1)
            Call mudar(Me, c(0, i), i, wid, hei)
        Next
    End Sub
    ''' <summary>
    ''' Walks the controls of ct depth first and appends one column of c per control. A container's
    ''' children are appended right after the container itself.
    ''' </summary>
    Private Sub taga(ByVal ct As Object, ByVal w&, ByVal h&)
        Dim f As Control, n%
        For Each f In ct.Controls
            ' A control with an empty Name ends the scan of its container, so its later siblings
            ' are not recorded.
            If f.Name = "" Then Exit For
            n = c.GetUpperBound(1)
            ' ReDim Preserve can only resize the last dimension. That is why each control is a
            ' column and the seven properties are rows.
            ReDim Preserve c(6, n + 1)
            c(0, n + 1) = f.Name
            c(1, n + 1) = f.Left
            c(2, n + 1) = f.Top
            c(3, n + 1) = f.Width
            c(4, n + 1) = f.Height
            c(5, n + 1) = f.Font.Size
            c(6, n + 1) = f.Font.Style
            If f.Controls.Count > 0 Then taga(f, f.Width, f.Height)
        Next
    End Sub
    ''' <summary>
    ''' Searches cm and its children recursively for the control named s, and rescales it from
    ''' column n of c. Position and size scale by their own axis factor. The font scales by the
    ''' smaller factor so the text stays within both stretched sides. For example, x = 1.5 and y =
    ''' 1.2 gives a font of the stored size times 1.2.
    ''' </summary>
    Private Sub mudar(ByVal cm As Object, ByVal s As String, ByVal n%, ByVal x#, ByVal y#)
        Dim f As Control
        For Each f In cm.controls
            If f.Name = s Then
                f.Left = c(1, n) * x
                f.Top = c(2, n) * y
                f.Width = c(3, n) * x
                f.Height = c(4, n) * y
                If x < y Then
                    f.Font = New Font(f.Font.Name, c(5, n) * x)
                Else
                    f.Font = New Font(f.Font.Name, c(5, n) * y)
                End If
                ' The stored style is read back from its text in c and applied again, because the
                ' Font built from a name and size alone has the regular style.
                f.Font = New Font(f.Font, c(6, n))
                Exit For
            End If
            ' A control that does not match is searched for s among its own children.
            mudar(f, s, n, x, y)
        Next
    End Sub
    ''' <summary>
    ''' Reopens rsDayMonths, moves to the current language row and sets txtMonthName from the column
    ''' for the chosen month. The name must be set before NewMonth runs, because NewMonth writes it
    ''' into every day label. If no row matches, the recordset ends at EOF, the field read fails
    ''' under On Error Resume Next, and the previous name stays.
    ''' </summary>
    Private Sub txtMonthNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonthNo.ValueChanged
        On Error Resume Next
        rsDayMonths = New Recordset
        rsDayMonths.Open("DayMonths", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rsDayMonths.MoveFirst()
        Do While Not rsDayMonths.EOF
            If (rsDayMonths.Fields("Language").Value = m_FileExt) Then
                Exit Do
            End If
            rsDayMonths.MoveNext()
        Loop
        With rsDayMonths
            Select Case txtMonthNo.Value
                Case 1
                    txtMonthName.Text = CStr(.Fields("January").Value)
                Case 2
                    txtMonthName.Text = CStr(.Fields("February").Value)
                Case 3
                    txtMonthName.Text = CStr(.Fields("March").Value)
                Case 4
                    txtMonthName.Text = CStr(.Fields("April").Value)
                Case 5
                    txtMonthName.Text = CStr(.Fields("May").Value)
                Case 6
                    txtMonthName.Text = CStr(.Fields("June").Value)
                Case 7
                    txtMonthName.Text = CStr(.Fields("July").Value)
                Case 8
                    txtMonthName.Text = CStr(.Fields("August").Value)
                Case 9
                    txtMonthName.Text = CStr(.Fields("September").Value)
                Case 10
                    txtMonthName.Text = CStr(.Fields("October").Value)
                Case 11
                    txtMonthName.Text = CStr(.Fields("November").Value)
                Case 12
                    txtMonthName.Text = CStr(.Fields("December").Value)
                Case Else
            End Select
        End With
        Call NewMonth()
    End Sub
    ''' <summary>
    ''' Stops at December and leaves the year unchanged. The change of Value fires ValueChanged,
    ''' which rebuilds the grid.
    ''' </summary>
    Private Sub cmdNextMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNextMonth.Click
        If txtMonthNo.Value = 12 Then
        Else
            txtMonthNo.Value = txtMonthNo.Value + 1
        End If
    End Sub
End Class
