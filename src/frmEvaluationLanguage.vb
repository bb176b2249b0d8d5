' Lets the user edit evaluation questions, stored per language and evaluation type, edit the
' descriptions of the performance types in a grid, and print a questionnaire into a new Word
' document. Load opens seven ADO recordsets that stay open as fields while the form is alive, and
' the first Activated event fills the two combos and the grid. Picking both a language and a type
' reopens rsEvaluationQuestions on that type, and FindLanguage then fills two parallel lists: the
' visible List1, and List1_1, which holds each row's LineCounter at the same index. Selecting a
' list entry saves the text boxes into the row now open, then reopens the set on the chosen
' LineCounter. Closing the form saves the open question and, if the grid was touched, every type
' description.
Imports Microsoft.Office.Interop

Public Class frmEvaluationLanguage
    ''' <summary>
    ''' Shared scratch buffer for query text; each Find or Read method overwrites it before opening
    ''' its recordset.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Set by any grid click or value change and cleared at the end of the first activation;
    ''' FormClosing runs SaveType only when it is True.
    ''' </summary>
    Dim boolDirty As Boolean
    ''' <summary>
    ''' Set True only at the end of a successful Load, so Activated does its setup once and exits
    ''' early on later activations.
    ''' </summary>
    Dim boolFirst As Boolean
    ''' <summary>
    ''' Hold the logo from MyRec while cmdPrint runs; the same fields are loaded again for the copy
    ''' placed in the page header.
    ''' </summary>
    Dim abBytes() As Byte
    Dim memStream As System.IO.MemoryStream
    Dim curPicture As Bitmap
    Dim intLine As Integer

    ''' <summary>
    ''' The four tables cmdPrint builds: the label table on the title page, the column headings in
    ''' the header, the questions, and the closing lines.
    ''' </summary>
    Private oTable1, oTable2, oTable3, oTable4 As Word.Table
    Private Range As Word.Range

    ''' <summary>
    ''' rsLanguage holds this form's captions per language, and rsLanguage2 holds the texts used in
    ''' the printout; each is matched against m_FileExt on its Language field.
    ''' </summary>
    Private rsLanguage As ADODB.Recordset
    Private rsLanguage2 As ADODB.Recordset
    Private rsEvaluationQuestions As ADODB.Recordset
    Private rsPerformanceType As ADODB.Recordset
    Private rsPerformancePoints As ADODB.Recordset
    Private rsCountry As ADODB.Recordset
    Private rsMyRec As ADODB.Recordset
    ''' <summary>
    ''' Errors are ignored line by line, so a field that fails to load (such as a null heading)
    ''' leaves its box at the value ClearFields set; the question body appends "" so that null
    ''' becomes empty text.
    ''' </summary>
    Private Sub ConnectFields()
        On Error Resume Next
        With rsEvaluationQuestions
            txtHeading.Text = .Fields("EvaluationHead").Value
            txtSortNo.Value = .Fields("EvaluationNo").Value
            txtQuestions.Text = .Fields("EvaluationText").Value & ""
        End With

    End Sub
    ''' <summary>
    ''' Runs before each read so a field ConnectFields cannot fill shows a blank or 1, not the
    ''' previous question's value.
    ''' </summary>
    Private Sub ClearFields()
        txtHeading.Text = ""
        txtSortNo.Text = 1
        txtQuestions.Text = ""
    End Sub
    ''' <summary>
    ''' Writes the text boxes into whatever row rsEvaluationQuestions is on and commits it; an empty
    ''' heading skips the save, and any error from the writes or Update is ignored.
    ''' </summary>
    Private Sub SaveRecordset()
        On Error Resume Next
        If Len(txtHeading.Text) = 0 Then Exit Sub
        With rsEvaluationQuestions
            .Fields("EvaluationHead").Value = txtHeading.Text
            .Fields("EvaluationNo").Value = txtSortNo.Text
            .Fields("EvaluationText").Value = txtQuestions.Text
            .Update()
        End With
    End Sub
    ''' <summary>
    ''' Reopens rsEvaluationQuestions on the one row whose LineCounter equals the selected hidden
    ''' List1_1 entry; returns True when open and MoveFirst succeed, and False on any exception,
    ''' including MoveFirst on an empty result.
    ''' </summary>
    Private Function ReadRecordset()
        Try
            If rsEvaluationQuestions.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsEvaluationQuestions.Close()
            End If
            strSql = "SELECT * FROM EvaluationQuestions WHERE CLng(LineCounter) ="
            ' The number is placed between double quotes, so a selected item of 42 ends the query
            ' with CLng(LineCounter) ="42".
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            ' No connection is passed here; the reopen relies on the connection the recordset was
            ' given when Load first opened it.
            rsEvaluationQuestions.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsEvaluationQuestions.MoveFirst()
            ReadRecordset = True
        Catch
            Err.Clear()
            ReadRecordset = False
        End Try
    End Function
    ''' <summary>
    ''' Reopens the set on every question of the chosen type in all languages; FindLanguage then
    ''' picks the language row by row. A non-numeric type makes CLng throw and an empty result makes
    ''' MoveFirst throw, and both return False.
    ''' </summary>
    Private Function FindEvaluationText() As Boolean
        Try
            If rsEvaluationQuestions.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsEvaluationQuestions.Close()
            End If

            strSql = "SELECT * FROM EvaluationQuestions WHERE CLng(EvaluationType) ="
            strSql = strSql & """" & CLng(cboType.Text) & """"
            ' Sorting keeps the list and the printed table in question-number order, so a new row
            ' numbered 0 comes before the numbered ones.
            strSql = strSql & " ORDER BY EvaluationNo"
            rsEvaluationQuestions.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsEvaluationQuestions.MoveFirst()

            FindEvaluationText = True
        Catch
            Err.Clear()
            FindEvaluationText = False
        End Try
    End Function
    ''' <summary>
    ''' Walks the whole set from the start and adds each row in the combo's language as "number -
    ''' heading", with its LineCounter at the same index in List1_1, which
    ''' List1_SelectedIndexChanged depends on. If no row matches, it beeps and shows Msg1 from the
    ''' rsLanguage row that ReadText left current.
    ''' </summary>
    Private Sub FindLanguage()

        Dim boolAccept As Boolean = False
        On Error Resume Next

        List1.Items.Clear()
        List1_1.Items.Clear()
        ' The lists are cleared first, so an empty language leaves them empty.
        If Len(cboLanguage.Text) = 0 Then Exit Sub


        With rsEvaluationQuestions
            .MoveFirst()
            Do While Not .EOF
                ' Both sides are trimmed so stray spaces in the field or the combo still match.
                If Trim(.Fields("Language").Value) = Trim(cboLanguage.Text) Then
                    List1.Items.Add(.Fields("EvaluationNo").Value & " - " & .Fields("EvaluationHead").Value)
                    List1_1.Items.Add(CLng(.Fields("LineCounter").Value)) ' value hidden in list1
                    boolAccept = True
                End If
                .MoveNext()
            Loop
        End With
        If Not boolAccept Then
            Beep()
            MsgBox(rsLanguage.Fields("Msg1").Value)
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds both combos. Because the countries are sorted by language, equal names sit next to
    ''' each other, so comparing against the previous value is enough to drop duplicates: English,
    ''' English, French becomes English, French.
    ''' </summary>
    Private Sub LoadCombo()
        On Error Resume Next
        Dim oldText As String
        ' Closes the table opened in Load and reopens it as a filtered, sorted query.
        If rsCountry.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCountry.Close()
        strSql = "SELECT * FROM Country WHERE Not IsNull(CountryLanguage)"
        strSql = strSql & " ORDER BY CountryLanguage"
        rsCountry.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        cboLanguage.Items.Clear()
        oldText = ""
        With rsCountry
            .MoveFirst()
            Do While Not .EOF
                If .Fields("CountryLanguage").Value <> oldText Then
                    cboLanguage.Items.Add(.Fields("CountryLanguage").Value)
                    oldText = .Fields("CountryLanguage").Value
                End If
                .MoveNext()
            Loop
        End With

        ' Types are listed in the order the PerformanceType recordset returns them, one entry per
        ' row.
        cboType.Items.Clear()
        With rsPerformanceType
            .MoveFirst()
            Do While Not .EOF
                cboType.Items.Add(.Fields("PerformanceTypeNo").Value)
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Leaves rsLanguage2 on the row for m_FileExt, or at EOF if there is none, and applies this
    ''' form's captions from the matching rsLanguage row. A null caption leaves the designer text,
    ''' because errors are ignored.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage2
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With
        ' Exit Sub leaves the cursor on the matching row, which FindLanguage later reads Msg1
        ' from; only when no row matches does control reach MakeNewRecordset.
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Label4.Text = .Fields("Label4").Value
                    Label5.Text = .Fields("Label5").Value
                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With

        'must make a default setup
        MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        On Error Resume Next
        With frmHelp
            .Label1.Text = Me.Name
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' A type is required. The open question is saved first, then a placeholder row with heading
    ''' "??" and number 0 is added under the combo's trimmed language.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If Len(cboType.Text) = 0 Then
            cboType.Focus()
            Exit Sub
        End If
        SaveRecordset()

        With rsEvaluationQuestions
            .AddNew()
            .Fields("Language").Value = Trim(cboLanguage.Text)
            .Fields("EvaluationType").Value = CLng(cboType.Text)
            .Fields("EvaluationHead").Value = "??"
            .Fields("EvaluationNo").Value = 0

            .Update()
            .MoveLast()
        End With
        ' The requery and the list rebuild show the placeholder as "0 - ??" at the top; the user
        ' then selects it to edit it.
        FindEvaluationText()
        FindLanguage()
        txtHeading.Focus()
    End Sub

    ''' <summary>
    ''' Builds a landscape document: a title page with the logo, headings and a label table, then a
    ''' page break. A header on later pages holds the logo, company address, heading and column
    ''' headings, and a footer lists the point scale. The body holds the question table and a
    ''' closing two-row table.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        On Error Resume Next
        Dim myDoc As Word.Document
        Dim St As Integer

        ' Every printed text comes from this rsLanguage2 row; if no row matches m_FileExt, the
        ' field reads fail silently.
        With rsLanguage2
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With

        If Len(cboType.Text) = 0 Then
            cboType.Focus()
            Exit Sub
        End If
        ' The body is filtered by m_FileExt, not by cboLanguage, while the combo type chooses
        ' which questions are reloaded.
        SaveRecordset()
        FindEvaluationText()
        m_wdApp = CreateObject("word.application", "")
        With m_wdApp
            ' Make Word visible.
            .Application.Visible = True

            myDoc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            .ActiveDocument.PageSetup.Orientation = Word.WdOrientation.wdOrientLandscape
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            ' The logo comes from rsMyRec's current row, which nothing in this form moves after
            ' Load. It goes through Picture1 and the clipboard because Selection.Paste inserts
            ' clipboard content, and this replaces whatever the user had copied.
            If Not IsDBNull(rsMyRec.Fields("Picture").Value) Then
                abBytes = rsMyRec.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                curPicture = New Bitmap(Image.FromStream(memStream))
                Picture1.Image = curPicture
                StretchSourcePictureFromPicture(curPicture, Picture1)
                My.Computer.Clipboard.Clear()

                My.Computer.Clipboard.SetImage(Picture1.Image)
                .Selection.Paste()
            Else
                Picture1.Image = Nothing
            End If

            .ActiveWindow.Selection.Font.Bold = True

            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 48
            .Selection.TypeText(rsLanguage2.Fields("Head1").Value)
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 28
            .Selection.TypeText(rsLanguage2.Fields("Head2").Value)
            .Selection.TypeParagraph()

            .ActiveWindow.Selection.Font.Bold = False
            .ActiveWindow.Selection.Font.Size = 12
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            'table1
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
            Range = myDoc.Paragraphs.Add.Range
            ' The table is placed at the selection; Range only supplies the Tables collection.
            oTable1 = Range.Tables.Add(.Selection.Range, 4, 2)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable1.Cell(1, 1).Range.Text = rsLanguage2.Fields("Label1").Value
            oTable1.Cell(2, 1).Range.Text = rsLanguage2.Fields("Label2").Value
            oTable1.Cell(3, 1).Range.Text = rsLanguage2.Fields("Label3").Value
            oTable1.Cell(4, 1).Range.Text = rsLanguage2.Fields("Label4").Value


            ' Moves down once for each of the four table rows, out below the table, so the break
            ' follows it.
            .Selection.MoveDown()
            .Selection.MoveDown()
            .Selection.MoveDown()
            .Selection.MoveDown()

            ' With no argument, InsertBreak inserts a page break, so the header that follows is
            ' edited from page 2.
            .Selection.InsertBreak()
            .Selection.TypeParagraph()

            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
            If Not IsDBNull(rsMyRec.Fields("Picture").Value) Then
                abBytes = rsMyRec.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                curPicture = New Bitmap(Image.FromStream(memStream))
                Picture1.Image = curPicture
                StretchSourcePictureFromPicture(curPicture, Picture1)
                My.Computer.Clipboard.Clear()

                My.Computer.Clipboard.SetImage(Picture1.Image)
                .Selection.Paste()
            Else
                Picture1.Image = Nothing
            End If

            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 11
            .Selection.TypeText(rsMyRec.Fields("Company").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Adress1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value)
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
            .Selection.TypeText(rsLanguage2.Fields("Head1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText("")
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 10
            'table2
            Range = myDoc.Paragraphs.Add.Range
            ' The column headings sit in the header, so they repeat above the question table on
            ' every page after the first.
            oTable2 = Range.Tables.Add(.Selection.Range, 1, 3)
            oTable2.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable2.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            .ActiveWindow.Selection.Font.Size = 8
            oTable2.Cell(1, 1).Range.Text = rsLanguage2.Fields("TableHead1").Value
            oTable2.Cell(1, 2).Range.Text = rsLanguage2.Fields("TableHead2").Value
            oTable2.Cell(1, 3).Range.Text = rsLanguage2.Fields("TableHead3").Value

            ' The footer gets one entry per point row in m_FileExt, each followed by two spaces;
            ' rows 1 Poor and 2 Good give "1 = Poor  2 = Good  ".
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageFooter

            .ActiveWindow.Selection.Font.Size = 8
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter


            rsPerformancePoints.MoveFirst()
            Do While Not rsPerformancePoints.EOF
                If rsPerformancePoints.Fields("Language").Value = m_FileExt Then
                    .Selection.TypeText(rsPerformancePoints.Fields("EvaluationPoint").Value & " = " & rsPerformancePoints.Fields("EvaluationDescription").Value & "  ")
                End If
                rsPerformancePoints.MoveNext()
            Loop

            ' The header and footer were filled before this switch, so they show on later pages
            ' while the title page gets its own empty first-page header.
            .ActiveDocument.PageSetup.DifferentFirstPageHeaderFooter = True
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument

            ' The set is run to the end before RecordCount is read. It counts questions of the
            ' type in all languages, but only m_FileExt rows fill cells, so 5 rows with 3 matching
            ' leave rows 4 and 5 blank.
            rsEvaluationQuestions.MoveLast()
            rsEvaluationQuestions.MoveFirst()
            Range = myDoc.Paragraphs.Add.Range
            oTable3 = Range.Tables.Add(.Selection.Range, rsEvaluationQuestions.RecordCount, 3)
            oTable3.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable3.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            St = 0
            Do While Not rsEvaluationQuestions.EOF
                If rsEvaluationQuestions.Fields("Language").Value = m_FileExt Then
                    St = St + 1

                    ' Column 1 reads like "3 - Teamwork:", then two line breaks and the body, with
                    ' a null body becoming empty text; columns 2 and 3 stay empty.
                    oTable3.Cell(St, 1).Range.Text = rsEvaluationQuestions.Fields("EvaluationNo").Value & " - " & rsEvaluationQuestions.Fields("EvaluationHead").Value & ":" & vbCrLf & vbCrLf & rsEvaluationQuestions.Fields("EvaluationText").Value & ""
                End If
                rsEvaluationQuestions.MoveNext()
            Loop
            ' Puts the cursor one character past the question table so the following paragraphs
            ' land after it.
            .Selection.SetRange(oTable3.Range.End + 1, oTable3.Range.End + 1)

            .Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            'table4
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()

            Range = myDoc.Paragraphs.Add.Range
            ' Only the left column is filled, with EndLine1 and EndLine2; the right column is left
            ' empty.
            oTable4 = Range.Tables.Add(.Selection.Range, 2, 2)
            oTable4.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable4.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable4.Cell(1, 1).Range.Text = rsLanguage2.Fields("EndLine1").Value
            oTable4.Cell(2, 1).Range.Text = rsLanguage2.Fields("EndLine2").Value
        End With
        ' Only this reference is dropped; Word stays open and visible with the new document.
        m_wdApp = Nothing
    End Sub

    ''' <summary>
    ''' Both combos are needed to fill the list; the lists are cleared even when the type is still
    ''' missing.
    ''' </summary>
    Private Sub cboLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectedIndexChanged


        List1.Items.Clear()
        List1_1.Items.Clear()

        If Len(cboType.Text) = 0 Then
            cboType.Focus()
            Exit Sub
        End If
        If Not FindEvaluationText() Then Exit Sub
        FindLanguage()

    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged


        List1.Items.Clear()
        List1_1.Items.Clear()

        If Len(cboLanguage.Text) = 0 Then
            cboLanguage.Focus()
            Exit Sub
        End If
        If Not FindEvaluationText() Then Exit Sub

        FindLanguage()
    End Sub

    ''' <summary>
    ''' Filling the grid in LoadType raises CellValueChanged, which sets boolDirty, so the flag is
    ''' cleared afterwards; otherwise closing would rewrite descriptions nobody edited.
    ''' </summary>
    Private Sub frmEvaluationLanguage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If Not boolFirst Then Exit Sub
        LoadCombo()

        cboLanguage.Text = m_FileExt
        LoadType()
        boolDirty = False
        boolFirst = False
    End Sub
    ''' <summary>
    ''' Adds one grid row per performance type: the number in column 0 and the description in column
    ''' 1, with null shown as empty. n is the index of the row just added.
    ''' </summary>
    Private Sub LoadType()
        Dim n As Integer = -1

        Grid1.Rows.Clear()
        With rsPerformanceType
            .MoveFirst()
            Do While Not .EOF
                n += 1
                Grid1.Rows.Add()
                Grid1.Rows(n).Cells(0).Value = CLng(.Fields("PerformanceTypeNo").Value)
                Grid1.Rows(n).Cells(1).Value = .Fields("PerformanceDescription").Value & ""
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' For each grid row, ReadType reopens rsPerformanceType on that row's number, and the
    ''' description is written and committed; rows whose reopen fails are skipped.
    ''' </summary>
    Private Sub SaveType()
        Dim i As Integer

        With rsPerformanceType
            For i = 0 To Grid1.RowCount - 1
                If ReadType(i) Then
                    .Fields("PerformanceDescription").Value = Grid1.Rows(i).Cells(1).Value
                    .Update()
                End If
            Next i

        End With

    End Sub
    ''' <summary>
    ''' Same pattern as ReadRecordset, keyed on column 0 of grid row i: a value of 3 ends the query
    ''' with ="3". It returns False if the value is not numeric or no row matches.
    ''' </summary>
    Private Function ReadType(ByVal i As Integer) As Boolean
        Try
            If rsPerformanceType.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsPerformanceType.Close()
            End If
            strSql = "SELECT * FROM PerformanceType WHERE CLng(PerformanceTypeNo) ="
            strSql = strSql & """" & CLng(Grid1.Rows(i).Cells(0).Value) & """"

            rsPerformanceType.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsPerformanceType.MoveFirst()
            ReadType = True
        Catch
            Err.Clear()
            ReadType = False
        End Try
    End Function
    ''' <summary>
    ''' Errors are ignored so that a recordset that never opened does not stop the rest of the
    ''' saving and closing.
    ''' </summary>
    Private Sub frmEvaluationLanguage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        SaveRecordset()
        If boolDirty Then SaveType()
        rsLanguage.Close()
        rsLanguage2.Close()
        rsCountry.Close()
        rsEvaluationQuestions.Close()
        rsPerformanceType.Close()
        rsPerformancePoints.Close()
        rsMyRec.Close()

    End Sub

    ''' <summary>
    ''' Language texts are read through m_ConLanguage and the data tables through m_ConEmployee,
    ''' each opened as a whole table. Any failure shows the message and closes the form, and
    ''' boolFirst stays False, so the Activated setup never runs.
    ''' </summary>
    Private Sub frmEvaluationLanguage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            rsLanguage = New ADODB.Recordset

            rsLanguage.Open("frmEvaluationLanguage", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsLanguage2 = New ADODB.Recordset

            rsLanguage2.Open("frmEvaluation", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsCountry = New ADODB.Recordset
            rsCountry.Open("Country", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            rsPerformancePoints = New ADODB.Recordset
            rsPerformancePoints.Open("PerformancePoints", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsEvaluationQuestions = New ADODB.Recordset
            rsEvaluationQuestions.Open("EvaluationQuestions", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsPerformanceType = New ADODB.Recordset
            rsPerformanceType.Open("PerformanceType", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ReadText()

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The previous question is saved before the hidden list's index is synced and the single row
    ''' is reloaded; from then on rsEvaluationQuestions holds only the selected question, which
    ''' SaveRecordset and cmdDelete act on.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        SaveRecordset()
        ClearFields()
        List1_1.SelectedIndex = List1.SelectedIndex
        If ReadRecordset() Then ConnectFields()
    End Sub

    ''' <summary>
    ''' Wired to both click and value-change events, so any grid edit sends the types to SaveType on
    ''' close.
    ''' </summary>
    Private Sub Grid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellContentClick, Grid1.CellValueChanged
        boolDirty = True

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        ' Removes the current row; after a list selection the open set holds just that question.
        ' The type's questions are then read again for the list.
        rsEvaluationQuestions.Delete()
        FindEvaluationText()
        FindLanguage()
    End Sub

End Class
