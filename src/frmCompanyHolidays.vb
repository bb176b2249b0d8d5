' Lists the company holidays for the year in txtYear and lets the user edit, add and delete them
' through one shared recordset, rsHoliday. Load opens the recordsets, and the first Activated pass
' reads captions and fills the lists. SelectHolidays and SelectHoliday reopen rsHoliday on a whole
' year or on one row, and LoadList1 walks it into two parallel lists. SaveHoliday writes the text
' boxes back to whatever row rsHoliday is on, so it runs before any step that moves or reopens
' that recordset.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB

Public Class frmCompanyHolidays
    ''' <summary>
    ''' True from a successful Load until the first Activated pass ends; while it is True,
    ''' SaveHoliday writes nothing.
    ''' </summary>
    Dim boolFirst As Boolean
    Dim strSql As String
    Dim boolNewRecord As Boolean
    Dim rsLanguage As ADODB.Recordset
    ''' <summary>
    ''' Shared by every method; its current row is the one SaveHoliday writes and cmdDelete removes.
    ''' </summary>
    Dim rsHoliday As ADODB.Recordset

    ''' <summary>
    ''' Reads from the current row to EOF, so it relies on SelectHolidays having moved to the first
    ''' row. Index i of List1 (formatted date) always matches index i of List1_1 (LineCounter key).
    ''' </summary>
    Private Sub LoadList1()
        Dim rsTmp As ADODB.Recordset

        List1.Items.Clear()
        List1_1.Items.Clear()
        ' rsTmp refers to the same object, so MoveNext moves rsHoliday itself and setting rsTmp to
        ' Nothing does not close it.
        rsTmp = rsHoliday

        Do While rsTmp.EOF = False
            List1.Items.Add(Format(rsTmp.Fields("DateHoliday").Value, m_strDateFormat))
            List1_1.Items.Add(CLng(rsTmp.Fields("LineCounter").Value))
            rsTmp.MoveNext()
        Loop
        rsTmp = Nothing
    End Sub

    Private Function SelectHolidays() As Boolean
        Try
            ' State is nonzero when open, so an open recordset is closed before it is reopened.
            If rsHoliday.State Then
                rsHoliday.Close()
            End If

            strSql = "SELECT * FROM CompanyHoliday WHERE Year(DateHoliday) ="
            ' CInt fails on non-numeric text, and MoveFirst fails when the year has no rows, so
            ' both return False and the lists, cleared by the caller, stay empty.
            strSql = strSql & """" & CInt(txtYear.Text) & """"
            strSql = strSql & " ORDER BY DateHoliday"
            rsHoliday.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' MoveFirst raises an error on an empty result, so True means at least one row with
            ' the cursor on the first.
            rsHoliday.MoveFirst()
            SelectHolidays = True
        Catch ex As Exception
            SelectHolidays = False
            Err.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Narrows rsHoliday to the single row whose key is selected in List1_1, so SaveHoliday and
    ''' cmdDelete then act on that row.
    ''' </summary>
    Private Function SelectHoliday() As Boolean
        Try
            If rsHoliday.State Then
                rsHoliday.Close()
            End If

            strSql = "SELECT * FROM CompanyHoliday WHERE CLng(LineCounter) ="
            ' A selected key of 15 gives WHERE CLng(LineCounter) ="15".
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"
            rsHoliday.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsHoliday.MoveFirst()
            SelectHoliday = True
        Catch ex As Exception
            SelectHoliday = False
            Err.Clear()
        End Try
    End Function

    Private Sub ShowHoliday()
        Dim rsTmp As ADODB.Recordset

        rsTmp = rsHoliday

        txtHolidayFrom.Text = Format(rsTmp.Fields("DateHoliday").Value, m_strDateFormat)
        ' Appending "" turns a Null reason into empty text.
        txtReason.Text = rsTmp.Fields("HolidayReason").Value & ""
        txtHours.Text = rsTmp.Fields("HoursHoliday").Value

        rsTmp = Nothing
    End Sub


    Private Sub SaveHoliday()
        Dim rsTmp As ADODB.Recordset

        ' On Error Resume Next lets a failing step, such as text CDate cannot parse or a recordset
        ' at EOF, be skipped silently.
        If boolFirst Then Exit Sub
        On Error Resume Next
        rsTmp = rsHoliday
        ' Typed text is parsed by CDate, then stored in m_strDateFormat form.
        rsTmp.Fields("DateHoliday").Value = Format(CDate(txtHolidayFrom.Text), m_strDateFormat)
        rsTmp.Fields("HolidayReason").Value = txtReason.Text
        rsTmp.Fields("HoursHoliday").Value = txtHours.Text
        rsTmp.Update()
        rsTmp = Nothing
    End Sub

    Private Sub ClearFields()
        txtHolidayFrom.Text = ""
        txtReason.Text = ""
        txtHours.Text = ""
    End Sub

    Private Sub frmCompanyHolidays_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        'Activate event is only executed once

        On Error Resume Next

        ' Only the first activation after Load gets past this check.
        If CBool(boolFirst) = False Then Exit Sub

        ReadText()

        ' Setting the year fires txtYear_TextChanged, which runs the same select and load.
        txtYear.Text = VB.Year(VB.Now)
        If SelectHolidays() Then
            LoadList1()
        End If

        boolFirst = False
    End Sub

    ''' <summary>
    ''' If either Open fails, the message is shown and the form closes with boolFirst left False.
    ''' </summary>
    Private Sub frmCompanyHolidays_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            rsHoliday = New ADODB.Recordset
            rsHoliday.Open("CompanyHoliday", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmCompanyHolidays", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try

    End Sub

    Private Sub frmCompanyHolidays_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the last edit.
        SaveHoliday()
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
        ' Saving comes before SelectHoliday moves the recordset, so edits land on the previously
        ' shown row.
        SaveHoliday()
        ClearFields()
        ' The lists are parallel, so the same index picks the key for the date clicked.
        List1_1.SelectedIndex = List1.SelectedIndex
        If SelectHoliday() Then
            ShowHoliday()
        End If
    End Sub


    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        Dim rsTmp As ADODB.Recordset

        On Error Resume Next

        ' The holiday shown is saved first, so its fields do not go into the new one.
        SaveHoliday()
        ClearFields()
        ' A failed select can leave the recordset closed, so the whole table is opened for AddNew.
        If rsHoliday.State = ADODB.ObjectStateEnum.adStateClosed Then
            strSql = "SELECT * FROM CompanyHoliday"
            rsHoliday.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        End If

        rsTmp = rsHoliday
        rsTmp.AddNew()
        rsTmp.Fields("DateHoliday").Value = Format(VB.Now, m_strDateFormat)
        rsTmp.Update()
        ' The last row is taken as the one just added, and its LineCounter becomes the new List1_1
        ' key.
        rsTmp.MoveLast()
        List1.Items.Add(Format(VB.Now, m_strDateFormat))
        List1_1.Items.Add(CLng(rsTmp.Fields("LineCounter").Value))
        rsTmp = Nothing
        ' This fires List1_SelectedIndexChanged, which reselects the new row by key and shows it.
        List1.SelectedIndex = List1.Items.Count - 1
        txtHolidayFrom.Text = Format(VB.Now, m_strDateFormat)
        txtHolidayFrom.Focus()
    End Sub

    Private Sub btnHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmCompanyHolidays"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Removes rsHoliday's current row, then reloads the year and selects its first date.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim intAnswer As Object
        Dim intFlags As Object
        Dim strMsg As Object
        Dim strTitle As Object

        On Error Resume Next
        ' Yes and No buttons, No as the default, with a question icon.
        intFlags = vbYesNo + vbDefaultButton2 + vbQuestion
        strTitle = "Delete Record"
        strMsg = "Do you really want to delete this Company Holiday ?"
        intAnswer = MsgBox(strMsg, intFlags, strTitle)

        If intAnswer = vbYes Then
            rsHoliday.Delete(AffectEnum.adAffectCurrent)
            List1.Items.Clear()
            List1_1.Items.Clear()

            If SelectHolidays() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub txtYear_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtYear.TextChanged
        List1.Items.Clear()
        List1_1.Items.Clear()
        If SelectHolidays() Then
            LoadList1()
        End If
    End Sub

    ''' <summary>
    ''' Scans rsLanguage for the row whose Language equals m_FileExt, sets the captions from it and
    ''' exits. If no row matches, it calls MakeNewRecordset with "English" and m_FileExt.
    ''' </summary>
    Private Sub ReadText()
        Dim rsTmp As ADODB.Recordset

        On Error Resume Next

        rsTmp = rsLanguage
        rsTmp.MoveFirst()

        Do While rsTmp.EOF = False
            If rsTmp.Fields("Language").Value = m_FileExt Then
                Me.Text = rsTmp.Fields("Form").Value
                Label1.Text = rsTmp.Fields("Label1").Value
                Label2.Text = rsTmp.Fields("Label2").Value
                Label3.Text = rsTmp.Fields("Label3").Value
                Label4.Text = rsTmp.Fields("Label4").Value
                Label5.Text = rsTmp.Fields("Label5").Value
                Exit Sub
            End If
            rsTmp.MoveNext()
        Loop
        rsTmp = Nothing

        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ''' <summary>
    ''' The text box and the date picker swap places; CloseUp copies the picked value back and swaps
    ''' them again.
    ''' </summary>
    Private Sub txtHolidayFrom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHolidayFrom.Click
        txtHolidayFrom.Visible = False
        dateHolidayFrom.Visible = True
    End Sub

    Private Sub dateHolidayFrom_CloseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dateHolidayFrom.CloseUp
        txtHolidayFrom.Text = dateHolidayFrom.Value
        txtHolidayFrom.Visible = True
        dateHolidayFrom.Visible = False
    End Sub
End Class
