Public Class frmAbsentStatistic
    Dim boolFirst As Boolean
    Dim strSql As String

    Dim rsLanguage As ADODB.Recordset
    Dim rsAbsent As ADODB.Recordset

    Private Sub frmAbsentStatistic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsAbsent = New ADODB.Recordset

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmAbsentStatistic", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            txtYear.Text = Year(Now)
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub frmAbsentStatistic_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not boolFirst Then
            Exit Sub
        End If
        ReadText()
        ShowStatistic()
        boolFirst = False
    End Sub

    Private Sub frmAbsentStatistic_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        rsAbsent.Close()
        rsLanguage.Close()
    End Sub

    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do Until .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    cmdShow.Text = .Fields("cmdShow").Value
                    Column1.HeaderText = .Fields("Coln0").Value
                    Column2.HeaderText = .Fields("Coln1").Value
                    Column3.HeaderText = .Fields("Coln2").Value
                    Column4.HeaderText = .Fields("Coln3").Value
                    Column5.HeaderText = .Fields("Coln4").Value
                    Column6.HeaderText = .Fields("Coln5").Value
                    Column7.HeaderText = .Fields("Coln6").Value
                    Column8.HeaderText = .Fields("Coln7").Value
                    Column9.HeaderText = .Fields("Coln8").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With

        'Language record not found, re-create
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        ShowStatistic()
    End Sub

    Private Function SelectAbsence() As Boolean
        Try
            If rsAbsent.State <> ADODB.ObjectStateEnum.adStateClosed Then rsAbsent.Close()

            strSql = "SELECT * FROM Absent WHERE Year(StartDate) = ? ORDER BY UserCounter, StartDate"
            Dim cmdAbsent As New ADODB.Command
            cmdAbsent.ActiveConnection = m_ConEmployee
            cmdAbsent.CommandText = strSql
            cmdAbsent.Parameters.Append(cmdAbsent.CreateParameter("Year", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(CInt(txtYear.Text))))
            rsAbsent.Open(cmdAbsent, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' No absence that year: MoveFirst raises and the grid stays empty.
            rsAbsent.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One grid row per employee with absences in the year. frmAbsent stores one Absent row per
    ''' working day, marked with doctor's certificate, without certificate or child care. Per
    ''' kind the days are counted, and the absences, where an absence is a run of days on
    ''' consecutive working days (Friday to Monday included). Unmarked days count in the totals
    ''' only; a second row for the same day counts once.
    ''' </summary>
    Private Sub ShowStatistic()
        Dim lngUser As Long = -1
        Dim strName As String = ""
        Dim aDays(3), aCount(3) As Integer
        Dim aLast(3) As Date
        Dim intDays, intCount, intKind, i As Integer
        Dim dateLast, dateAbsent As Date

        Grid1.Rows.Clear()
        If Not IsNumeric(txtYear.Text) Then Exit Sub
        If Not SelectAbsence() Then Exit Sub

        With rsAbsent
            Do Until .EOF
                If Not IsDBNull(.Fields("StartDate").Value) Then
                    If CLng(.Fields("UserCounter").Value) <> lngUser Then
                        If lngUser <> -1 Then AddRow(strName, aDays, aCount, intDays, intCount)
                        lngUser = CLng(.Fields("UserCounter").Value)
                        strName = .Fields("UserName").Value & ""
                        For i = 0 To 3
                            aDays(i) = 0
                            aCount(i) = 0
                            aLast(i) = Nothing
                        Next
                        intDays = 0
                        intCount = 0
                        dateLast = Nothing
                    End If

                    dateAbsent = DateValue(CDate(.Fields("StartDate").Value))
                    If dateAbsent <> dateLast Then
                        If IsFlag(.Fields("AbsenceWDoc").Value) Then
                            intKind = 0
                        ElseIf IsFlag(.Fields("AbsenceWODoc").Value) Then
                            intKind = 1
                        ElseIf IsFlag(.Fields("AbsenceChild").Value) Then
                            intKind = 2
                        Else
                            intKind = 3
                        End If

                        aDays(intKind) = aDays(intKind) + 1
                        If NextWorkDay(aLast(intKind)) <> dateAbsent Then aCount(intKind) = aCount(intKind) + 1
                        aLast(intKind) = dateAbsent

                        intDays = intDays + 1
                        If NextWorkDay(dateLast) <> dateAbsent Then intCount = intCount + 1
                        dateLast = dateAbsent
                    End If
                End If
                .MoveNext()
            Loop
        End With
        If lngUser <> -1 Then AddRow(strName, aDays, aCount, intDays, intCount)
    End Sub

    Private Sub AddRow(ByVal strName As String, ByVal aDays() As Integer, ByVal aCount() As Integer, ByVal intDays As Integer, ByVal intCount As Integer)
        Grid1.Rows.Add(strName, aDays(0), aCount(0), aDays(1), aCount(1), aDays(2), aCount(2), intDays, intCount)
    End Sub

    Private Function IsFlag(ByVal varFlag As Object) As Boolean
        If IsDBNull(varFlag) Then Return False
        Return CBool(varFlag)
    End Function

    Private Function NextWorkDay(ByVal dateDay As Date) As Date
        ' Friday, Saturday and Sunday are followed by Monday.
        If Weekday(dateDay, FirstDayOfWeek.Monday) >= 5 Then
            Return DateAdd(DateInterval.Day, 8 - Weekday(dateDay, FirstDayOfWeek.Monday), dateDay)
        End If
        Return DateAdd(DateInterval.Day, 1, dateDay)
    End Function
End Class
