' Builds a printable employee profile in Microsoft Word through Office interop, reading all data
' from ADO recordsets that are fields of the form. The page header gets the company logo, pasted
' through the clipboard, followed by the company address. The body starts with the employee's name
' and a two-column label/value table. Up to four tables for benefits, education, job history and
' courses follow, each only when its Select function returns True, and each sized from its
' recordset's RecordCount. The Word instance is left open for the user and the form closes itself
' at the end.
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the whole profile of the current employee into a new, visible Word document, then
    ''' closes this form. The company header comes from rsMyREc, the data from rsEmployee and the
    ''' detail recordsets, and every label from rsLanguage and rsLanguage2. Rows of the first table
    ''' are counted from intLine, which starts at 1 so the data stays within 50 rows.
    ''' </summary>
    Private Sub WriteSelectedEmployee()
        ' A failing cell (such as an empty value or date) is skipped and the rest is still written.
        On Error Resume Next
        ' Late-bound creation starts a fresh Word process rather than attaching to one already
        ' running; the reference is kept in the form field m_wdApp until the end of the method.
        m_wdApp = CreateObject("word.application")

        With m_wdApp
            ' Word is shown before any writing, so the user sees the document fill and keeps it
            ' open after this form has closed.
            .Application.Visible = True
            Dim wdDoc As Word.Document
            ' wdDoc is the only document written to; its Paragraphs collection supplies the Range
            ' used when each table is added below.
            wdDoc = .Documents.Add()

            ' The header can only be reached through SeekView in print layout, so the view type is
            ' set first; the typing that follows lands in the page header, right aligned.
            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView   'Afficher en mode page
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader    'se placer en entete
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight 'Align droite

            ' A logo is pasted only when the company record has a Picture value; otherwise the
            ' picture box is cleared and the header starts directly with the address text.
            If IsDBNull(rsMyREc("Picture").Value) = False Then
                'Note: This is the picture BLOB that is pulled from the Access database file

                abBytes = rsMyREc("Picture").Value
                'need to put the bytes in a stream before reading it in!
                memStream = New System.IO.MemoryStream(abBytes)
                'Load the stream into the Bitmap class
                curPicture = New Bitmap(Image.FromStream(memStream))
                'Load the Bitmap image into the PictureBox
                Picture1.Image = curPicture

                Call StretchSourcePictureFromPicture(curPicture, Picture1)

                'Supprimer le contenu du clipboard
                My.Computer.Clipboard.Clear()

                'Ecrire l'image dans le Clipboard
                My.Computer.Clipboard.SetImage(Picture1.Image)

                ' Word's Paste inserts whatever the clipboard holds, which is why the image is put
                ' there first; whatever the user had on the clipboard is replaced.
                .Selection.Paste()         'coller
            Else
                Picture1.Image = Nothing
            End If

            ' The paragraph break puts the company text under the logo rather than on the same
            ' line.
            .Selection.TypeParagraph()  'faire un enter retour chariot

            ' Size 10 stays in effect for the rest of the header and for the body text until it is
            ' changed for the name below.
            .ActiveWindow.Selection.Font.Size = 10
            ' If this field cannot be typed, On Error Resume Next skips only this statement, and
            ' the following TypeParagraph still leaves an empty line in the header.
            .Selection.TypeText(rsMyREc("Company").Value)     'Ecrire
            .Selection.TypeParagraph()  'faire un enter retour chariot

            .Selection.TypeText(rsMyREc("Adress1").Value)     'Ecrire
            .Selection.TypeParagraph()  'faire un enter retour chariot

            ' Zip and town share one line separated by a space, so Zip "1000" and Town "Town" give
            ' "1000 Town".
            .Selection.TypeText(rsMyREc("Zip").Value & " " & rsMyREc("Town").Value)     'Ecrire
            .Selection.TypeParagraph()  'faire un enter retour chariot

            ' Left alignment is set before the name so the employee's name stands apart from the
            ' right-aligned company block above it.
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft   'Left

            ' Bold 14 point applies only to the name; both settings are reset right after, so what
            ' follows returns to plain 10 point.
            .ActiveWindow.Selection.Font.Bold = True
            .ActiveWindow.Selection.Font.Size = 14
            .Selection.TypeText(rsEmployee("FirstName").Value & " " & rsEmployee("SurName").Value)     'Ecrire
            .ActiveWindow.Selection.Font.Bold = False
            .ActiveWindow.Selection.Font.Size = 10

            .Selection.TypeParagraph()  'faire un enter retour chariot

            ' The footer is visited only to set right alignment; no text is typed into it.
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageFooter    'se placer en pied de page
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight 'Align droit

            ' Returning to the main document must happen before the table is added; otherwise
            ' Selection would still point into the footer and the table would be created there.
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument    'se placer dans la page
            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft 'Align gauche

            ' Range gets a new paragraph, but Tables.Add below takes Selection.Range as its
            ' position, so the table appears where the cursor sits in the body.
            Range = wdDoc.Paragraphs.Add.Range()

            'Add a table to the beginning of the first paragraph
            'Changes 104 into 50 to avoid 80 rows appear
            oTable1 = Range.Tables.Add(.Selection.Range, 50, 2)
            ' Single outside and inside borders draw a full grid; every later table uses the same
            ' two settings.
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            ' intLine is the next free row, and each written row advances it by one. 29 rows are
            ' always taken: headings, fixed fields and the two rows advanced outside their If. 21
            ' more depend on non-empty data, so at most 29 + 21 = 50 rows are used, matching the
            ' 50 created. Unused rows stay blank at the end of the table.
            intLine = 1

            '=== Personal Data ===

            '-- Date of Birth
            If IsDate(rsEmployee("DateOfBirth").Value) Then
                ' Label texts come from rsLanguage2 fields named after form controls; the same
                ' field, such as Label25, is reused for both emergency contacts.
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label8").Value
                ' The birth date is rendered with m_strDateFormat, the same pattern used for the
                ' dates in the later tables.
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("DateOfBirth").Value, m_strDateFormat)
                intLine = intLine + 1
            End If

            '-- Marital Status
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label9").Value
            ' Concatenating with an empty string yields text even when the field is DBNull, so the
            ' row is written with a blank value instead of the assignment failing.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("MaritalStatus").Value & ""
            intLine = intLine + 1

            '-- Dependants
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label10").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Dependants").Value & ""
            intLine = intLine + 1

            '-- National ID
            If Len(rsEmployee("SocialSecurityNo").Value) <> 0 Then
                ' Like the address and contact rows below, the national ID row, label and value,
                ' appears only for a non-empty value, so later rows move up when it is missing.
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label12").Value
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("SocialSecurityNo").Value, "") & ""
                intLine = intLine + 1
            End If

            '-- Nationality
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label13").Value
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("Nationality").Value, "") & ""
            intLine = intLine + 1

            '=== Private Contact ===
            .ActiveWindow.Selection.Font.Bold = True
            ' A section heading uses only column 1 and is bolded through the cell's own range;
            ' column 2 of that row stays empty.
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Frame4").Value
            oTable1.Cell(intLine, 1).Range.Font.Bold = True
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1

            '-- Co/Address
            If Len(rsEmployee("Co/Address").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label16").Value
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("Co/Address").Value, "") & ""
                intLine = intLine + 1
            End If

            '-- Address
            If Len(rsEmployee("Address1").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label17").Value
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("Address1").Value, "") & ""
                intLine = intLine + 1
            End If

            '-- Address
            If Len(rsEmployee("Address2").Value) <> 0 Then
                ' Continuation lines fill only column 2, so a three-line address shows one label
                ' beside three stacked values.
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("Address2").Value, "") & ""
                intLine = intLine + 1
            End If

            '-- Address
            If Len(rsEmployee("Address3").Value) <> 0 Then
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee("Address3").Value, "") & ""
                intLine = intLine + 1
            End If

            '-- Post Code
            If Len(rsEmployee("PostCode").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label18").Value
                ' Post code and town share one cell separated by a space; the town is not printed
                ' at all when the post code is empty, because the whole row is then skipped.
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("PostCode").Value & " " & rsEmployee("Town").Value() & ""
                intLine = intLine + 1
            End If

            '-- Country
            If Len(rsEmployee("Country").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label20").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Country").Value
                intLine = intLine + 1
            End If

            '-- Home Phone
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label21").Value
            ' Unlike most value cells here, the phone number is not concatenated with an empty
            ' string, so the raw field value goes into the cell.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("PrivatePhoneNo").Value
            intLine = intLine + 1

            '-- Home Fax
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label22").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("PrivateFaxNo").Value & ""
            intLine = intLine + 1

            '-- E-mail
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label23").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("PrivateMailNo").Value & ""
            intLine = intLine + 1

            '-- Web Site
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label24").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("PrivateURL").Value & ""
            intLine = intLine + 1

            '=== Emergency Contact ===
            .ActiveWindow.Selection.Font.Bold = True
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Frame5").Value
            oTable1.Cell(intLine, 1).Range.Font.Bold = True
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1

            '-- Name
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label25").Value
            ' Name and relationship are always written, even when blank, so each contact section
            ' keeps at least its heading and these two rows.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1Name").Value & ""
            intLine = intLine + 1

            '-- Relationship
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label26").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1Relation").Value & ""
            intLine = intLine + 1

            '-- Address
            If Len(rsEmployee("Kin1Addresse1").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label27").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1Addresse1").Value & ""
                intLine = intLine + 1
            End If

            '-- Continued
            If Len(rsEmployee("Kin1Addresse2").Value) <> 0 Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1Addresse2").Value & ""
                intLine = intLine + 1
            End If

            '-- Continued
            If Len(rsEmployee("Kin1Addresse3").Value) <> 0 Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1Addresse3").Value & ""
                intLine = intLine + 1
            End If

            '-- Zip Code
            If Len(rsEmployee("Kin1PostCode").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label28").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1PostCode").Value & " " & rsEmployee("Kin1Town").Value() & ""
                intLine = intLine + 1
            End If

            '-- Country
            If Len(rsEmployee("Kin1Country").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label30").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1Country").Value & ""
                intLine = intLine + 1
            End If

            '-- Home Phone
            If Len(rsEmployee("Kin1HomePhone").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label31").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1HomePhone").Value
                intLine = intLine + 1
            End If

            '-- Work Phone
            If Len(rsEmployee("Kin1WorkPhone").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label32").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin1WorkPhone").Value & ""
                intLine = intLine + 1
            End If

            '=== Emergency Contact 2 ===
            .ActiveWindow.Selection.Font.Bold = True
            ' The second contact repeats the first block with the Kin2 fields and the same Label25
            ' to Label32 texts.
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Frame6").Value
            oTable1.Cell(intLine, 1).Range.Font.Bold = True
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1

            '-- Name
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label25").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2Name").Value & ""
            intLine = intLine + 1

            '-- Relationship
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label26").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2Relation").Value & ""
            intLine = intLine + 1

            '-- Address
            If Len(rsEmployee("Kin2Addresse1").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label27").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2Addresse1").Value & ""
                intLine = intLine + 1
            End If

            '-- Continued
            If Len(rsEmployee("Kin2Addresse2").Value) <> 0 Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2Addresse2").Value & ""
                intLine = intLine + 1
            End If

            '-- Continued
            If Len(rsEmployee("Kin2Addresse3").Value) <> 0 Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2Addresse3").Value & ""
                intLine = intLine + 1
            End If

            '-- Post Code
            If Len(rsEmployee("Kin2PostCode").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label28").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2PostCode").Value & " " & rsEmployee("Kin2Town").Value() & ""
                intLine = intLine + 1
            End If

            '-- Country
            If Len(rsEmployee("Kin2Country").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label30").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2Country").Value & ""
                intLine = intLine + 1
            End If

            '-- Home Phone
            If Len(rsEmployee("Kin2HomePhone").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label31").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2HomePhone").Value & ""
                intLine = intLine + 1
            End If

            '-- Work Phone
            If Len(rsEmployee("Kin2WorkPhone").Value) <> 0 Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label32").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Kin2WorkPhone").Value & ""
            End If
            ' This advance sits outside the If, so a row is taken even when there is no work
            ' phone, leaving that row blank before the work heading; the 29 fixed rows include it.
            intLine = intLine + 1

            '=== Working Contact ===
            .ActiveWindow.Selection.Font.Bold = True
            ' The work heading comes from rsLanguage, not rsLanguage2 like the other labels in
            ' this table.
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage("HeadingWork").Value
            oTable1.Cell(intLine, 1).Range.Font.Bold = True
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1

            '-- Date Comming
            If IsDate(rsEmployee("DateCommenced").Value) Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label41").Value
                ' Only a value that IsDate accepts is written, and it goes in without
                ' m_strDateFormat, unlike the birth date; the row is taken either way because the
                ' advance follows the End If.
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("DateCommenced").Value
            End If
            intLine = intLine + 1

            '-- How recruitment was made
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label42").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("HowRecruited").Value & ""
            intLine = intLine + 1

            '-- Recruitment cost
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label43").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("RecruitmentCost").Value
            intLine = intLine + 1

            '-- Employment Type
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label44").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("EmploymentType").Value & ""
            intLine = intLine + 1

            '-- Dept
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label45").Value
            ' SelectDepartment decides whether rsDepartment is used: on True its DepartmentText is
            ' appended after a space, on False only the employee's Department field is shown.
            If SelectDepartment() Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Department").Value & " " & Format(rsDepartment("DepartmentText").Value, "")
            Else
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Department").Value & ""
            End If
            intLine = intLine + 1

            '-- Location
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label46").Value
            ' The carrier name from rsCarrier is appended to the location only when
            ' SelectCarrier returns True.
            If SelectCarrier() Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Location").Value & " " & Format(rsCarrier("CarrierName").Value, "")
            Else
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee("Location").Value & ""
            End If
            intLine = intLine + 1

            '-- Position
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label48").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("PositionInCompany").Value & ""
            intLine = intLine + 1

            '-- Authorisation Level
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label50").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("SecurityLevel").Value
            intLine = intLine + 1

            '-- Sick Days
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label51").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("SickDaysWODocu").Value
            intLine = intLine + 1

            '-- Sick Days with Doc
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label52").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("SickDaysWDocu").Value & ""
            intLine = intLine + 1

            '-- Internal Phone Number
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label54").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("InternalPhoneNo").Value & ""
            intLine = intLine + 1

            '-- Mobile Phone Number
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label55").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("MobilePhoneNo").Value & ""
            intLine = intLine + 1

            '-- E-Mail Address
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2("Label56").Value
            ' The e-mail row is the last one, so intLine is not advanced; with every optional row
            ' present this is row 50, the final row of the table.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee("EMail").Value & ""

            ' move below table and write a paragraph
            .Selection.SetRange(oTable1.Range.End + 1, oTable1.Range.End + 1)
            .Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()

            '=== Benefits ===
            If SelectBenefits() Then

                ' One paragraph break before the heading and two after it separate the sections;
                ' each later section opens with the same pattern.
                .Selection.TypeParagraph()  'faire un enter retour chariot
                .ActiveWindow.Selection.Font.Bold = True
                .Selection.TypeText(rsLanguage("HeadBenefits").Value)
                .ActiveWindow.Selection.Font.Bold = False
                .Selection.TypeParagraph()

                .Selection.TypeParagraph()  'faire un enter retour chariot

                ' The recordset is walked to its end and back to the start, so RecordCount is read
                ' after every record has been visited; it then sizes the table.
                rsBenefit.MoveLast()
                rsBenefit.MoveFirst()

                Range = wdDoc.Paragraphs.Add.Range()

                'Add a table to the beginning of the first paragraph
                oTable2 = Range.Tables.Add(.Selection.Range, rsBenefit.RecordCount + 2, 6)
                oTable2.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                oTable2.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

                ' Write table header
                oTable2.Cell(1, 1).Range.Text = rsLanguage("Grid4Coln1").Value
                oTable2.Cell(1, 2).Range.Text = rsLanguage("Grid4Coln2").Value
                oTable2.Cell(1, 3).Range.Text = rsLanguage("Grid4Coln3").Value
                oTable2.Cell(1, 4).Range.Text = rsLanguage("Grid4Coln4").Value
                oTable2.Cell(1, 5).Range.Text = rsLanguage("Grid4Coln5").Value
                oTable2.Cell(1, 6).Range.Text = rsLanguage("Grid4Coln6").Value

                ' intLine is reused as this table's row index; starting at 1 and incrementing
                ' before each write puts the first record in row 2, just under the header.
                intLine = 1
                rsBenefit.MoveFirst()
                Do While Not rsBenefit.EOF
                    intLine = intLine + 1
                    oTable2.Cell(intLine, 1).Range.Text = rsBenefit("Benefit").Value & ""
                    oTable2.Cell(intLine, 2).Range.Text = Format(rsBenefit("StartDate").Value, m_strDateFormat)
                    oTable2.Cell(intLine, 3).Range.Text = Format(rsBenefit("EndDate").Value, m_strDateFormat)
                    ' CInt and CLng round to whole numbers with banker's rounding, so an annual
                    ' value of 1234.5 shows as 1234 and 1235.5 as 1236; a null value fails the
                    ' conversion and the cell stays empty.
                    oTable2.Cell(intLine, 4).Range.Text = CInt(rsBenefit("Number").Value)
                    oTable2.Cell(intLine, 5).Range.Text = CLng(rsBenefit("AnualValue").Value)
                    oTable2.Cell(intLine, 6).Range.Text = rsBenefit("Notes").Value & ""
                    ' MoveNext must stay last in the loop body; without it EOF never becomes True
                    ' and the loop would not end.
                    rsBenefit.MoveNext()
                Loop

                ' move below table and write a paragraph
                .Selection.SetRange(oTable2.Range.End + 1, oTable2.Range.End + 1)
                .Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                .Selection.MoveDown()
                .Selection.TypeParagraph()
            End If

            '=== Education ===
            If SelectSchool() Then

                .Selection.TypeParagraph()  'faire un enter retour chariot
                .ActiveWindow.Selection.Font.Bold = True
                .Selection.TypeText(rsLanguage("HeadEducation").Value)
                .ActiveWindow.Selection.Font.Bold = False
                .Selection.TypeParagraph()

                .Selection.TypeParagraph()  'faire un enter retour chariot

                rsSchool.MoveLast()
                rsSchool.MoveFirst()

                Range = wdDoc.Paragraphs.Add.Range()

                'Add a table to the beginning of the first paragraph
                oTable5 = Range.Tables.Add(.Selection.Range, rsSchool.RecordCount + 2, 4)
                oTable5.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                oTable5.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                .ActiveWindow.Selection.Font.Size = 8
                ' Write table header
                oTable5.Cell(1, 1).Range.Text = rsLanguage("Grid8Coln1").Value
                oTable5.Cell(1, 2).Range.Text = rsLanguage("Grid8Coln2").Value
                oTable5.Cell(1, 3).Range.Text = rsLanguage("Grid8Coln3").Value
                oTable5.Cell(1, 4).Range.Text = rsLanguage("Grid8Coln4").Value

                intLine = 1
                rsSchool.MoveFirst()
                Do While Not rsSchool.EOF
                    intLine = intLine + 1
                    oTable5.Cell(intLine, 1).Range.Text = Format(rsSchool("SchoolDateFrom").Value, m_strDateFormat)
                    oTable5.Cell(intLine, 2).Range.Text = Format(rsSchool("SchoolDateTo").Value, m_strDateFormat)
                    oTable5.Cell(intLine, 3).Range.Text = rsSchool("SchoolName").Value & ""
                    oTable5.Cell(intLine, 4).Range.Text = rsSchool("SchoolNote").Value & ""
                    rsSchool.MoveNext()
                Loop

                ' move below table and write a paragraph
                .Selection.SetRange(oTable5.Range.End + 1, oTable5.Range.End + 1)
                .Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                .Selection.MoveDown()
                .Selection.TypeParagraph()
            End If

            '=== Job History ===
            If SelectJobHistory() Then

                .Selection.TypeParagraph()  'faire un enter retour chariot
                .ActiveWindow.Selection.Font.Bold = True
                .Selection.TypeText(rsLanguage("HeadHistory").Value)
                .ActiveWindow.Selection.Font.Bold = False
                .Selection.TypeParagraph()

                .Selection.TypeParagraph()  'faire un enter retour chariot

                rsJobHistory.MoveLast()
                rsJobHistory.MoveFirst()

                Range = wdDoc.Paragraphs.Add.Range()

                'Add a table to the beginning of the first paragraph
                oTable3 = Range.Tables.Add(.Selection.Range, rsJobHistory.RecordCount + 2, 7)
                oTable3.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                oTable3.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

                ' Write table header
                oTable3.Cell(1, 1).Range.Text = rsLanguage("Grid7Coln1").Value
                oTable3.Cell(1, 2).Range.Text = rsLanguage("Grid7Coln2").Value
                oTable3.Cell(1, 3).Range.Text = rsLanguage("Grid7Coln3").Value
                oTable3.Cell(1, 4).Range.Text = rsLanguage("Grid7Coln4").Value
                oTable3.Cell(1, 5).Range.Text = rsLanguage("Grid7Coln5").Value
                oTable3.Cell(1, 6).Range.Text = rsLanguage("Grid7Coln6").Value
                oTable3.Cell(1, 7).Range.Text = rsLanguage("Grid7Coln7").Value

                intLine = 1
                rsJobHistory.MoveFirst()
                Do While Not rsJobHistory.EOF
                    intLine = intLine + 1
                    oTable3.Cell(intLine, 1).Range.Text = Format(rsJobHistory("PeriodFrom").Value, m_strDateFormat)
                    oTable3.Cell(intLine, 2).Range.Text = Format(rsJobHistory("PeriodTo").Value, m_strDateFormat)
                    oTable3.Cell(intLine, 3).Range.Text = rsJobHistory("Company").Value
                    oTable3.Cell(intLine, 4).Range.Text = CStr(rsJobHistory("Position").Value) & ""
                    ' Pay passes through CLng, so any fraction is rounded away before display.
                    oTable3.Cell(intLine, 5).Range.Text = CLng(rsJobHistory("Pay").Value)
                    oTable3.Cell(intLine, 6).Range.Text = rsJobHistory("Period").Value & ""
                    oTable3.Cell(intLine, 7).Range.Text = rsJobHistory("Notes").Value & ""
                    rsJobHistory.MoveNext()
                Loop

                ' move below table and write a paragraph
                .Selection.SetRange(oTable3.Range.End + 1, oTable3.Range.End + 1)
                .Selection.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                .Selection.MoveDown()
                .Selection.TypeParagraph()
            End If

            '=== Courses ===
            If SelectTraining() Then

                .Selection.TypeParagraph()  'faire un enter retour chariot
                .ActiveWindow.Selection.Font.Bold = True
                .Selection.TypeText(rsLanguage("HeadCourse").Value)
                .ActiveWindow.Selection.Font.Bold = False
                .Selection.TypeParagraph()

                .Selection.TypeParagraph()  'faire un enter retour chariot

                rsCourses.MoveLast()
                rsCourses.MoveFirst()

                Range = wdDoc.Paragraphs.Add.Range()

                'Add a table to the beginning of the first paragraph
                oTable4 = Range.Tables.Add(.Selection.Range, rsCourses.RecordCount + 2, 6)
                oTable4.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                oTable4.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle

                ' Write table header
                oTable4.Cell(1, 1).Range.Text = rsLanguage("Grid6Coln03").Value
                oTable4.Cell(1, 2).Range.Text = rsLanguage("Grid6Coln04").Value
                oTable4.Cell(1, 3).Range.Text = rsLanguage("Grid6Coln05").Value
                oTable4.Cell(1, 4).Range.Text = rsLanguage("Grid6Coln06").Value
                oTable4.Cell(1, 5).Range.Text = rsLanguage("Grid6Coln07").Value
                oTable4.Cell(1, 6).Range.Text = rsLanguage("Grid6Coln08").Value

                intLine = 1
                rsCourses.MoveFirst()
                Do While Not rsCourses.EOF
                    intLine = intLine + 1
                    oTable4.Cell(intLine, 1).Range.Text = Format(rsCourses("CourseDate").Value, m_strDateFormat)
                    oTable4.Cell(intLine, 2).Range.Text = rsCourses("CourseText").Value & ""
                    ' Each quantity is rounded to an Integer and followed by its unit field, so a
                    ' duration of 2.5 with unit "days" prints as "2 days", because CInt rounds
                    ' halves to the even number.
                    oTable4.Cell(intLine, 3).Range.Text = CStr(CInt(rsCourses("CourseDuration").Value)) & " " & rsCourses("CourseDurationDim").Value & ""
                    oTable4.Cell(intLine, 4).Range.Text = CStr(CInt(rsCourses("CourseCost").Value)) & " " & rsCourses("CourseCostDim").Value & ""
                    oTable4.Cell(intLine, 5).Range.Text = CStr(CInt(rsCourses("CourseExpense").Value)) & " " & rsCourses("CourseExpenseDim").Value & ""
                    oTable4.Cell(intLine, 6).Range.Text = CStr(rsCourses("CourseNotes").Value) & ""
                    ' Courses are the last section, so, unlike the other tables, no step moves the
                    ' cursor out of this table after the loop.
                    rsCourses.MoveNext()
                Loop
            End If
        End With

        ' Only the reference is released; Word and the new document stay open and visible for the
        ' user to print or save.
        m_wdApp = Nothing

        ' The form closes itself right after building the document, so another employee needs the
        ' form to be opened again.
        Me.Close()

    End Sub

End Class
