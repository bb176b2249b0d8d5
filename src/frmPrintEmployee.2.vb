' Builds employee next-of-kin listings in two ways: by driving Word through COM, with a company
' header, an optional logo pasted through the clipboard and tables filled from rsEmployee using
' captions from rsLanguage, and by printing through cPrint. In the cPrint path PrintAllNext is
' called once per page, and blnPagesPending keeps rsEmployee open and positioned between those
' calls. LoadDepartment fills cboDepartment and lstDepartment in the same order, so an index in
' one matches the same index in the other.
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.IO

Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the caption-row table in WriteNextOfKin, and is reused for the 3x2 table in
    ''' WriteNextOfKinEmployee.
    ''' </summary>
    Private oTable6 As Word.Table
    Private oTable61 As Word.Table
    ''' <summary>
    ''' PrintAllNext reads whichever record this is positioned on for the department line of every
    ''' page.
    ''' </summary>
    Private rsDepartment As ADODB.Recordset
    ''' <summary>
    ''' True from the PrintAllNext call that opens the employee query until the call that ends the
    ''' document. While it is true, later calls skip the query and continue from the current record.
    ''' </summary>
    Private blnPagesPending As Boolean

    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' On Error Resume Next means any failing step, such as Word not starting or a missing field,
    ''' is skipped and the next line still runs.
    ''' </summary>
    Private Sub WriteNextOfKin()
        On Error Resume Next

        ' Each call starts its own Word instance and makes it visible. Clearing m_wdApp at the end
        ' drops only this reference.
        m_wdApp = CreateObject("word.application")

        Dim oWrdDoc As Word.Document

        With m_wdApp
            .Application.Visible = True
            .Caption = "Employee Next Of Kind"
            oWrdDoc = .Documents.Add

            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            .ActiveDocument.PageSetup.Orientation = Word.WdOrientation.wdOrientPortrait
            ' Moving the selection into the page header means the logo and company lines below are
            ' typed there, so they repeat on each page. The main document is only resumed after
            ' the caption table is added.
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            ' The bytes become a stream, then an Image, then a separate Bitmap copy. Because of
            ' that copy, the decoded image and its stream can be disposed at once while the Bitmap
            ' stays usable.
            If IsDBNull(rsMyREc!Picture.Value) = False Then
                abBytes = rsMyREc!Picture.Value
                memStream = New MemoryStream(abBytes)
                Dim imgDecoded As Image = Image.FromStream(memStream)
                curPicture = New Bitmap(imgDecoded)
                imgDecoded.Dispose()
                memStream.Dispose()
                Picture1.Image = curPicture
                modEmployee.StretchSourcePictureFromPicture(curPicture, Picture1)
                ' The logo reaches Word only by Paste, so whatever the user had on the clipboard
                ' is replaced.
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Picture1.Image)
                .Selection.Paste()
            End If

            .ActiveWindow.Selection.Font.Size = 8

            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            .Selection.TypeText((rsMyREc!Company.Value))
            .Selection.TypeParagraph()
            .Selection.TypeText((rsMyREc!Adress1.Value))
            .Selection.TypeParagraph()
            .Selection.TypeText((rsMyREc!Zip.Value) & "  " & rsMyREc!Town.Value)
            .Selection.TypeParagraph()
            .Selection.TypeText((rsMyREc!Country.Value))
            .Selection.TypeParagraph()

            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft

            'This is the beginning of the table creation part
            Me.Range = oWrdDoc.Paragraphs.Add().Range
            ' This single row of three captions is added at the selection, which is still inside
            ' the header.
            oTable6 = Me.Range.Tables.Add(.Selection.Range, 1, 3)

            oTable6.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable6.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable6.Cell(1, 1).Range.Text = rsLanguage.Fields("FullName").Value
            oTable6.Cell(1, 2).Range.Text = rsLanguage.Fields("1stAnd2ndOfKin").Value
            oTable6.Cell(1, 3).Range.Text = rsLanguage.Fields("PhoneNumbers").Value

            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument

            .ActiveWindow.Selection.Font.Size = 8
            rsEmployee.MoveFirst()
            rsEmployee.MoveNext()
            'This is the beginning of the table creation part
            Me.Range = oWrdDoc.Paragraphs.Add().Range
            ' The table gets one row per counted employee, and the loop below fills rows 1, 2, 3
            ' and so on through intLine.
            oTable61 = Me.Range.Tables.Add(.Selection.Range, rsEmployee.RecordCount, 3)

            oTable61.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable61.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            intLine = 0
            rsEmployee.MoveFirst()
            Do While Not rsEmployee.EOF
                intLine = intLine + 1
                oTable61.Cell(intLine, 1).Range.Text = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                ' Chr(11) is a manual line break inside a Word cell, so each caption sits above
                ' its value in one paragraph. vbCrLf starts a new paragraph for the second next of
                ' kin.
                oTable61.Cell(intLine, 2).Range.Text = rsLanguage.Fields("1stOfKin").Value & Chr(11) & rsEmployee.Fields("Kin1Name").Value & "" & vbCrLf & rsLanguage.Fields("2ndOfKin").Value & Chr(11) & rsEmployee.Fields("Kin2Name").Value & ""
                oTable61.Cell(intLine, 3).Range.Text = rsLanguage.Fields("1stOfKindPhone").Value & Chr(11) & rsLanguage.Fields("HomePhone").Value & " " & rsEmployee.Fields("Kin1HomePhone").Value & "" & Chr(11) & rsLanguage.Fields("WorkPhone").Value & " " & rsEmployee.Fields("Kin1WorkPhone").Value & "" & vbCrLf & rsLanguage.Fields("2ndOfKinPhone").Value & Chr(11) & rsLanguage.Fields("HomePhone").Value & " " & rsEmployee.Fields("Kin2HomePhone").Value & "" & Chr(11) & rsLanguage.Fields("WorkPhone").Value & " " & rsEmployee.Fields("Kin2WorkPhone").Value & ""
                rsEmployee.MoveNext()
            Loop
            ' Putting the selection one position past the table end, then moving down, makes the
            ' next paragraph land below the table rather than in its last cell.
            .Selection.SetRange(oTable61.Range.End + 1, oTable61.Range.End + 1)
            .Selection.Collapse(Direction:=Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()

            .Selection.TypeParagraph()
        End With
        m_wdApp = Nothing
    End Sub
    ''' <summary>
    ''' Adds one employee's next-of-kin block to the document in Doc, using the current rsEmployee
    ''' record and the Word instance in m_wdApp. Both must already be set. Row 1 holds captions, row
    ''' 2 stays empty and row 3 holds the values. There is no error handler here, so failures reach
    ''' the caller.
    ''' </summary>
    Private Sub WriteNextOfKinEmployee()
        With m_wdApp
            .Selection.TypeParagraph()
            Me.Range = Doc.Paragraphs.Add().Range
            oTable6 = Me.Range.Tables.Add(.Selection.Range, 3, 2)

            oTable6.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable6.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

            oTable6.Cell(1, 1).Range.Text = rsLanguage.Fields("1stAnd2ndOfKin").Value
            oTable6.Cell(1, 2).Range.Text = rsLanguage.Fields("PhoneNumbers").Value
            oTable6.Cell(3, 1).Range.Text = rsLanguage.Fields("1stOfKin").Value & Chr(11) & rsEmployee.Fields("Kin1Name").Value & "" & vbCrLf & rsLanguage.Fields("2ndOfKin").Value & Chr(11) & rsEmployee.Fields("Kin2Name").Value & ""
            oTable6.Cell(3, 2).Range.Text = rsLanguage.Fields("1stOfKindPhone").Value & Chr(11) & rsLanguage.Fields("HomePhone").Value & " " & rsEmployee.Fields("Kin1HomePhone").Value & "" & Chr(11) & rsLanguage.Fields("WorkPhone").Value & " " & rsEmployee.Fields("Kin1WorkPhone").Value & "" & vbCrLf & rsLanguage.Fields("2ndOfKinPhone").Value & Chr(11) & rsLanguage.Fields("HomePhone").Value & " " & rsEmployee.Fields("Kin2HomePhone").Value & "" & Chr(11) & rsLanguage.Fields("WorkPhone").Value & " " & rsEmployee.Fields("Kin2WorkPhone").Value & ""

            .Selection.SetRange(oTable6.Range.End + 1, oTable6.Range.End + 1)
            .Selection.Collapse(Direction:=Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()

            .Selection.TypeParagraph()
        End With

    End Sub
    ''' <summary>
    ''' With On Error Resume Next, an empty recordset's failing MoveLast is skipped, and the loop
    ''' does not run because EOF is already true.
    ''' </summary>
    Private Sub LoadDepartment()
        On Error Resume Next

        cboDepartment.Items.Clear()
        lstDepartment.Items.Clear()

        ' After this loop rsDepartment is left at EOF.
        With rsDepartment
            .MoveLast()
            .MoveFirst()
            Do While Not .EOF
                ' Text and number are added as a pair, keeping both lists the same length and
                ' order.
                cboDepartment.Items.Add(.Fields("DepartmentText").Value)
                lstDepartment.Items.Add(.Fields("DepartmentNumber").Value)
                .MoveNext()
            Loop
        End With

    End Sub
    ''' <summary>
    ''' Prints one page per call. The first call (flag false) opens the employee query. If
    ''' RadioButton2 is checked and no department text is entered, it beeps, focuses the combo and
    ''' prints nothing.
    ''' </summary>
    Private Sub PrintAllNext()
        Dim sngYPos As Double


        If Not blnPagesPending AndAlso RadioButton2.Checked = True Then
            If Len(cboDepartment.Text) = 0 Then
                Beep()
                cboDepartment.Focus()
                Exit Sub
            End If
            If Not rsEmployee.State = ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
            ' The department number is taken from lstDepartment's selected item and quoted. For
            ' item 12 the query reads WHERE CLng(Department) ="12" AND CBool(LeftCompany) = False
            ' ORDER BY FirstName, SurName.
            strSql = strSql & ChrW(34) & CLng(lstDepartment.SelectedItem) & ChrW(34)
            strSql = strSql & " AND CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        ElseIf Not blnPagesPending Then
            If Not rsEmployee.State = ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        End If
        ' Set before printing, so the next call continues from the current record instead of
        ' requerying.
        blnPagesPending = True

        ' The address block, department line and column captions are printed at the top of every
        ' page, because every call runs this part.
        cPrint.pRightJust(rsMyREc!Company.Value, cPrint.PageWidth - 30, False)
        cPrint.pRightJust(rsMyREc!Adress1.Value, cPrint.PageWidth - 30, False)
        cPrint.pRightJust(rsMyREc!Zip.Value & " " & rsMyREc!Town.Value, cPrint.PageWidth - 30, False)
        cPrint.pPrint("", -1, False)
        cPrint.pPrint(rsLanguage2!Label45.Value & "  " & rsDepartment!DepartmentNumber.Value & " - " & rsDepartment!DepartmentText.Value, 30, False)
        cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
        cPrint.FontBold = True
        cPrint.pPrint("Name", 30, True)
        cPrint.pPrint("Phone", 300, True)
        cPrint.pPrint("Next Of Kind 1", 540, True)
        cPrint.pPrint("Next Of Kind 2", 800, False)
        cPrint.FontBold = False
        cPrint.pLine(30, cPrint.PageWidth - 30, 1, True)
        cPrint.pPrint("", -1, False)
        cPrint.pPrint("", -1, False)

        With rsEmployee

            Do While Not .EOF

                cPrint.pPrint(.Fields("FirstName").Value & " " & .Fields("SurName").Value, 30, True)
                ' Remembers the height of the name line. Resetting CurrentY to it lets the phone
                ' column and the two next-of-kin columns at x 300, 540 and 800 start level with
                ' the name.
                sngYPos = cPrint.CurrentY
                cPrint.pPrint(rsLanguage2!Label31.Value & " " & Format(.Fields("PrivatePhoneNo").Value, ""), 300, False)
                cPrint.pPrint(rsLanguage2!Label55.Value & " " & Format(.Fields("MobilePhoneNo").Value, ""), 300, False)
                cPrint.CurrentY = sngYPos
                cPrint.pPrint(rsLanguage2!Frame5.Value & ":  " & Format(.Fields("Kin1Name").Value, ""), 540, False)
                cPrint.pPrint(rsLanguage2!Label31.Value & " " & Format(.Fields("Kin1HomePhone").Value, ""), 540, False)
                cPrint.pPrint(rsLanguage2!Label32.Value & " " & Format(.Fields("Kin1WorkPhone").Value, ""), 540, False)
                cPrint.CurrentY = sngYPos
                cPrint.pPrintM(rsLanguage2!Frame6.Value & ":  " & Format(.Fields("Kin2Name").Value, ""), 800, -1, False, False)
                cPrint.pPrint(rsLanguage2!Label31.Value & " " & Format(.Fields("Kin2HomePhone").Value, ""), 800, False)
                cPrint.pPrint(rsLanguage2!Label32.Value & " " & Format(.Fields("Kin2WorkPhone").Value, ""), 800, False)

                ' When the page is full, the footer and page break are written and the loop exits
                ' without MoveNext, leaving the record just printed as current.
                If cPrint.pEndOfPage(0) = True Then
                    cPrint.pFooter("")
                    cPrint.pNewPage()
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With

        ' With more pages, the record just printed is skipped so the next call starts on the next
        ' employee. Otherwise the document is ended, the recordset is rewound and the flag is
        ' cleared so a new print reopens the query.
        If cPrint.HasMorePages = True Then
            rsEmployee.MoveNext()
        Else
            cPrint.pFooter("")
            cPrint.pEndDoc()
            rsEmployee.MoveFirst()
            blnPagesPending = False
        End If

    End Sub
End Class
