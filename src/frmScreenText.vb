Public Class frmScreenText
    Dim boolFirst As Boolean
    Dim strSql As String

    Dim rsLanguage As ADODB.Recordset
    Dim rsEnglish As ADODB.Recordset
    Dim rsText As ADODB.Recordset

    Private Sub frmScreenText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmScreenText", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsEnglish = New ADODB.Recordset
            rsText = New ADODB.Recordset

            LoadTables()

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub frmScreenText_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not boolFirst Then
            Exit Sub
        End If
        ReadText()
        boolFirst = False
    End Sub

    Private Sub frmScreenText_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        rsText.Close()
        rsEnglish.Close()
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
                    cmdSave.Text = .Fields("cmdSave").Value
                    Column1.HeaderText = .Fields("Coln0").Value
                    Column2.HeaderText = .Fields("Coln1").Value
                    Column3.HeaderText = .Fields("Coln2").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With

        'Language record not found, re-create
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ''' <summary>
    ''' Lists the text tables of the language database, passing over the same tables as
    ''' MakeAllNewRecordset (Access system tables and SpellLanguage).
    ''' </summary>
    Private Sub LoadTables()
        Dim mCatalog As New ADOX.Catalog
        Dim mTable As ADOX.Table

        cboTable.Items.Clear()
        mCatalog.ActiveConnection = m_ConLanguage
        For Each mTable In mCatalog.Tables
            If LCase(Microsoft.VisualBasic.Left(mTable.Name, 4)) <> "msys" And LCase(mTable.Name) <> "spelllanguage" Then
                cboTable.Items.Add(mTable.Name)
            End If
        Next
    End Sub

    Private Function SelectLanguageRow(ByVal rs As ADODB.Recordset, ByVal strLanguage As String) As Boolean
        If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()

        ' The table name comes from the database's own list; the language goes in as a parameter.
        strSql = "SELECT * FROM " & cboTable.Text & " WHERE Language = ?"
        Dim cmdText As New ADODB.Command
        cmdText.ActiveConnection = m_ConLanguage
        cmdText.CommandText = strSql
        cmdText.Parameters.Append(cmdText.CreateParameter("Language", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, strLanguage))
        rs.Open(cmdText, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        Return Not rs.EOF
    End Function

    ''' <summary>
    ''' One grid row per text column of the chosen table: the column name, the English text and
    ''' the current language's text (the English text when that language has no row yet).
    ''' </summary>
    Private Sub cboTable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTable.SelectedIndexChanged
        Dim intField As Integer
        Dim strField, strEnglish As String
        Dim boolEnglish, boolText As Boolean

        Grid1.Rows.Clear()
        Try
            boolEnglish = SelectLanguageRow(rsEnglish, "English")
            boolText = SelectLanguageRow(rsText, m_FileExt)

            For intField = 0 To rsText.Fields.Count - 1
                strField = rsText.Fields(intField).Name
                ' Language is the row key; Help is the rich text edited in frmHelp.
                If LCase(strField) <> "language" And LCase(strField) <> "help" Then
                    strEnglish = If(boolEnglish, rsEnglish.Fields(strField).Value & "", "")
                    ' With no row for the language yet, the English text is the starting point.
                    Grid1.Rows.Add(strField, strEnglish, If(boolText, rsText.Fields(strField).Value & "", strEnglish))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid's texts into the current language's row of the chosen table, adding the
    ''' row if that language has none yet. The forms read them when they are next opened.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intRow As Integer

        If rsText.State = ADODB.ObjectStateEnum.adStateClosed Then Exit Sub

        Try
            With rsText
                If .EOF Then
                    .AddNew()
                    .Fields("Language").Value = m_FileExt
                End If
                For intRow = 0 To Grid1.Rows.Count - 1
                    .Fields(CStr(Grid1.Rows(intRow).Cells(0).Value)).Value = Grid1.Rows(intRow).Cells(2).Value & ""
                Next
                .Update()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
        End Try
    End Sub
End Class
