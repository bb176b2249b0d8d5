' Prints a list of current employees in two layouts, a phone book and a next-of-kin list, onto a
' PrintDocument page by page through the shared cPrint helper, and can also write the phone book
' into a new Word document through COM automation. Company logo and address come from rsMyREc,
' column headings from rsLanguage or rsLanguage2, and rows from rsEmployee. SelectAllEmployee or
' SelectEmployeeDepartment must open rsEmployee before any printing or export. Each print method
' picks up rows where the previous call stopped and rewinds rsEmployee once no pages remain.
Imports MasterEmp.modEmployee

Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents lstDepartment As System.Windows.Forms.ListBox

    Private strSql As String
    ''' <summary>
    ''' Single print helper shared by both print layouts, so page position and paging state carry
    ''' over between their calls.
    ''' </summary>
    Private cPrint As New cPrintClass
    ''' <summary>
    ''' The PrintDocument handed to both the print dialog and the preview dialog in PrintPreview.
    ''' </summary>
    Private WithEvents mPD As New System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Logo bytes from rsMyREc, reused by every method that draws the logo.
    ''' </summary>
    Private abBytes() As Byte
    Private memStream As System.IO.MemoryStream
    Private curPicture As Bitmap

    ''' <summary>
    ''' Current table row in WritePhoneBook, counted from 1 so it matches Word's 1-based cell
    ''' indexes.
    ''' </summary>
    Private intLine As Integer
    Private oTable1 As Microsoft.Office.Interop.Word.Table
    Private oTable2 As Microsoft.Office.Interop.Word.Table
    Private Range As Microsoft.Office.Interop.Word.Range
    Private Doc As Microsoft.Office.Interop.Word.Document

    ''' <summary>
    ''' Heading texts for the phone book; rsLanguage2 holds the labels for the next-of-kin list.
    ''' </summary>
    Private rsLanguage As ADODB.Recordset
    Private rsLanguage2 As ADODB.Recordset
    Private rsMyREc As ADODB.Recordset
    Private rsEmployee As ADODB.Recordset

    Private Sub PrintPreview()
        Dim PD As PrintDialog = New PrintDialog

        With PD
            .Document = mPD
            .AllowPrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .ShowHelp = False
            .ShowNetwork = True
        End With
        ' Orientation is set only after the user confirms the dialog: a checked RadioButton1 gives
        ' portrait, otherwise landscape.
        If PD.ShowDialog = DialogResult.OK Then
            If RadioButton1.Checked = True Then
                mPD.DefaultPageSettings.Landscape = False
            Else
                mPD.DefaultPageSettings.Landscape = True
            End If
            Dim PPVW As New PrintPreviewDialog
            With PPVW
                .WindowState = FormWindowState.Maximized
                .Document = mPD
                .ShowDialog()
            End With
        End If
    End Sub

    '___________________________________________________________________________________________________
    Private Sub PrintPhoneBook()
        ' Any failing line, such as a null company field, is skipped and execution continues with
        ' the next statement.
        On Error Resume Next

        ' phonebook
        Dim oPrint As cPrintClass

        ' oPrint and cPrint refer to the same object, so the header written here and the rows
        ' written below land on the same page.
        oPrint = cPrint
        With oPrint
            If Not IsDBNull(rsMyREc.Fields!Picture.Value) Then
                abBytes = rsMyREc.Fields!Picture.Value
                memStream = New System.IO.MemoryStream(abBytes)
                Dim imgLogo As Image = Image.FromStream(memStream)
                Call .pPrintPicture(imgLogo, 30, 10, 50, 50, False, True)
                imgLogo.Dispose()
                memStream.Dispose()
            End If

            'further data
            .pRightJust(rsMyREc.Fields!Company.Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields!Adress1.Value, .PageWidth - 30, False)
            If Not IsDBNull(rsMyREc.Fields!Adress2.Value) Then .pRightJust(rsMyREc.Fields!Adress2.Value, .PageWidth - 30, False)
            If Not IsDBNull(rsMyREc.Fields!Adress3.Value) Then .pRightJust(rsMyREc.Fields!Adress3.Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields!Zip.Value & " " & rsMyREc.Fields!Town.Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields!Country.Value, .PageWidth - 30, False)

            'heading
            .FontBold = True
            .pPrint(rsLanguage.Fields!HeadingPhoneBook.Value, 30, False)
            .FontBold = False

            .pPrint("", -1, False)

            'names
            .pPrint(rsLanguage.Fields!PhoneName.Value, 30, True)
            ' These X offsets (30, 310, 440, 640, 800) must stay equal to the offsets of the data
            ' rows below, or the headings no longer line up with the columns.
            .pPrint(rsLanguage.Fields!PhonePhone.Value, 310, True)
            .pPrint(rsLanguage.Fields!PhonePrivate.Value, 440, True)
            .pPrint(rsLanguage.Fields!PhoneMobile.Value, 640, True)
            .pPrint(rsLanguage.Fields!PhoneMail.Value, 800, False)

            'line
            .pLine(30, .PageWidth - 30, 1, True)
            .pPrint("", -1, False) ' one empty line
        End With

        With rsEmployee
            Do While Not .EOF
                cPrint.pPrint(.Fields("FirstName").Value & " " & .Fields("SurName").Value, 30, True)
                ' Appending "" turns a null phone or mail field into empty text before it is
                ' printed.
                cPrint.pPrint(.Fields("InternalPhoneNo").Value & "", 310, True)
                cPrint.pPrint(.Fields("PrivatePhoneNo").Value & "", 440, True)
                cPrint.pPrint(.Fields("MobilePhoneNo").Value & "", 640, True)
                cPrint.pPrint(.Fields("EMail").Value & "", 800, False)

                ' On a full page the loop exits without advancing, so the cursor still sits on the
                ' row just printed. For example, if row 40 fills the page, the MoveNext below
                ' moves to row 41 and the next call starts there.
                If cPrint.pEndOfPage(0) Then
                    cPrint.pFooter("")
                    cPrint.pNewPage()
                    Exit Do
                Else
                    .MoveNext()
                End If
            Loop
        End With

        If cPrint.HasMorePages = True Then
            rsEmployee.MoveNext()
        Else
            ' Last page: the footer and end of document are written, and rsEmployee is rewound so
            ' a later run starts again at the first employee.
            cPrint.pFooter("")
            cPrint.pEndDoc()
            rsEmployee.MoveFirst()
        End If
    End Sub

    '__________________________________________________________________________________________________________
    'rsEmployee positioned on first record!
    Private Function SelectAllEmployee() As Boolean

        Try
            ' Opening a recordset that is already open fails, so any earlier result is closed
            ' first.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            ' Only employees whose LeftCompany converts to False are listed, sorted by first name
            ' and then surname.
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            ' A static cursor allows the MoveFirst/MoveLast pair and RecordCount that
            ' WritePhoneBook relies on.
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsEmployee.MoveFirst()

            SelectAllEmployee = True

        Catch
            ' An error from the open or the first move lands here; the caller gets False and the
            ' error state is cleared.
            SelectAllEmployee = False
            Err.Clear()
        End Try
    End Function

    '__________________________________________________________________________________________________________
    'rsEmployee positioned on first record!
    Private Function SelectEmployeeDepartment() As Boolean

        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
            ' The selected list item is converted with CLng and quoted. For example, item "12"
            ' gives WHERE CLng(Department) ="12". A non-numeric item throws and ends in Catch.
            strSql = strSql & """" & CLng(lstDepartment.SelectedItem) & """"
            strSql = strSql & " And CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsEmployee.MoveFirst()

            SelectEmployeeDepartment = True

        Catch
            SelectEmployeeDepartment = False
            Err.Clear()
        End Try
    End Function

    Public Sub WritePhoneBook()
        ' Errors from any Word automation call are skipped, so a partly built document is left
        ' open rather than aborting.
        On Error Resume Next

        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True
            .Caption = "Phonebook"
            Doc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
            .ActiveDocument.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape
            ' The logo, address and heading table are written into the page header, so Word
            ' repeats them on every page.
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageHeader

            '###################################################################
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
            If Not IsDBNull(rsMyREc.Fields!Picture.Value) Then
                abBytes = rsMyREc.Fields!Picture.Value
                memStream = New System.IO.MemoryStream(abBytes)
                ' The logo is copied into a Bitmap, shown in Picture1, and reaches Word through
                ' the clipboard, which replaces whatever the clipboard held.
                curPicture = New Bitmap(Image.FromStream(memStream))
                Picture1.Image = curPicture
                StretchSourcePictureFromPicture(curPicture, Picture1)
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Picture1.Image)
                .Selection.Paste()
            End If
            .ActiveWindow.Selection.Font.Size = 8
            .Selection.TypeParagraph()

            '###################################################################
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight

            .Selection.TypeText(rsMyREc.Fields!Company.Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields!Adress1.Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields!Zip.Value & "  " & rsMyREc.Fields!Town.Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields!Country.Value)
            .Selection.TypeParagraph()

            .Selection.TypeParagraph()

            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter

            ' The heading table has one row and five columns, in the same column order as the
            ' employee table below.
            Range = Doc.Paragraphs.Add.Range
            oTable1 = Range.Tables.Add(.Selection.Range, 1, 5)

            With oTable1
                .Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Cell(1, 1).Range.Text = rsLanguage.Fields!PhoneName.Value
                .Cell(1, 2).Range.Text = rsLanguage.Fields!PhonePhone.Value
                .Cell(1, 3).Range.Text = rsLanguage.Fields!PhonePrivate.Value
                .Cell(1, 4).Range.Text = rsLanguage.Fields!PhoneMobile.Value
                .Cell(1, 5).Range.Text = rsLanguage.Fields!PhoneMail.Value
            End With

            '###################################################################
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekMainDocument
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
            .ActiveWindow.Selection.Font.Size = 8


            ' Moving to the last record first makes RecordCount available to size the table, for
            ' example 25 current employees give 25 rows.
            rsEmployee.MoveFirst()
            rsEmployee.MoveLast()

            Range = Doc.Paragraphs.Add.Range
            oTable2 = Range.Tables.Add(.Selection.Range, rsEmployee.RecordCount, 5)

            With oTable2
                .Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                .Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
                intLine = 0

                rsEmployee.MoveFirst()
                ' Fills one table row per record, with intLine running from 1 to RecordCount.
                Do While rsEmployee.EOF = False
                    intLine = intLine + 1
                    .Cell(intLine, 1).Range.Text = rsEmployee.Fields!FirstName.Value & " " & rsEmployee.Fields!SurName.Value
                    .Cell(intLine, 2).Range.Text = rsEmployee.Fields!InternalPhoneNo.Value & ""
                    .Cell(intLine, 3).Range.Text = rsEmployee.Fields!PrivatePhoneNo.Value & ""
                    .Cell(intLine, 4).Range.Text = rsEmployee.Fields!MobilePhoneNo.Value & ""
                    .Cell(intLine, 5).Range.Text = rsEmployee.Fields!EMail.Value & ""
                    rsEmployee.MoveNext()
                Loop
            End With

        End With
        ' Only the reference is dropped; Word stays open and visible with the finished document.
        m_wdApp = Nothing
    End Sub

    '___________________________________________________________________________________________________
    Private Sub PrintNextOfKind()
        ' As in the phone book, failing lines are skipped silently.
        On Error Resume Next

        Dim oPrint As cPrintClass

        oPrint = cPrint
        With oPrint
            If Not IsDBNull(rsMyREc.Fields!Picture.Value) Then
                abBytes = rsMyREc.Fields!Picture.Value
                memStream = New System.IO.MemoryStream(abBytes)
                Call .pPrintPicture(Image.FromStream(memStream), 30, 10, 50, 50, False, True)
            End If

            'further data
            .pRightJust(rsMyREc.Fields!Company.Value, .PageWidth - 30, False)
            cPrint.pRightJust(rsMyREc.Fields!Adress1.Value, .PageWidth - 30, False)
            cPrint.pRightJust(rsMyREc.Fields!Zip.Value & "  " & rsMyREc.Fields!Town.Value, .PageWidth - 30, False)
            cPrint.pRightJust(rsMyREc.Fields!Country.Value, .PageWidth - 30, False)

            cPrint.pPrint("", -1, False)
            cPrint.pPrint("", -1, False)

            'names
            cPrint.pPrint(rsLanguage2.Fields!Label25.Value, 30, True)
            cPrint.pPrint(rsLanguage2.Fields!Label31.Value, 260, True)
            cPrint.pPrint(rsLanguage2.Fields!Frame5.Value, 490, True)
            cPrint.pPrint(rsLanguage2.Fields!Frame6.Value, 720, False)

            ' line
            cPrint.pLine(30, .PageWidth - 30, 1, True)
            cPrint.pPrint("", -1, False) ' one empty line
        End With

        With rsEmployee
            Do While Not .EOF
                ' Each employee takes up to four printed lines: name with private phone and both
                ' kin names, then mobile and kin home phones, then kin work phones, then a blank
                ' line.
                cPrint.pPrint(.Fields("FirstName").Value & " " & .Fields("SurName").Value, 30, True)
                cPrint.pPrint(rsLanguage2.Fields!Label21.Value & "  " & .Fields("PrivatePhoneNo").Value & "", 260, True)
                cPrint.pPrint(.Fields("Kin1Name").Value & "", 490, True)
                cPrint.pPrint(.Fields("Kin2Name").Value & "", 720, False)

                cPrint.pPrint(rsLanguage2.Fields!Label55.Value & "  " & .Fields("MobilePhoneNo").Value & "", 260, True)
                cPrint.pPrint(rsLanguage2.Fields!Label31.Value & "  " & .Fields("Kin1HomePhone").Value & "", 490, True)
                cPrint.pPrint(rsLanguage2.Fields!Label31.Value & "  " & .Fields("Kin2HomePhone").Value & "", 720, False)

                cPrint.pPrint(rsLanguage2.Fields!Label32.Value & "  " & .Fields("Kin1WorkPhone").Value & "", 490, True)
                cPrint.pPrint(rsLanguage2.Fields!Label32.Value & "  " & .Fields("Kin2WorkPhone").Value & "", 720, False)
                cPrint.pPrint("", -1, False) ' one empty line

                ' Same paging rule as the phone book: the row that fills the page is skipped by
                ' the MoveNext below, and the next call resumes after it.
                If cPrint.pEndOfPage(0) Then
                    cPrint.pFooter("")
                    cPrint.pNewPage()
                    Exit Do
                Else
                    .MoveNext()
                End If
            Loop
        End With
        ' When no pages remain, the document is closed and rsEmployee is rewound to its first
        ' record.
        If cPrint.HasMorePages = True Then
            rsEmployee.MoveNext()
        Else
            cPrint.pFooter("")
            cPrint.pEndDoc()
            rsEmployee.MoveFirst()
        End If
    End Sub

End Class
