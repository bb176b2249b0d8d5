' Writes one employee's record into the Word document as a bordered table with fifty rows and two
' columns. Each row pairs caption text from the language recordsets with a value from the current
' row of rsEmployee. A single row counter, intLine, walks down the table, and each section heading
' takes a row of its own. SelectDepartment and SelectCarrier decide whether text from rsDepartment
' and rsCarrier is added to two of the work rows. Errors are suppressed for the whole method, and
' after the table the selection is moved below it so that later output does not land inside the
' table.
Imports ADODB
Imports System.Windows.Forms
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word
Imports Microsoft.VisualBasic
Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form
    Private Sub WriteEmployeeWord()
        ' With On Error Resume Next, any statement that raises is skipped and execution goes on
        ' with the next line. This covers a missing field, a Null assigned to a cell or a row
        ' index past the table, so one bad value leaves only its own cell empty and the rest of
        ' the table still fills.
        On Error Resume Next
        ' Inside the With block, bare .Selection and .ActiveWindow refer to m_wdApp, while every
        ' cell is addressed through oTable1.
        With m_wdApp
            ' Appends a new paragraph to Doc and keeps its range in Range, whose Tables collection
            ' is used on the next line.
            Range = Doc.Paragraphs.Add().Range
            ' The table is anchored at the application's current selection and has exactly 50 rows
            ' by 2 columns, with captions in column 1 and values in column 2. The rows written
            ' below also number exactly 50: five personal, the Frame4 heading, ten address and
            ' contact, Frame5, nine for the first kin, Frame6, nine for the second kin, HeadWork
            ' and thirteen work rows. Adding a row means raising this count.
            oTable1 = Range.Tables.Add(.Selection.Range, 50, 2)
            oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
            ' intLine is the row cursor: each pair is written at intLine and the counter is bumped
            ' before the next pair. Row positions are therefore fixed by write order, whether or
            ' not a row ends up empty.
            intLine = 1
            .ActiveWindow.Selection.Font.Size = 8
            ' The date-of-birth row is filled only when Len of the value is nonzero, and the date
            ' is formatted with m_strDateFormat. Otherwise row 1 stays blank, but intLine still
            ' advances on the next step, so every later row keeps its position.
            If Len(rsEmployee.Fields("DateOfBirth").Value) Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label8").Value
                oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("DateOfBirth").Value, m_strDateFormat)
            End If
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label9").Value
            ' Appending "" turns a Null field into an empty string before it reaches the cell, so
            ' the assignment does not raise. Rows without this suffix, such as Country,
            ' PrivatePhoneNo and RecruitmentCost, rely on the error handler when their field is
            ' Null, and that cell stays empty.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("MaritalStatus").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label10").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Dependants").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label12").Value
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("SocialSecurityNo").Value, "") & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label13").Value
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("Nationality").Value, "") & ""
            intLine = intLine + 1
            ' Bold is set on the selection only around the writing of a section heading (Frame4,
            ' Frame5, Frame6, HeadWork) and cleared straight after. Heading rows leave column 2
            ' empty.
            .ActiveWindow.Selection.Font.Bold = True
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Frame4").Value
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label16").Value
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("Co/Address").Value, "") & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label17").Value
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("Address1").Value, "") & ""
            intLine = intLine + 1
            ' The continuation lines of the address leave column 1 empty, so Address1 to Address3
            ' appear as a single captioned block of three rows.
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("Address2").Value, "") & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 2).Range.Text = Format(rsEmployee.Fields("Address3").Value, "") & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label18").Value
            ' Postcode and town share one cell, separated by a space. If Town is Null, the cell
            ' holds the postcode followed by a single trailing space.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("PostCode").Value & " " & rsEmployee.Fields("Town").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label20").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Country").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label21").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("PrivatePhoneNo").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label22").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("PrivateFaxNo").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label23").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("PrivateMailNo").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label24").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("PrivateURL").Value & ""
            intLine = intLine + 1
            .ActiveWindow.Selection.Font.Bold = True
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Frame5").Value
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label25").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1Name").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label26").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1Relation").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label27").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1Addresse1").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1Addresse2").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1Addresse3").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label28").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1PostCode").Value & " " & rsEmployee.Fields("Kin1Town").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label30").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1Country").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label31").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1HomePhone").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label32").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin1WorkPhone").Value & ""
            intLine = intLine + 1
            .ActiveWindow.Selection.Font.Bold = True
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Frame6").Value
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1
            ' The second kin block reuses captions Label25 to Label32 from the first, so both
            ' blocks carry the same captions; only the rsEmployee field prefix changes from Kin1
            ' to Kin2.
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label25").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2Name").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label26").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2Relation").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label27").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2Addresse1").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2Addresse2").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2Addresse3").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label28").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2PostCode").Value & " " & rsEmployee.Fields("Kin2Town").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label30").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2Country").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label31").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2HomePhone").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label32").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Kin2WorkPhone").Value & ""
            intLine = intLine + 1
            .ActiveWindow.Selection.Font.Bold = True
            ' The work heading is read from rsLanguage, unlike every other caption here, which
            ' comes from rsLanguage2.
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage.Fields("HeadWork").Value
            .ActiveWindow.Selection.Font.Bold = False
            intLine = intLine + 1
            ' The commencement row is written only when the value passes IsDate, and the date is
            ' written as stored rather than through m_strDateFormat. When the test fails, the row
            ' stays empty but is still counted.
            If IsDate(rsEmployee.Fields("DateCommenced").Value) Then
                oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label41").Value
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("DateCommenced").Value
            End If
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label42").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("HowRecruited").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label43").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("RecruitmentCost").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label44").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("EmploymentType").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label45").Value
            ' When SelectDepartment() returns True, DepartmentText from rsDepartment is appended
            ' after the Department value with a space between them. Otherwise the cell holds the
            ' Department value alone.
            If SelectDepartment() Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Department").Value & " " & Format(rsDepartment.Fields("DepartmentText").Value, "")
            Else
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Department").Value & ""
            End If
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label46").Value
            ' Same pattern as the department row, with CarrierName from rsCarrier appended after
            ' Location.
            If SelectCarrier() Then
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Location").Value & " " & Format(rsCarrier.Fields("CarrierName").Value, "")
            Else
                oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("Location").Value & ""
            End If
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label48").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("PositionInCompany").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label50").Value
            ' SecurityLevel and the sick-day counts are written without the "" suffix, just like
            ' RecruitmentCost above.
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("SecurityLevel").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label51").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("SickDaysWODocu").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label52").Value
            ' Builds one cell from four parts joined by spaces. For example, SickDaysWDocu = 3
            ' and SickDaysWDocuNo = 2 give "3 <Label60> 2 <Label62>".
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("SickDaysWDocu").Value & " " & rsLanguage2.Fields("Label60").Value & " " & rsEmployee.Fields("SickDaysWDocuNo").Value & " " & rsLanguage2.Fields("Label62").Value
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label54").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("InternalPhoneNo").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label55").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("MobilePhoneNo").Value & ""
            intLine = intLine + 1
            oTable1.Cell(intLine, 1).Range.Text = rsLanguage2.Fields("Label56").Value
            oTable1.Cell(intLine, 2).Range.Text = rsEmployee.Fields("EMail").Value & ""
            ' After row 50, the selection is placed just past the end of the table, collapsed and
            ' moved down, and then a paragraph is typed. This way, whatever is written next
            ' through m_wdApp's selection starts in a new paragraph below the table rather than in
            ' its last cell.
            .Selection.SetRange(oTable1.Range.End + 1, oTable1.Range.End + 1)
            .Selection.Collapse(Direction:=Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()
        End With
    End Sub
End Class
