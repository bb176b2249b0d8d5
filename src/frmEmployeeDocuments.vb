' A form that lists, edits, imports and opens one employee's documents, which are stored as binary
' data in the EmpDocuments table and reached through ADODB. On its first activation it applies
' translated captions and loads the rows whose UserCounter matches txtUser into two parallel list
' boxes: List1 shows the names and List1_1 holds each row's Counter at the same index. Choosing an
' entry writes the text fields back to the current row, then reopens the shared recordset on the
' chosen row alone. New rows, imported files and edits all go through the one rsEmpDocuments
' cursor, so each action works on whatever row it currently points at.
Option Strict Off
Option Explicit On

Imports ADODB
Public Class frmEmployeeDocuments

    Private strSql As String
    ''' <summary>
    ''' Set in Load and cleared at the end of the first Activated run, so the captions and list load
    ''' once rather than on every reactivation.
    ''' </summary>
    Private boolFirst As Boolean
    ''' <summary>
    ''' Set by cmdNew after it inserts a blank row; txtDocuName_LostFocus checks it to add that row
    ''' to both lists, then clears it.
    ''' </summary>
    Private boolNewRecord As Boolean
    Private rsLanguage As Recordset
    ''' <summary>
    ''' Several methods close this cursor and reopen it with a narrower query, so its contents
    ''' depend on which action ran last.
    ''' </summary>
    Private rsEmpDocuments As Recordset

    ''' <summary>
    ''' Returns False instead of raising when the query fails, for example when CLng cannot convert
    ''' txtUser; the caller then leaves the list and cmdShow unchanged.
    ''' </summary>
    Private Function SelectEmployeeDocuments() As Boolean
        Try
            If rsEmpDocuments.State <> ObjectStateEnum.adStateClosed Then
                rsEmpDocuments.Close()
            End If

            strSql = "SELECT * FROM EmpDocuments WHERE CLng(UserCounter) ="
            ' The number is wrapped in double-quote characters, so user 42 produces:
            ' CLng(UserCounter) ="42".
            strSql = strSql & Chr(34) & CLng(txtUser.Text) & Chr(34)
            strSql = strSql & " ORDER By DocumentName"

            rsEmpDocuments.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            SelectEmployeeDocuments = True
        Catch
            Err.Clear()
            SelectEmployeeDocuments = False
        End Try
    End Function

    Private Sub LoadList1()
        'load listbox with all docunments

        List1.Items.Clear()
        ' Both lists are rebuilt together so that index i in each refers to the same row, which
        ' List1_SelectedIndexChanged relies on.
        List1_1.Items.Clear()

        With rsEmpDocuments
            Do While Not .EOF
                If Not IsDBNull(.Fields("DocumentName").Value) Then
                    List1.Items.Add(.Fields("DocumentName").Value)
                Else
                    ' A row with a null name still gets an entry, which keeps List1 aligned with
                    ' List1_1.
                    List1.Items.Add("?????")
                End If
                '1st listbox with the names
                List1_1.Items.Add(CLng(.Fields("Counter").Value))

                .MoveNext()
            Loop
        End With
    End Sub

    Private Sub frmEmployeeDocuments_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        If Not boolFirst Then Exit Sub

        Call ReadText()

        If SelectEmployeeDocuments() = True Then
            LoadList1()

            ' activate cmdShow
            cmdShow.Enabled = True
        End If

        boolFirst = False

    End Sub

    Private Sub frmEmployeeDocuments_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' Writes any edited text to the current row; On Error Resume Next lets the form close even
        ' if that save or either Close fails.
        UpdateDocument()

        rsEmpDocuments.Close()
        rsLanguage.Close()

    End Sub

    Private Sub frmEmployeeDocuments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsEmpDocuments = New Recordset
            With rsEmpDocuments
                ' Opened on the whole table, so the recordset is usable before the employee query
                ' replaces it in Activated.
                .Open("EmpDocuments", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End With

            rsLanguage = New Recordset
            rsLanguage.Open("frmEmployeeDocuments", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            boolFirst = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub ShowDocument()
        With rsEmpDocuments
            If .State <> ObjectStateEnum.adStateClosed Then .Close()
            strSql = "SELECT * FROM EmpDocuments WHERE CLng(Counter) ="
            ' The Counter comes from the hidden list at the selected index, so the reopened
            ' recordset holds one row.
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            .Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            txtDocuName.Text = .Fields("DocumentName").Value & ""
            txtDocType.Text = .Fields("DocumentType").Value & ""
            txtDocNote.Text = .Fields("DocumentNote").Value & ""
        End With
    End Sub

    Private Sub UpdateDocument()
        ' An empty name means nothing is written, so a cleared form never overwrites the current
        ' row.
        If Len(txtDocuName.Text) = 0 Then
            Exit Sub
        End If

        With rsEmpDocuments
            .Fields("DocumentName").Value = txtDocuName.Text
            .Fields("DocumentType").Value = txtDocType.Text
            .Fields("DocumentNote").Value = txtDocNote.Text
            .Update()
        End With
    End Sub

    Private Sub ClearFields()
        txtDocuName.Text = ""
        txtDocType.Text = ""
        txtDocNote.Text = ""
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        On Error Resume Next
        If List1.SelectedIndex < 0 Then Exit Sub
        ' The previous row's edits are saved before ShowDocument moves the cursor to the newly
        ' chosen row.
        UpdateDocument()
        ClearFields()
        List1_1.SelectedIndex = List1.SelectedIndex
        ShowDocument()
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        Dim FileOpen As Process
        Dim DocPath As String

        ' A current row is needed to read the Document field; without one, nothing is written or
        ' launched.
        If rsEmpDocuments.EOF OrElse rsEmpDocuments.BOF Then Exit Sub
        If IsDBNull(rsEmpDocuments.Fields("Document").Value) Then Exit Sub

        m_myStm = New ADODB.Stream
        m_myStm.Type = StreamTypeEnum.adTypeBinary
        m_myStm.Open()
        'fill stream with data
        m_myStm.Write(rsEmpDocuments.Fields("Document").Value)

        'save stream to disk
        DocPath = m_Path & "\" & rsEmpDocuments.Fields("DocumentName").Value & "." & rsEmpDocuments.Fields("DocumentType").Value
        ' A name or type containing segments such as ..\ could resolve outside m_Path; in that
        ' case the stream is closed and nothing is saved or opened.
        If Not IsInsideFolder(m_Path & "\", DocPath) Then
            m_myStm.Close()
            Exit Sub
        End If
        m_myStm.SaveToFile(DocPath, SaveOptionsEnum.adSaveCreateOverWrite)
        m_myStm.Close()

        'start the application associated to document.(extension - .doc, .txt, .rtf)
        FileOpen = New Process
        FileOpen.StartInfo.FileName = DocPath
        FileOpen.Start()
    End Sub

    Private Function IsInsideFolder(ByVal folder As String, ByVal filePath As String) As Boolean
        Dim baseDir As String = System.IO.Path.GetFullPath(folder)
        If Not baseDir.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
            baseDir = baseDir & System.IO.Path.DirectorySeparatorChar
        End If
        Dim fullPath As String = System.IO.Path.GetFullPath(filePath)
        ' The length test rejects the folder itself. With folder C:\Docs, a row named a of type
        ' txt gives C:\Docs\a.txt and passes, while the name ..\b gives C:\b.txt and fails.
        Return fullPath.Length > baseDir.Length AndAlso fullPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim iAnswer As Integer
        On Error Resume Next

        iAnswer = MsgBox("Do you really want to delete this Document ?", vbYesNo + vbQuestion + vbDefaultButton2, "Delete Record")
        If iAnswer = vbYes Then
            ' After the delete, the query is rerun and both lists are rebuilt so that their
            ' indexes match the remaining rows.
            rsEmpDocuments.Delete(AffectEnum.adAffectCurrent)
            ClearFields()
            SelectEmployeeDocuments()
            LoadList1()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        UpdateDocument()
        ClearFields()
        ' If the cursor is closed, it is opened on the whole table so that AddNew has somewhere to
        ' add.
        If rsEmpDocuments.State = ObjectStateEnum.adStateClosed Then
            strSql = "SELECT * FROM EmpDocuments"
            rsEmpDocuments.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If

        With rsEmpDocuments
            .AddNew()
            .Fields("UserCounter").Value = CLng(txtUser.Text)
            ' The row is saved at once so its Counter field can be read later in
            ' txtDocuName_LostFocus.
            .Update()
            .MoveLast()
            boolNewRecord = True
            txtDocuName.Focus()
        End With
    End Sub

    Private Sub txtDocuName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDocuName.LostFocus
        If boolNewRecord = True Then
            List1.Items.Add(txtDocuName.Text)
            List1_1.Items.Add(CLng(rsEmpDocuments.Fields("Counter").Value))
            With rsEmpDocuments
                .Fields("DocumentName").Value = Trim(txtDocuName.Text)
                .Update()
            End With

            ' Selecting the new last entry fires List1_SelectedIndexChanged, which saves and then
            ' reloads this row through ShowDocument.
            List1.SelectedIndex = List1.Items.Count - 1
            boolNewRecord = False
        End If
    End Sub

    Private Sub cmdNewDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewDoc.Click
        Dim strLast3 As String
        Dim sLeft As String

        With Cmd1
            .FileName = ""
            .Title = "Load Document from disk"
            .Filter = "Document (*.doc;*.xls;*.htm;*.html;*.ppt;*.pdf;*.txt)|*.doc;*.xls;*.htm;*.html;*.ppt;*.pdf;*.txt"
            .FilterIndex = 1

            .ShowDialog()

            If Len(.FileName) Then
                ' get last 4 chars from path\file
                strLast3 = ""
                ' For report.pdf the last four characters are .pdf; the leading period is then
                ' dropped to give pdf. For page.html they are html, which is kept as it is.
                strLast3 = Strings.Right(.FileName, 4)

                'check if char 0 is a period (.)
                sLeft = Strings.Left(strLast3, 1)

                'If so, then strip off the first character to remove the period
                If sLeft = "." Then
                    strLast3 = Strings.Right(.FileName, 3)
                End If

                m_myStm = New ADODB.Stream
                m_myStm.Type = StreamTypeEnum.adTypeBinary
                m_myStm.Open()
                m_myStm.LoadFromFile(.FileName)

                'set the file fields
                rsEmpDocuments.Fields("Document").Value = m_myStm.Read()
                rsEmpDocuments.Fields("DocumentType").Value = strLast3
                txtDocType.Text = strLast3

                rsEmpDocuments.Update()

            End If
        End With

        ' This runs even when the dialog is cancelled.
        cmdShow.Enabled = True

    End Sub

    Private Sub ReadText()
        On Error Resume Next

        ' The language rows are scanned for one whose Language equals m_FileExt; the first match
        ' sets the captions and ends the method.
        rsLanguage.MoveFirst()
        Do While Not rsLanguage.EOF
            If rsLanguage.Fields("Language").Value = m_FileExt Then
                Me.Text = rsLanguage.Fields("Form").Value
                Label1.Text = rsLanguage.Fields("Label1").Value
                Label2.Text = rsLanguage.Fields("Label2").Value
                Label3.Text = rsLanguage.Fields("Label3").Value
                Label4.Text = rsLanguage.Fields("Label4").Value
                cmdShow.Text = rsLanguage.Fields("cmdShow").Value

                Exit Sub
            End If
            rsLanguage.MoveNext()
        Loop

        ' Reached when the scan finds no row for m_FileExt.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With My.Forms.frmHelp
            ' The help form receives this form's name through its Label1.
            .Label1.Text = "frmEmployeeDocuments"
            .Show()
        End With
    End Sub

End Class
