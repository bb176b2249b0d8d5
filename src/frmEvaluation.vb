' Lets a user pick an employee, browse that employee's performance reviews by date, edit a
' review's header and its per-question answers, and export one review to a Word document. Every
' recordset is opened in frmEvaluation_Load and shared across the form. The Select* and Find*
' functions close and reopen these recordsets with filtered queries, so what a loop sees depends
' on the last such call. Each visible list has a hidden partner list (List1_1, List2_1,
' lstEmployee0, lstManager) that holds the record key at the same index, and handlers copy
' SelectedIndex across before building a query. The calls run in a fixed order: Load opens the
' data and captions, the first Activated fills the combos and selects the first employee, a List1
' pick loads a review with its answers, and a List2 pick loads one answer.
Imports ADODB
Imports System.IO
Imports Microsoft.Office.Interop.Word
Public Class frmEvaluation
    ''' <summary>
    ''' Scratch SQL text that each query builder overwrites before it opens a recordset.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Set True by cmdNew_Click before it adds a review, and set False by MakeEvaluationText only
    ''' after every question row was written without an exception.
    ''' </summary>
    Dim boolNew As Boolean
    ''' <summary>
    ''' Set True at the end of frmEvaluation_Load. frmEvaluation_Activated does its setup only while
    ''' this is True and then clears it, so the combos are filled on the first activation only.
    ''' </summary>
    Dim boolFirst As Boolean
    Dim intLine As Integer
    ''' <summary>
    ''' Word tables built by WriteEvaluation: oTable1 is the 4x1 cover block, oTable2 the 1x3 column
    ''' heading, oTable3 one row per answer, and oTable4 the 2x2 closing block.
    ''' </summary>
    Dim oTable1 As Table
    Dim oTable2 As Table
    Dim oTable3 As Table
    Dim oTable4 As Table
    ''' <summary>
    ''' Holds the range of the paragraph added before each table, and supplies the Tables collection
    ''' used to insert it.
    ''' </summary>
    Dim Range As Range
    ''' <summary>
    ''' Buffers for decoding the company picture from rsMyRec. They are reused each time
    ''' WriteEvaluation pastes the picture.
    ''' </summary>
    Dim abBytes As Byte()
    Dim memStream As MemoryStream
    Dim curPicture As Bitmap

    ''' <summary>
    ''' Opened in frmEvaluation_Load and kept for the life of the form. Most of them are later
    ''' reopened with narrower queries, so their contents depend on which Select or Find call ran
    ''' last.
    ''' </summary>
    Dim rsPerformanceEvaluation As Recordset
    Dim rsEvaluationQuestions As Recordset
    Dim rsPerformanceEvaluationText As Recordset
    Dim rsPerformancePoints As Recordset
    Dim rsPerformanceType As Recordset
    Dim rsEmployee As Recordset
    Dim rsManager As Recordset
    ''' <summary>
    ''' Company picture, name and address, all read from the current row by WriteEvaluation.
    ''' </summary>
    Dim rsMyRec As Recordset
    ''' <summary>
    ''' Caption and message texts, one row per language. After ReadText finds a match the cursor
    ''' stays on that row, and Msg1, Head1 and the other fields are read from it later.
    ''' </summary>
    Dim rsLanguage As Recordset

    ''' <summary>
    ''' Shows two totals. txtPointsPos is five points per question of the review type in the current
    ''' language, so 8 matching questions give 40. txtPoints is the sum of EvaluationPoints over the
    ''' answer rows currently loaded in rsPerformanceEvaluationText, which callers fill with
    ''' SelectAnswers first.
    ''' </summary>
    Private Sub CalculatePoints()
        Dim intVal As Integer
        Try
            ' Only the questions of the review's type count.
            SelectQuestions()
            With rsEvaluationQuestions

                .MoveFirst()
                Do While Not .EOF
                    If .Fields("Language").Value = m_FileExt Then
                        intVal = intVal + 1
                    End If
                    .MoveNext()
                Loop

            End With

            txtPointsPos.Text = intVal * 5

            intVal = 0

            With rsPerformanceEvaluationText

                .MoveFirst()
                Do While Not .EOF
                    ' Sums every loaded answer row whatever its Language, while the question count
                    ' above filters by language. A null value makes CInt throw, which sends
                    ' control to Catch.
                    intVal = intVal + CInt(.Fields("EvaluationPoints").Value)
                    .MoveNext()
                Loop

            End With

            txtPoints.Text = intVal

        Catch
            ' Any failure sets the scored total to 0. txtPointsPos keeps whatever was assigned
            ' before the failure.
            Err.Clear()
            txtPoints.Text = 0
        End Try
    End Sub

    ''' <summary>
    ''' Fills List2 with "key - heading" and List2_1 with each row's LineCounter at the same index.
    ''' List2_SelectedIndexChanged depends on those indexes matching.
    ''' </summary>
    Private Sub LoadList2()
        On Error Resume Next
        List2.Items.Clear()
        List2_1.Items.Clear()
        With rsPerformanceEvaluationText
            .MoveLast()
            .MoveFirst()
            Do While Not .EOF
                List2.Items.Add(.Fields("EvaluationKey").Value & " - " & .Fields("EvaluationHead").Value)
                List2_1.Items.Add(.Fields("LineCounter").Value)
                .MoveNext()

            Loop

        End With
    End Sub

    ''' <summary>
    ''' Copies each question of the selected review type in the current language into a new answer
    ''' row. The row is linked to the current rsPerformanceEvaluation row, has a one-space answer
    ''' and 0 points. For example, a type with 6 questions in the language yields 6 rows.
    ''' rsPerformanceEvaluation must already sit on the review, and rsPerformanceEvaluationText must
    ''' be open.
    ''' </summary>
    Private Sub MakeEvaluationText()
        Try
            If rsEvaluationQuestions.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsEvaluationQuestions.Close()
            End If

            ' cboReviewType.Text goes through CLng, so non-numeric text throws. The Catch then
            ' shows the message and no rows are added.
            strSql = "SELECT * FROM EvaluationQuestions WHERE CLng(EvaluationType) ="
            strSql = strSql & """" & CLng(cboReviewType.Text) & """"

            ' No connection is passed, so Open reuses the ActiveConnection the recordset kept from
            ' frmEvaluation_Load.
            rsEvaluationQuestions.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            With rsEvaluationQuestions
                .MoveFirst()
                Do While Not .EOF
                    If .Fields("Language").Value = m_FileExt Then
                        rsPerformanceEvaluationText.AddNew()
                        rsPerformanceEvaluationText.Fields("PerformanceLineCounter").Value = CLng(rsPerformanceEvaluation.Fields("LineCounter").Value)
                        rsPerformanceEvaluationText.Fields("EvaluationKey").Value = CLng(.Fields("EvaluationNo").Value)
                        rsPerformanceEvaluationText.Fields("EvaluationHead").Value = .Fields("EvaluationHead").Value
                        rsPerformanceEvaluationText.Fields("EvaluationQuestion").Value = .Fields("EvaluationText").Value
                        rsPerformanceEvaluationText.Fields("EvaluationAnswer").Value = " "
                        rsPerformanceEvaluationText.Fields("EvaluationPoints").Value = 0
                        rsPerformanceEvaluationText.Fields("Language").Value = m_FileExt
                        ' Each row is saved as soon as it is built, so a failure partway through
                        ' leaves the earlier rows written.
                        rsPerformanceEvaluationText.Update()
                    End If
                    .MoveNext()

                Loop
            End With
            boolNew = False
        Catch
            MsgBox(Err.Description)
            Err.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Reopens rsPerformanceEvaluationText with the answer rows of the current review, ordered by
    ''' EvaluationKey. It returns False when the open or the move to the first row fails, and
    ''' callers use that result to decide whether the review still needs answer rows.
    ''' </summary>
    Private Function SelectAnswers() As Boolean

        Try
            If rsPerformanceEvaluationText.State <> ADODB.ObjectStateEnum.adStateClosed Then rsPerformanceEvaluationText.Close()

            strSql = "SELECT * FROM PerformanceEvaluationText WHERE CLng(PerformanceLineCounter) ="
            strSql = strSql & """" & CLng(rsPerformanceEvaluation.Fields("LineCounter").Value) & """"

            strSql = strSql & " ORDER BY EvaluationKey"

            rsPerformanceEvaluationText.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceEvaluationText.MoveFirst()

            SelectAnswers = True
        Catch
            Err.Clear()
            SelectAnswers = False
        End Try
    End Function

    ''' <summary>
    ''' Reopens the same answer recordset, filtered on the LineCounter held in List2_1 at the
    ''' selected index. This replaces the review-wide set, so code that loops over all answers must
    ''' call SelectAnswers again.
    ''' </summary>
    Private Function SelectAnswer() As Boolean

        Try
            If rsPerformanceEvaluationText.State <> ADODB.ObjectStateEnum.adStateClosed Then rsPerformanceEvaluationText.Close()

            strSql = "SELECT * FROM PerformanceEvaluationText WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List2_1.SelectedItem) & """"

            strSql = strSql & " ORDER BY EvaluationKey"

            rsPerformanceEvaluationText.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceEvaluationText.MoveFirst()

            SelectAnswer = True

        Catch
            Err.Clear()
            SelectAnswer = False
        End Try
    End Function
    ''' <summary>
    ''' Loads every question of the selected review type in all languages, ordered by EvaluationNo.
    ''' Callers filter by Language themselves.
    ''' </summary>
    Private Function SelectQuestions() As Boolean

        Try
            If rsEvaluationQuestions.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEvaluationQuestions.Close()

            strSql = "SELECT * FROM EvaluationQuestions WHERE CLng(EvaluationType) ="
            strSql = strSql & """" & CLng(cboReviewType.Text) & """"
            strSql = strSql & " ORDER BY EvaluationNo"

            rsEvaluationQuestions.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEvaluationQuestions.MoveFirst()

            SelectQuestions = True
        Catch
            Err.Clear()
            SelectQuestions = False
        End Try
    End Function

    ''' <summary>
    ''' Looks up EvaluationQuestions by the same LineCounter value stored in List2_1 that
    ''' SelectAnswer uses for answer rows.
    ''' </summary>
    Private Function SelectQuestion() As Boolean

        Try
            If rsEvaluationQuestions.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEvaluationQuestions.Close()

            strSql = "SELECT * FROM EvaluationQuestions WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List2_1.SelectedItem) & """"

            rsEvaluationQuestions.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEvaluationQuestions.MoveFirst()

            SelectQuestion = True
        Catch
            Err.Clear()
            SelectQuestion = False
        End Try
    End Function
    ''' <summary>
    ''' Finds the rsLanguage row for m_FileExt and applies its texts to the form captions. On Error
    ''' Resume Next lets a missing column skip just that caption.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value ' Text des Formulars laden
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Label4.Text = .Fields("Label4").Value
                    Label5.Text = .Fields("Label5").Value
                    Label6.Text = .Fields("Label6").Value
                    Label7.Text = .Fields("Label7").Value
                    Label8.Text = .Fields("Label8").Value
                    Label9.Text = .Fields("Label9").Value
                    Label10.Text = .Fields("Label10").Value
                    Label11.Text = .Fields("Label11").Value
                    Label12.Text = .Fields("Label12").Value
                    Label13.Text = .Fields("Label13").Value
                    Label14.Text = .Fields("Label14").Value

                    Frame1.Text = .Fields("Frame1").Value
                    Frame2.Text = .Fields("Frame2").Value
                    Frame4.Text = .Fields("Frame4").Value

                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        ' Reached only when no row matched, because a match leaves through Exit Sub.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        On Error Resume Next
        ' rsEmployee holds the employee chosen in cboEmployee0, placed there by FindEmployee.
        ' Anyone other than that employee needs m_intSecurity of 3 or lower, for example a user
        ' with level 4 viewing a colleague returns here. This is the same rule
        ' cboEmployee0_SelectedIndexChanged applies.
        If rsEmployee.Fields("UserCounter").Value <> m_lngUser Then
            If m_intSecurity > 3 Then
                Exit Sub
            End If
        End If

        SelectAnswers()
        With rsPerformanceEvaluationText
            .MoveFirst()
            Do While Not .EOF
                ' SelectAnswers already filtered on this review, so this comparison checks the
                ' same condition again row by row.
                If .Fields("PerformanceLineCounter").Value = rsPerformanceEvaluation.Fields("LineCounter").Value Then
                    .Delete()
                End If
                .MoveNext()
            Loop
        End With

        ' Answers are removed before the review, so no answer row is left pointing at a deleted
        ' review.
        rsPerformanceEvaluation.Delete()

        ClearFields()
        ClearFieldsEvaluation()
        List2.Items.Clear()
        List2_1.Items.Clear()
        ' Reloads the employee's reviews so that LoadList1 drops the deleted date.
        SelectEvaluation()
        LoadList1()

    End Sub

    ''' <summary>
    ''' Fills both employee combos and the manager combo with employees whose LeftCompany is false.
    ''' Each name is paired with its UserCounter in a hidden list at the same index. Also fills the
    ''' point values for the current language and the review type numbers. rsEmployee and rsManager
    ''' end at EOF, so callers must reposition them.
    ''' </summary>
    Private Sub LoadCombo()
        On Error Resume Next

        If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

        strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
        strSql = strSql & " ORDER BY FirstName, SurName"

        ' The connection is passed explicitly here, because the reopen needs m_ConEmployee.
        rsEmployee.Open(strSql, m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)


        rsEmployee.MoveFirst()

        cboEmployee0.Items.Clear()
        cboEmployee1.Items.Clear()
        lstEmployee0.Items.Clear()
        lstEmployee1.Items.Clear()
        With rsEmployee
            Do While Not .EOF
                cboEmployee0.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                lstEmployee0.Items.Add(.Fields("UserCounter").Value)

                cboEmployee1.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                lstEmployee1.Items.Add(.Fields("UserCounter").Value)

                .MoveNext()
            Loop
        End With

        If rsManager.State <> ADODB.ObjectStateEnum.adStateClosed Then rsManager.Close()

        strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
        strSql = strSql & " ORDER BY FirstName, SurName"

        rsManager.Open(strSql, m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

        rsManager.MoveFirst()

        cboManager.Items.Clear()
        lstManager.Items.Clear()

        With rsManager
            Do While Not .EOF
                cboManager.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                lstManager.Items.Add(.Fields("UserCounter").Value)
                .MoveNext()
            Loop
        End With

        cboEvaluation.Items.Clear()

        ' Point values offered for an answer. The chosen text is written to EvaluationPoints by
        ' SaveFieldsEvaluationAnswer.
        With rsPerformancePoints
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    cboEvaluation.Items.Add(.Fields("EvaluationPoint").Value)
                End If
                .MoveNext()

            Loop
        End With

        With rsPerformanceType
            cboReviewType.Items.Clear()
            .MoveFirst()
            Do While Not .EOF
                ' Review types are not filtered by language.
                cboReviewType.Items.Add(.Fields("PerformanceTypeNo").Value)
                .MoveNext()
            Loop
        End With

    End Sub
    ''' <summary>
    ''' Lists review dates in List1 and their LineCounters in List1_1 at the same index.
    ''' FindEvaluation reads the key from List1_1.
    ''' </summary>
    Private Sub LoadList1()
        On Error Resume Next
        List1.Items.Clear()
        List1_1.Items.Clear()
        With rsPerformanceEvaluation
            .MoveFirst()
            Do While Not .EOF
                List1.Items.Add(Format(.Fields("ReviewDate").Value, m_strDateFormat))
                List1_1.Items.Add(.Fields("LineCounter").Value)
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Saves the review being edited, then appends a review for the employee in rsEmployee. The new
    ''' review is filled from that employee's position, review type and today's date. The handler
    ''' then shows it and builds its answer rows from the questions.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        On Error Resume Next
        SaveFieldsEvaluation()
        SelectEvaluation()
        ' If SelectEvaluation left the recordset closed, for example because its open failed, the
        ' whole table is opened so that AddNew has a target.
        If rsPerformanceEvaluation.State = ADODB.ObjectStateEnum.adStateClosed Then rsPerformanceEvaluation.Open("PerformanceEvaluation", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

        boolNew = True
        With rsPerformanceEvaluation
            .AddNew()
            .Fields("UserCounter").Value = CLng(rsEmployee.Fields("UserCounter").Value)
            .Fields("UserName").Value = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
            .Fields("UserPosition").Value = rsEmployee.Fields("PositionInCompany").Value
            ' The date is stored as text formatted with m_strDateFormat.
            .Fields("ReviewDate").Value = Format(Now(), m_strDateFormat)
            .Fields("ReviewType").Value = rsEmployee.Fields("EvaluationTypeNo").Value
            .Update()
            LoadList1()
            ' LoadList1 leaves the cursor at EOF. MoveLast returns it to the appended row, which
            ' the next calls read.
            .MoveLast()
        End With
        ' Copies the new row's ReviewType into cboReviewType, which MakeEvaluationText then reads
        ' to choose the questions.
        ConnectFieldsEvaluation()
        MakeEvaluationText()
        ' Narrows the answer recordset to this review's rows so that LoadList2 lists only them.
        SelectAnswers()
        LoadList2()
        cboManager.Focus()

    End Sub
    ''' <summary>
    ''' Reopens rsEmployee filtered on the value selected in List1_1.
    ''' </summary>
    Private Function SelectEmployee() As Boolean

        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEmployee.MoveFirst()

            SelectEmployee = True

        Catch
            Err.Clear()
            SelectEmployee = False
        End Try
    End Function
    ''' <summary>
    ''' Narrows rsPerformanceEvaluation to the review keyed by List1_1. Afterwards the recordset no
    ''' longer holds the employee's other reviews until SelectEvaluation runs again.
    ''' </summary>
    Private Function FindEvaluation() As Boolean

        Try
            If rsPerformanceEvaluation.State <> ADODB.ObjectStateEnum.adStateClosed Then rsPerformanceEvaluation.Close()

            strSql = "SELECT * FROM PerformanceEvaluation WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            rsPerformanceEvaluation.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceEvaluation.MoveFirst()

            FindEvaluation = True

        Catch
            Err.Clear()
            FindEvaluation = False
        End Try
    End Function

    ''' <summary>
    ''' Reloads all reviews of the employee selected in lstEmployee0, ordered by ReviewDate.
    ''' cmdNew_Click and cmdDelete_Click call it to restore the full list.
    ''' </summary>
    Private Function SelectEvaluation() As Boolean

        Try
            If rsPerformanceEvaluation.State <> ADODB.ObjectStateEnum.adStateClosed Then rsPerformanceEvaluation.Close()

            strSql = "SELECT * FROM PerformanceEvaluation WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(lstEmployee0.SelectedItem) & """"

            strSql = strSql & " ORDER BY ReviewDate"

            rsPerformanceEvaluation.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceEvaluation.MoveFirst()

            SelectEvaluation = True
        Catch
            Err.Clear()
            SelectEvaluation = False
        End Try
    End Function

    ''' <summary>
    ''' Starts Word through COM and builds a landscape report. It writes a cover page with the
    ''' company picture, headings and a 4-row summary table, then a page break. It puts the picture
    ''' and address in the page header and the point legend in the footer. The body holds a heading
    ''' table, one row per answer, and a closing table. The document is left open and unsaved in
    ''' Word.
    ''' </summary>
    Private Sub WriteEvaluation()

        Dim intVal As Integer
        Dim oDoc As Document
        Dim oRange As Range
        Dim oTable As Table
        Dim intCounter As Integer
        Dim strFileName As String

        ' Any failing Word or field call is skipped, and the rest of the document is still built.
        On Error Resume Next
        ' Nothing is exported unless a review is loaded, since ConnectFieldsEvaluation is what
        ' fills cboEmployee1.
        If Len(cboEmployee1.Text) = 0 Then Exit Sub

        m_wdApp = CreateObject("word.application")
        m_wdApp.Application.Visible = True
        oDoc = m_wdApp.Documents.Add()
        With m_wdApp
            ' documents word ouvert, documents word activé automatiquement
            .Application.Visible = True
            .ActiveWindow.ActivePane.View.Type = WdViewType.wdPrintView
            .ActiveDocument.PageSetup.Orientation = WdOrientation.wdOrientLandscape

            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphCenter

            ' The picture bytes are decoded into a Bitmap, scaled through Picture1 by
            ' StretchSourcePictureFromPicture, and handed to Word through the clipboard. This
            ' replaces whatever the clipboard held.
            If Not IsDBNull(rsMyRec.Fields("Picture").Value) Then
                abBytes = rsMyRec.Fields("Picture").Value
                memStream = New IO.MemoryStream(abBytes)
                curPicture = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(memStream))
                Picture1.Image = curPicture
                StretchSourcePictureFromPicture(curPicture, Picture1)
                ' Picture into the clipboard
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Picture1.Image)
                ' ... and pasted from the clipboard to Word
                .Selection.Paste()
            Else
                Picture1.Image = Nothing
            End If

            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Bold = True
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 48
            .Selection.TypeText(rsLanguage.Fields("Head1").Value)
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 28
            .Selection.TypeText(rsLanguage.Fields("Head2").Value)
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Bold = False
            .ActiveWindow.Selection.Font.Size = 12

            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft

            Range = oDoc.Paragraphs.Add.Range
            ' The table is placed at the current selection. Range only supplies the Tables
            ' collection.
            oTable1 = Range.Tables.Add(.Selection.Range, 4, 1)
            oTable1.Borders.OutsideLineStyle = WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = WdLineStyle.wdLineStyleSingle

            .ActiveWindow.Selection.Font.Size = 8

            oTable1.Cell(1, 1).Range.Text = Label1.Text & " " & cboEmployee1.Text
            oTable1.Cell(2, 1).Range.Text = Label2.Text & " " & txtPosition.Text
            oTable1.Cell(3, 1).Range.Text = Label3.Text & " " & txtDate.Text
            oTable1.Cell(4, 1).Range.Text = Label4.Text & " " & cboManager.Text

            ' One MoveDown per row of oTable1 carries the selection below the table before
            ' InsertBreak adds a page break.
            .Selection.MoveDown()
            .Selection.MoveDown()
            .Selection.MoveDown()
            .Selection.MoveDown()
            .Selection.InsertBreak()

            ' From here the selection types into the header of the page it now sits on.
            .ActiveWindow.ActivePane.View.SeekView = WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphRight

            If Not IsDBNull(rsMyRec.Fields("Picture").Value) Then
                abBytes = rsMyRec.Fields("Picture").Value
                memStream = New IO.MemoryStream(abBytes)
                curPicture = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(memStream))
                Picture1.Image = curPicture
                StretchSourcePictureFromPicture(curPicture, Picture1)
                ' Picture into the clipboard
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Picture1.Image)
                ' ... and pasted from the clipboard to Word
                .Selection.Paste()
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
            .Selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft

        End With

        With m_wdApp
            .Selection.TypeText(rsLanguage.Fields("Head1").Value)
            .Selection.TypeParagraph()
            ' HeadDate is followed directly by the date text with no separator added.
            .Selection.TypeText(cboEmployee1.Text & " - " & rsLanguage.Fields("HeadDate").Value & txtDate.Text)
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 10

            Range = oDoc.Paragraphs.Add.Range
            ' One heading row whose three captions label the columns of oTable3: question, points
            ' and answer.
            oTable2 = Range.Tables.Add(.Selection.Range, 1, 3)
            oTable2.Borders.OutsideLineStyle = WdLineStyle.wdLineStyleSingle
            oTable2.Borders.InsideLineStyle = WdLineStyle.wdLineStyleSingle

            oTable2.Cell(1, 1).Range.Text = rsLanguage.Fields("TableHead1").Value
            oTable2.Cell(1, 2).Range.Text = rsLanguage.Fields("TableHead2").Value
            oTable2.Cell(1, 3).Range.Text = rsLanguage.Fields("TableHead3").Value

            ' Switches to the footer when the selection's HeaderFooter reports a header, otherwise
            ' to the header. The point legend below is typed there.
            If .Selection.HeaderFooter.IsHeader = True Then
                .ActiveWindow.ActivePane.View.SeekView = WdSeekView.wdSeekCurrentPageFooter
            Else
                .ActiveWindow.ActivePane.View.SeekView = WdSeekView.wdSeekCurrentPageHeader
            End If

            .Selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphCenter

            rsPerformancePoints.MoveFirst()

            ' Each legend entry is "point = description" followed by two spaces, for the current
            ' language only.
            Do While Not rsPerformancePoints.EOF
                If rsPerformancePoints.Fields("Language").Value = m_FileExt Then
                    .Selection.TypeText(rsPerformancePoints.Fields("EvaluationPoint").Value & " = " & rsPerformancePoints.Fields("EvaluationDescription").Value & "  ")
                End If
                rsPerformancePoints.MoveNext()
            Loop

            ' Gives the first page its own header and footer, so the header and legend just typed
            ' do not appear on the cover page.
            .ActiveDocument.PageSetup.DifferentFirstPageHeaderFooter = True
            .ActiveWindow.ActivePane.View.SeekView = WdSeekView.wdSeekMainDocument
            .Selection.ParagraphFormat.Alignment = WdParagraphAlignment.wdAlignParagraphLeft

            SelectAnswers()
            rsPerformanceEvaluationText.MoveLast()
            rsPerformanceEvaluationText.MoveFirst()

            Range = oDoc.Paragraphs.Add.Range
            ' The row count comes from the review's answers, which SelectAnswers reads again below.
            oTable3 = Range.Tables.Add(.Selection.Range, rsPerformanceEvaluationText.RecordCount, 3)
            oTable3.Borders.OutsideLineStyle = WdLineStyle.wdLineStyleSingle
            oTable3.Borders.InsideLineStyle = WdLineStyle.wdLineStyleSingle

            intCounter = 0
            ' oTable3's row count includes answer rows of every language. intCounter advances only
            ' for rows in the current language, so it cannot pass that count.
            If SelectAnswers() Then
                With rsPerformanceEvaluationText
                    .MoveFirst()
                    Do While Not .EOF
                        If .Fields("Language").Value = m_FileExt Then
                            intCounter = intCounter + 1
                            oTable3.Cell(intCounter, 1).Range.Text = CStr(.Fields("EvaluationKey").Value & " - " & Format(.Fields("EvaluationHead").Value, "") & ":" & vbCrLf & .Fields("EvaluationQuestion").Value & "")
                            oTable3.Cell(intCounter, 2).Range.Text = CStr(.Fields("EvaluationPoints").Value)
                            oTable3.Cell(intCounter, 3).Range.Text = CStr(.Fields("EvaluationAnswer").Value & "")
                        End If
                        .MoveNext()
                    Loop

                End With

                ' Places the collapsed selection just past the end of oTable3, so the next
                ' paragraph and oTable4 go after it rather than inside it.
                .Selection.SetRange(oTable3.Range.End + 1, oTable3.Range.End + 1)
                .Selection.Collapse(WdCollapseDirection.wdCollapseEnd)

                .Selection.MoveDown()
                .Selection.TypeParagraph()

            End If

            Range = oDoc.Paragraphs.Add.Range
            ' Only the first row is filled, with EndLine1 and EndLine2. The second row stays
            ' empty.
            oTable4 = Range.Tables.Add(.Selection.Range, 2, 2)
            oTable4.Borders.OutsideLineStyle = WdLineStyle.wdLineStyleSingle
            oTable4.Borders.InsideLineStyle = WdLineStyle.wdLineStyleSingle

            oTable4.Cell(1, 1).Range.Text = rsLanguage.Fields("EndLine1").Value
            oTable4.Cell(1, 2).Range.Text = rsLanguage.Fields("EndLine2").Value


        End With


        ' Releases the reference only. Word and the document stay open for the user.
        m_wdApp = Nothing
        ' SelectAnswers reopened the answer recordset, so the heading list is rebuilt from it.
        LoadList2()
    End Sub

    ''' <summary>
    ''' Saves the answer being edited so the export shows it. Clearing the editor afterwards empties
    ''' txtHeading, so SaveFieldsEvaluationAnswer will not write these values into whichever row the
    ''' reopened recordset now sits on.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        SaveFieldsEvaluationAnswer()
        WriteEvaluation()
        ClearFieldsEvaluation()
    End Sub

    ''' <summary>
    ''' Narrows rsEmployee to the employee selected in lstEmployee0. cmdNew_Click and
    ''' cmdDelete_Click then read that one employee's fields.
    ''' </summary>
    Private Function FindEmployee() As Boolean

        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(lstEmployee0.SelectedItem) & """"

            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEmployee.MoveFirst()

            FindEmployee = True
        Catch
            Err.Clear()
            FindEmployee = False
        End Try
    End Function

    Private Sub cboEmployee0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee0.SelectedIndexChanged

        List1.Items.Clear()
        List1_1.Items.Clear()

        ' Syncs the hidden key list so FindEmployee reads the matching UserCounter.
        lstEmployee0.SelectedIndex = cboEmployee0.SelectedIndex

        If FindEmployee() = True Then

            ' Security able to see other employee's performance evaluation
            If CLng(rsEmployee.Fields("UserCounter").Value) = m_lngUser Or m_intSecurity <= 3 Then
                If SelectEvaluation() Then
                    LoadList1()
                Else
                    List1.Items.Clear()
                    List1_1.Items.Clear()
                End If
            Else
                Beep()
                ' Msg1 comes from the rsLanguage row ReadText left current.
                MsgBox(rsLanguage.Fields("Msg1").Value)
            End If
        End If
    End Sub

    Private Sub cboManager_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboManager.SelectedIndexChanged
        On Error Resume Next
        lstManager.SelectedIndex = cboManager.SelectedIndex
        ' The manager's UserCounter, which SaveFieldsEvaluation stores as ReviewOfficerID.
        txtManagerID.Text = lstManager.SelectedItem

    End Sub

    Private Sub frmEvaluation_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If boolFirst = False Then Exit Sub
        LoadCombo()
        ' Setting index 0 raises cboEmployee0_SelectedIndexChanged. That handler reopens
        ' rsEmployee on the first listed employee, which LoadCombo left at EOF, and lists their
        ' reviews.
        cboEmployee0.SelectedIndex = 0
        boolFirst = False
    End Sub

    Private Sub frmEvaluation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Writes back the open review before the recordsets close. On Error Resume Next lets
        ' closing continue when a recordset is already closed.
        SaveFieldsEvaluation()

        rsEmployee.Close()
        rsManager.Close()
        rsPerformanceEvaluation.Close()
        rsPerformancePoints.Close()
        rsEvaluationQuestions.Close()
        rsPerformanceEvaluationText.Close()
        rsPerformanceType.Close()
        rsMyRec.Close()
        rsLanguage.Close()

    End Sub

    ''' <summary>
    ''' Opens every recordset on its full table, then applies the captions. A failure at any step
    ''' shows the message and closes the form, so boolFirst stays False.
    ''' </summary>
    Private Sub frmEvaluation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsManager = New ADODB.Recordset
            rsManager.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceEvaluation = New ADODB.Recordset
            rsPerformanceEvaluation.Open("PerformanceEvaluation", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformancePoints = New ADODB.Recordset
            rsPerformancePoints.Open("PerformancePoints", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceEvaluationText = New ADODB.Recordset
            rsPerformanceEvaluationText.Open("PerformanceEvaluationText", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEvaluationQuestions = New ADODB.Recordset
            rsEvaluationQuestions.Open("EvaluationQuestions", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsPerformanceType = New ADODB.Recordset
            rsPerformanceType.Open("PerformanceType", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            ' Caption texts come from a table named after this form, on the language connection.
            rsLanguage.Open("frmEvaluation", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            ReadText()
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub ClearFields()
        txtPosition.Text = ""
        txtDate.Text = ""
        txtReviewDate.Text = ""
        txtReview.Text = ""
        txtManagerID.Text = ""
        CheckBox1.Checked = False
        cboEmployee1.Text = ""
        cboManager.Text = ""
        cboReviewType.Text = ""
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        On Error Resume Next
        ' The previous review is saved before FindEvaluation replaces the current row.
        SaveFieldsEvaluation()
        ClearFields()

        List1_1.SelectedIndex = List1.SelectedIndex
        ' Reads UserCounter from rsPerformanceEvaluation's current row, before FindEvaluation
        ' moves it. The owner or a user with security below 4 continues, and anyone else leaves.
        If m_lngUser = rsPerformanceEvaluation.Fields("UserCounter").Value Then
        ElseIf m_intSecurity < 4 Then
        Else : Exit Sub
        End If

        If cboReviewType.Text = 0 Then
            cboReviewType.Enabled = True
        Else
            cboReviewType.Enabled = False
        End If

        ' Narrows to the chosen review, whose fields ConnectFieldsEvaluation then copies into the
        ' controls.
        FindEvaluation()
        ConnectFieldsEvaluation()

        ' If answer rows exist, they are shown with totals. If not, they are made from the
        ' questions of the review type and shown.
        If SelectAnswers() Then
            LoadList2()
            CalculatePoints()
        Else
            MakeEvaluationText()
            SelectAnswers()
            LoadList2()
        End If

    End Sub

    ''' <summary>
    ''' Copies the current review row into the header controls. A date is shown only when IsDate
    ''' accepts it, so a null or invalid date leaves the text unchanged. There is no handler here: a
    ''' failure such as a null ReviewFollowUp goes to the caller, whose On Error Resume Next
    ''' continues after the call.
    ''' </summary>
    Private Sub ConnectFieldsEvaluation()
        Dim bolVal As Boolean
        With rsPerformanceEvaluation

            txtPosition.Text = .Fields("UserPosition").Value
            bolVal = IsDate(.Fields("ReviewDate").Value)
            If bolVal = True Then txtDate.Text = Format(.Fields("ReviewDate").Value, m_strDateFormat)
            bolVal = IsDate(.Fields("ReviewFollowUpDate").Value)
            If bolVal = True Then txtReviewDate.Text = Format(.Fields("ReviewFollowUpDate").Value, m_strDateFormat)
            txtReview.Text = .Fields("ReviewNote").Value & ""
            txtManagerID.Text = .Fields("ReviewOfficerID").Value
            bolVal = .Fields("ReviewFollowUp").Value

            If bolVal = True Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If

            ' The combo text is set directly, not by index, so lstEmployee1 is not resynced here.
            cboEmployee1.Text = .Fields("UserName").Value
            cboManager.Text = .Fields("ReviewOfficer").Value & ""
            cboReviewType.Text = .Fields("ReviewType").Value & ""

        End With
    End Sub

    ''' <summary>
    ''' Writes the header controls back to the current rsPerformanceEvaluation row and saves it. It
    ''' is skipped while no review is loaded. Under On Error Resume Next a rejected value, such as
    ''' unparsable date text, fails only that field.
    ''' </summary>
    Private Sub SaveFieldsEvaluation()
        On Error Resume Next
        If Len(cboEmployee1.Text) = 0 Then Exit Sub

        With rsPerformanceEvaluation
            .Fields("UserPosition").Value = txtPosition.Text
            .Fields("ReviewDate").Value = txtDate.Text
            .Fields("ReviewFollowUpDate").Value = txtReviewDate.Text
            .Fields("ReviewNote").Value = txtReview.Text
            .Fields("ReviewOfficerID").Value = txtManagerID.Text
            If CheckBox1.Checked = True Then
                .Fields("ReviewFollowUp").Value = True
            Else
                .Fields("ReviewFollowUp").Value = False
            End If
            .Fields("UserName").Value = cboEmployee1.Text
            .Fields("ReviewOfficer").Value = cboManager.Text
            .Fields("ReviewType").Value = cboReviewType.Text
            .Update()
        End With
    End Sub

    ''' <summary>
    ''' Emptying txtHeading also keeps SaveFieldsEvaluationAnswer from writing until ShowAnswer
    ''' fills the editor again.
    ''' </summary>
    Private Sub ClearFieldsEvaluation()
        txtHeading.Text = ""
        cboEvaluation.Text = ""
        txtEvaluationQuestion.Text = ""
        txtEvaluationAnswer.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the editor to whichever row rsPerformanceEvaluationText sits on, the one SelectAnswer
    ''' or the AddNew in List2_SelectedIndexChanged positioned.
    ''' </summary>
    Private Sub SaveFieldsEvaluationAnswer()
        On Error Resume Next
        If Len(txtHeading.Text) = 0 Then Exit Sub

        With rsPerformanceEvaluationText
            .Fields("EvaluationHead").Value = txtHeading.Text
            .Fields("EvaluationPoints").Value = cboEvaluation.Text
            .Fields("EvaluationQuestion").Value = txtEvaluationQuestion.Text
            .Fields("EvaluationAnswer").Value = txtEvaluationAnswer.Text
            .Update()
        End With
    End Sub

    Private Sub ShowAnswer()
        With rsPerformanceEvaluationText
            txtHeading.Text = .Fields("EvaluationHead").Value & ""
            cboEvaluation.Text = .Fields("EvaluationPoints").Value & ""
            txtEvaluationQuestion.Text = .Fields("EvaluationQuestion").Value & ""
            txtEvaluationAnswer.Text = .Fields("EvaluationAnswer").Value & ""
        End With
    End Sub

    ''' <summary>
    ''' Saves the previous answer while the recordset is still on its row, because SelectAnswer
    ''' reopens it next.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged

        SaveFieldsEvaluationAnswer()
        ClearFieldsEvaluation()

        List2_1.SelectedIndex = List2.SelectedIndex

        ' An existing answer row is shown as is. Otherwise a new row is built from the matching
        ' question.
        If SelectAnswer() Then
            ShowAnswer()
            Exit Sub
        End If

        If SelectQuestion() = True Then

            ' A failed SelectAnswer can leave the recordset closed, so it is opened on the whole
            ' table to allow AddNew.
            If rsPerformanceEvaluationText.State = ADODB.ObjectStateEnum.adStateClosed Then
                strSql = "SELECT * FROM PerformanceEvaluationText"
                rsPerformanceEvaluationText.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            End If
            With rsPerformanceEvaluationText
                .AddNew()
                ' The new row takes its review key from List1_1 and its type from cboReviewType.
                ' Language and points are not set here.
                .Fields("PerfomanceType").Value = cboReviewType.Text
                .Fields("PerformanceLineCounter").Value = CLng(List1_1.SelectedItem)
                .Fields("EvaluationKey").Value = rsEvaluationQuestions.Fields("EvaluationNo").Value
                .Fields("EvaluationHead").Value = rsEvaluationQuestions.Fields("EvaluationHead").Value
                .Fields("EvaluationQuestion").Value = rsEvaluationQuestions.Fields("EvaluationText").Value
                .Update()
                ' Leaves the cursor on the appended row so that ShowAnswer and the next save use
                ' it.
                .MoveLast()

                ShowAnswer()
            End With
        End If

    End Sub

    Private Sub cboEmployee1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee1.SelectedIndexChanged
        lstEmployee1.SelectedIndex = cboEmployee1.SelectedIndex

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            ' frmHelp receives the form name through its Label1 before it is shown.
            .Label1.Text = "frmEvaluation"
            .Show()
        End With

    End Sub

End Class
