' Prints one page of an employee profile per call through the cPrint object, choosing the page
' from cPrint.PageNumber and reading the current row of rsEmployee, so that row must already be on
' the employee being printed. Company letterhead data comes from rsMyREc, captions from
' rsLanguage2 (pages 1 to 3) and rsLanguage (section and grid headings), and the list pages fill
' their grids from rsBenefit, rsCourses, rsSchool and rsJobHistory after the matching Select
' function returns True. The form-level abBytes, memStream and Picture1 are scratch state that
' every page overwrites. Page 7 is the only place that moves rsEmployee, so the page sequence
' alone decides when the next employee begins.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB = Microsoft.VisualBasic
Partial Public Class frmPrintEmployee
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Prints only the page given by cPrint.PageNumber, from 1 to 7; any other number prints
	''' nothing. Every page repeats the logo and company address from rsMyREc and then prints one
	''' section. Pages 1 to 6 end with pFooter and pNewPage; page 7 starts the next employee at
	''' page 1 (All data), or ends the document after the last one.
	''' </summary>
	Private Sub PrintSelectedEmployee()
		' A failing line (such as Format of an empty date) is skipped and the page still prints.
		On Error Resume Next

		' Each case is self-contained and repeats the same letterhead block, so a change to the
		' letterhead has to be made in all seven cases to keep the pages alike.
		Select Case cPrint.PageNumber
			Case 1 'Page 1
				With cPrint
					' A null logo is skipped. Otherwise the stored bytes are decoded into a 50 by
					' 50 image at x 30, y 10. If the bytes are not an image, FromStream fails and
					' the page prints without a logo.
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					' Every letterhead line is right-justified to PageWidth - 30. For a page width
					' of 800, each line ends at x 770, leaving the same margin as the x 30 left
					' column.
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					' Adress2 and Adress3 are optional, so a null value skips the call and leaves
					' no empty line in the letterhead. Company, Adress1, Zip/Town and Country are
					' always printed.
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					' Only page 1 leaves out the third argument for the Zip/Town and Country
					' lines, so these two calls use pRightJust's default for it. All other pages
					' pass False.
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30)
					.pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30)
					' Empty text at x -1 is the spacer used between blocks throughout this method.
					.pPrint("", -1)

					'Personal Details
					.FontBold = True
					' The name line is the only 14-point text. The size goes back to 10 right
					' after it, and the rest of the page assumes 10.
					.FontSize = 14
					' A null first name or surname concatenates as empty, so the line still prints
					' with just the other part.
					.pPrint(rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value, 30)
					.FontBold = False
					.FontSize = 10
					.pPrint("", -1)

					'Print picture of the employee if exists
					If Not IsDBNull(rsEmployee.Fields("EmployeePicture").Value) Then
						' The photo is loaded into Picture1 and fills a 200x200 box against the
						' right page edge at the current line.
						abBytes = CType(rsEmployee.Fields("EmployeePicture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' New Bitmap copies the decoded image, so Picture1 keeps its own pixels
						' after memStream is replaced by the next page's logo.
						Picture1.Image = New Bitmap(System.Drawing.Image.FromStream(memStream))
						' The top of the photo is the current line, and its left edge is PageWidth
						' - 200. With a width of 800, it covers x 600 to 800 and starts level with
						' the rows printed next at x 30 and 350.
						.pPrintPicture(Picture1.Image, .PageWidth - 200, .CurrentY, 200, 200)
					End If

					.pPrint("")
					' Personal rows follow a fixed pattern: the caption at x 30 with True, then
					' the value at x 350 without it. The Else branch below keeps that pairing
					' intact.
					.pPrint(rsLanguage2.Fields("Label8").Value, 30, True)
					' The label prints even when there is no valid date, which leaves the value
					' blank on its own line.
					If IsDate(rsEmployee.Fields("DateOfBirth").Value) Then
						' IsDate guards the call, so only real dates reach Format with
						' m_strDateFormat.
						.pPrint(VB.Format(rsEmployee.Fields("DateOfBirth").Value, m_strDateFormat), 350)
					Else
						.pPrint("", 350)
					End If

					.pPrint(rsLanguage2.Fields("Label9").Value, 30, True)
					' Appending "" turns a null field into an empty string, so the row still
					' prints with a blank value.
					.pPrint(rsEmployee.Fields("MaritalStatus").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label10").Value, 30, True)
					.pPrint(rsEmployee.Fields("Dependants").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label12").Value, 30, True)
					' SocialSecurityNo is passed as the raw field value without the appended "",
					' unlike its neighbours.
					.pPrint(rsEmployee.Fields("SocialSecurityNo").Value, 350)
					.pPrint(rsLanguage2.Fields("Label13").Value, 30, True)
					.pPrint(rsEmployee.Fields("Nationality").Value & "", 350)

					' Two spacers separate the personal details from the address block.
					.pPrint("", -1)
					.pPrint("", -1)
					.FontBold = True
					' The section caption is bold. Bold is cleared on the next line, before any
					' caption/value rows.
					.pPrint(rsLanguage2.Fields("Frame4").Value, 30)

					.FontBold = False
					.pPrint(rsLanguage2.Fields("Label16").Value, 30, True)
					.pPrint(rsEmployee.Fields("Co/Address").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label17").Value, 30, True)
					' Each of the three address lines gets its own pPrint even when null, unlike
					' the optional letterhead lines that are skipped.
					.pPrint(rsEmployee.Fields("Address1").Value & "", 350)
					.pPrint(rsEmployee.Fields("Address2").Value & "", 350)
					.pPrint(rsEmployee.Fields("Address3").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label18").Value, 30, True)
					' A null PostCode still leaves the separating space, so the value reads "
					' Town".
					.pPrint(rsEmployee.Fields("PostCode").Value & "" & " " & rsEmployee.Fields("Town").Value, 350)
					.pPrint(rsLanguage2.Fields("Label20").Value, 30, True)
					.pPrint(rsEmployee.Fields("Country").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label21").Value, 30, True)
					.pPrint(rsEmployee.Fields("PrivatePhoneNo").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label22").Value, 30, True)
					.pPrint(rsEmployee.Fields("PrivateFaxNo").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label23").Value, 30, True)
					.pPrint(rsEmployee.Fields("PrivateMailNo").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label24").Value, 30, True)
					.pPrint(rsEmployee.Fields("PrivateURL").Value & "", 350)

					' Every page closes with an empty footer before the page break. Page 7 does
					' this differently, below.
					.pFooter("")
					.pNewPage()
				End With
			Case 2 'Page 2
				With cPrint
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					' Pages 2 to 7 pass False on every letterhead line, including Zip/Town and
					' Country.
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
					' Only this page appends "" to Country in the letterhead.
					.pRightJust(rsMyREc.Fields("Country").Value & "", .PageWidth - 30, False)
					.pPrint("", -1)

					'Kin1
					.FontBold = True
					' The first next-of-kin block uses the Frame5 caption and the Kin1 fields.
					.pPrint(rsLanguage2.Fields("Frame5").Value, 30)
					.FontBold = False

					' Captions Label25 to Label32 are shared by both kin blocks. Only the field
					' prefix changes from Kin1 to Kin2.
					.pPrint(rsLanguage2.Fields("Label25").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin1Name").Value & "", 350)


					.pPrint(rsLanguage2.Fields("Label26").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin1Relation").Value & "", 350)

					.pPrint(rsLanguage2.Fields("Label27").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin1Addresse1").Value & "", 350)
					.pPrint(rsEmployee.Fields("Kin1Addresse2").Value & "", 350)
					.pPrint(rsEmployee.Fields("Kin1Addresse3").Value & "", 350)

					.pPrint(rsLanguage2.Fields("Label28").Value, 30, True)
					' Post code and town share one row. A null Kin1PostCode still leaves the
					' space, so the row reads " Town".
					.pPrint(rsEmployee.Fields("Kin1PostCode").Value & "" & " " & rsEmployee.Fields("Kin1Town").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label30").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin1Country").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label31").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin1HomePhone").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label32").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin1WorkPhone").Value & "", 350)

					'Kin2
					.pPrint("", -1)
					' Two spacers separate the first kin block from the second.
					.pPrint("", -1)
					.FontBold = True
					.pPrint(rsLanguage2.Fields("Frame6").Value, 30)
					.FontBold = False

					' The second kin block repeats the first with the Frame6 caption and Kin2
					' fields, so any layout change must be mirrored in both.
					.pPrint(rsLanguage2.Fields("Label25").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2Name").Value & "", 350)


					.pPrint(rsLanguage2.Fields("Label26").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2Relation").Value & "", 350)

					.pPrint(rsLanguage2.Fields("Label27").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2Addresse1").Value & "", 350)
					.pPrint(rsEmployee.Fields("Kin2Addresse2").Value & "", 350)
					.pPrint(rsEmployee.Fields("Kin2Addresse3").Value & "", 350)

					.pPrint(rsLanguage2.Fields("Label28").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2PostCode").Value & "" & " " & rsEmployee.Fields("Kin2Town").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label30").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2Country").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label31").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2HomePhone").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label32").Value, 30, True)
					.pPrint(rsEmployee.Fields("Kin2WorkPhone").Value & "", 350)

					' The footer and page break end the kin page.
					.pFooter("")
					.pNewPage()
				End With
			Case 3 'Page 3
				With cPrint
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
					.pPrint("", -1)

					'Employment
					.FontBold = True
					' From this page on, section headings come from rsLanguage rather than
					' rsLanguage2.
					.pPrint(rsLanguage.Fields("HeadingWork").Value, 30)
					.FontBold = False
					.pPrint("", -1)

					' Unlike date of birth on page 1, an invalid or missing DateCommenced drops
					' both the caption and the value.
					If IsDate(rsEmployee.Fields("DateCommenced").Value) Then
						.pPrint(rsLanguage2.Fields("Label41").Value, 30, True)
						.pPrint(VB.Format(rsEmployee.Fields("DateCommenced").Value, m_strDateFormat), 350)
					End If

					.pPrint(rsLanguage2.Fields("Label42").Value, 30, True)
					.pPrint(rsEmployee.Fields("HowRecruited").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label43").Value, 30, True)
					' RecruitmentCost is passed as the raw field value without the appended "".
					.pPrint(rsEmployee.Fields("RecruitmentCost").Value, 350)
					.pPrint(rsLanguage2.Fields("Label44").Value, 30, True)
					.pPrint(rsEmployee.Fields("EmploymentType").Value & "", 350)
					' The department row appears only when Department has text. SelectDepartment
					' is called each time this page prints, and its result decides whether
					' rsDepartment's text is appended.
					If Len(rsEmployee.Fields("Department").Value) <> 0 Then
						.pPrint(rsLanguage2.Fields("Label45").Value, 30, True)
						If SelectDepartment = True Then
							' Format without a style string only converts the value to text. For
							' example, Department "D1" with DepartmentText "Sales" prints "D1
							' Sales".
							.pPrint(rsEmployee.Fields("Department").Value & " " & VB.Format(rsDepartment.Fields("DepartmentText").Value), 350)
						Else
							' Inside the With block, cPrint.pPrint is the same call as .pPrint.
							cPrint.pPrint(rsEmployee.Fields("Department").Value, 350)
						End If
					End If
					' Location follows the same rule, with CarrierName appended when SelectCarrier
					' returns True.
					If Len(rsEmployee.Fields("Location").Value) <> 0 Then
						.pPrint(rsLanguage2.Fields("Label46").Value, 30, True)
						If SelectCarrier = True Then
							' When SelectCarrier returns True, the carrier name read from
							' rsCarrier's current row follows the location after one space.
							.pPrint(rsEmployee.Fields("Location").Value & " " & rsCarrier.Fields("CarrierName").Value, 350)
						Else
							.pPrint(rsEmployee.Fields("Location").Value, 350)
						End If
					End If
					.pPrint(rsLanguage2.Fields("Label48").Value, 30, True)
					.pPrint(rsEmployee.Fields("PositionInCompany").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label50").Value, 30, True)
					' SecurityLevel is passed as the raw field value. The parentheses do not
					' change it.
					.pPrint((rsEmployee.Fields("SecurityLevel").Value), 350)
					.pPrint(rsLanguage2.Fields("Label51").Value, 30, True)
					' The two counts and two captions are joined with single spaces. For example,
					' 3 and 2 print as "3 <Label60> 2 <Label62>".
					.pPrint(rsEmployee.Fields("SickDaysWODocu").Value & " " & rsLanguage2.Fields("Label60").Value & " " & rsEmployee.Fields("SickDaysWODocuNo").Value & " " & rsLanguage2.Fields("Label62").Value, 350)
					.pPrint(rsLanguage2.Fields("Label52").Value, 30, True)
					.pPrint(rsEmployee.Fields("SickDaysWDocu").Value & " " & rsLanguage2.Fields("Label60").Value & " " & rsEmployee.Fields("SickDaysWDocuNo").Value & " " & rsLanguage2.Fields("Label62").Value, 350)
					.pPrint(rsLanguage2.Fields("Label54").Value, 30, True)
					.pPrint(rsEmployee.Fields("InternalPhoneNo").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label55").Value, 30, True)
					.pPrint(rsEmployee.Fields("MobilePhoneNo").Value & "", 350)
					.pPrint(rsLanguage2.Fields("Label56").Value, 30, True)
					' The last employment row is the e-mail address.
					.pPrint(rsEmployee.Fields("EMail").Value & "", 350)

					' The footer and page break end the employment page.
					.pFooter("")
					.pNewPage()
				End With
			Case 4 'Page 4
				With cPrint
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
					.pPrint("", -1)

					'Head - Benefits
					.FontBold = True
					' Bold stays on through the heading and grid captions. It is switched off only
					' before the data rows.
					.pPrint(rsLanguage.Fields("HeadBenefits").Value, 30)
					.pPrint("", -1)

					'Grid Headings
					.pPrint(rsLanguage.Fields("Grid4Coln1").Value, 30, True)
					' Column captions start at x 30, 250, 450, 550 and 650. The last one omits
					' True, which ends the caption line.
					.pPrint(rsLanguage.Fields("Grid4Coln2").Value, 250, True)
					.pPrint(rsLanguage.Fields("Grid4Coln3").Value, 450, True)
					.pPrint(rsLanguage.Fields("Grid4Coln4").Value, 550, True)
					.pPrint(rsLanguage.Fields("Grid4Coln5").Value, 650)
					' A rule from x 30 to PageWidth - 30 underlines the captions across the same
					' width as the letterhead.
					.pLine(30, .PageWidth - 30)


					'Data
					.FontBold = False
					.pPrint("", -1)
					' When SelectBenefits returns False, the page keeps its captions and rule but
					' has no rows.
					If SelectBenefits Then
						' The loop reads until rsBenefit reaches EOF. MoveNext must stay the last
						' step of each pass, or the loop never ends.
						Do While Not rsBenefit.EOF
							.pPrint(rsBenefit.Fields("Benefit").Value, 30, True)
							' Dates here have no IsDate guard, so a null date leaves that cell
							' empty while the rest of the row prints.
							.pPrint(VB.Format(rsBenefit.Fields("StartDate").Value, m_strDateFormat), 250, True)
							.pPrint(VB.Format(rsBenefit.Fields("EndDate").Value, m_strDateFormat), 450, True)
							' CInt rounds half to even, so a Number of 3.7 prints "4" and 2.5
							' prints "2".
							.pPrint(CStr(CInt(rsBenefit.Fields("Number").Value)), 550, True)
							' The value and currency are right-justified to end at x 700, under
							' the caption that starts at x 650.
							.pRightJust(rsBenefit.Fields("AnualValue").Value & " " & rsBenefit.Fields("ValueCurrency").Value & "", 700)
							rsBenefit.MoveNext()
						Loop
					Else
					End If

					' The footer and page break end the benefits page.
					.pFooter("")
					.pNewPage()
				End With
			Case 5 'Page 5
				With cPrint
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
					.pPrint("", -1)

					'Head - Courses
					.FontBold = True
					.pPrint(rsLanguage.Fields("HeadCourse").Value, 30)
					.pPrint("", -1)

					'Grid Headings
					.pPrint(rsLanguage.Fields("Grid6Coln03").Value, 30, True)
					' Course captions start at x 30, 120, 300, 450 and 600, with a rule drawn
					' beneath them.
					.pPrint(rsLanguage.Fields("Grid6Coln04").Value, 120, True)
					.pPrint(rsLanguage.Fields("Grid6Coln05").Value, 300, True)
					.pPrint(rsLanguage.Fields("Grid6Coln06").Value, 450, True)
					.pPrint(rsLanguage.Fields("Grid6Coln07").Value, 600)
					.pLine(30, .PageWidth - 30)


					'Data
					.FontBold = False
					.pPrint("", -1)
					' When SelectTraining returns False, only the captions and rule appear.
					If SelectTraining() Then
						Do While Not rsCourses.EOF
							.pPrint(VB.Format(rsCourses.Fields("CourseDate").Value, m_strDateFormat), 30, True)
							.pPrint(rsCourses.Fields("CourseText").Value & "", 120, True)
							' Duration and cost are rounded with CInt and right-justified to end
							' at x 400 and 500. A duration of 7.5 prints "8", and 6.5 prints "6".
							.pRightJust(CStr(CInt(rsCourses.Fields("CourseDuration").Value)) & " " & rsCourses.Fields("CourseDurationDim").Value & "", 400, True)
							.pRightJust(CStr(CInt(rsCourses.Fields("CourseCost").Value)) & " " & rsCourses.Fields("CourseCostDim").Value & "", 500, True)
							' CourseExpense is not rounded. Its right edge at x 650 is the end of
							' the row.
							.pRightJust(rsCourses.Fields("CourseExpense").Value & " " & rsCourses.Fields("CourseExpenseDim").Value & "", 650)
							' Advancing the cursor must remain the last step of the loop.
							rsCourses.MoveNext()
						Loop
					End If

					.pFooter("")
					.pNewPage()
				End With
			Case 6 'Page 6
				With cPrint
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
					' This page has no spacer before its heading. FontSize 10 is set only after
					' the heading prints, so the heading uses whatever size is current.
					.FontBold = True
					.pPrint(rsLanguage.Fields("HeadEducation").Value, 30)
					.FontSize = 10
					.pPrint("", -1)

					'Grid Headings
					.pPrint(rsLanguage.Fields("Grid8Coln1").Value, 30, True)
					' Captions sit at x 30, 150, 250 and 500. Grid8Coln4 is not printed, so the
					' grade caption follows the name caption.
					.pPrint(rsLanguage.Fields("Grid8Coln2").Value, 150, True)
					.pPrint(rsLanguage.Fields("Grid8Coln3").Value, 250, True)
					.pPrint(rsLanguage.Fields("Grid8Coln5").Value, 500)
					.pLine(30, .PageWidth - 30)


					'Data
					.FontBold = False
					.pPrint("", -1)
					' When SelectSchool returns False, the page shows only the captions and rule.
					If SelectSchool() Then
						Do While Not rsSchool.EOF
							.pPrint(VB.Format(rsSchool.Fields("SchoolDateFrom").Value, m_strDateFormat), 30, True)
							.pPrint(VB.Format(rsSchool.Fields("SchoolDateTo").Value, m_strDateFormat), 150, True)
							.pPrint(rsSchool.Fields("SchoolName").Value & "", 250, True)
							' The grade cell has no True, so it ends each school row.
							.pPrint(rsSchool.Fields("SchoolGrade").Value & "", 500)
							rsSchool.MoveNext()
						Loop
					End If

					.pFooter("")
					.pNewPage()
				End With
			Case 7 'Page 7
				With cPrint
					If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
						abBytes = CType(rsMyREc.Fields("Picture").Value, Byte())
						memStream = New System.IO.MemoryStream(abBytes)
						' convert stream to image
						.pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50)
					End If
					'Print address
					.pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
					If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
						.pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
					End If
					If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
						.pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
					End If
					.pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
					.pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
					.pPrint("", -1)
					.FontBold = True
					' The history heading prints bold at the current size. FontSize is set to 10
					' only after it.
					.pPrint(rsLanguage.Fields("HeadHistory").Value, 30)
					.FontSize = 10
					.pPrint("", -1)

					'Grid Headings
					.pPrint(rsLanguage.Fields("Grid7Coln1").Value, 30, True)
					.pPrint(rsLanguage.Fields("Grid7Coln2").Value, 150, True)
					.pPrint(rsLanguage.Fields("Grid7Coln3").Value, 250, True)
					.pPrint(rsLanguage.Fields("Grid7Coln4").Value, 500, True)
					' The pay caption starts at x 700, while pay values below are right-justified
					' to end at x 750.
					.pPrint(rsLanguage.Fields("Grid7Coln5").Value, 700)
					.pLine(30, .PageWidth - 30)


					'Data
					.FontBold = False
					.pPrint("", -1)
					If SelectJobHistory() Then
						Do While Not rsJobHistory.EOF
							.pPrint(VB.Format(rsJobHistory.Fields("PeriodFrom").Value, m_strDateFormat), 30, True)
							.pPrint(VB.Format(rsJobHistory.Fields("PeriodTo").Value, m_strDateFormat), 150, True)
							.pPrint(rsJobHistory.Fields("Company").Value & "", 250, True)
							.pPrint(rsJobHistory.Fields("Position").Value & "", 500, True)
							' CLng rounds half to even, so a pay of 1234.5 prints "1234" and
							' 1235.5 prints "1236".
							.pRightJust(CLng(rsJobHistory.Fields("Pay").Value), 750)
							rsJobHistory.MoveNext()
						Loop
					End If

					'Footer
					If Not .HasMorePages Then
						.pFooter("")
						' The document is ended before the recordset moves, so the finished
						' document belongs to the employee just printed.
						.pEndDoc()
						rsEmployee.MoveNext()
						' After the last employee, MoveFirst rewinds rsEmployee to the first row
						' and no new document is started.
						If rsEmployee.EOF Then
							rsEmployee.MoveFirst()
						Else
							' When more employees remain, a new page and a new document begin, now
							' reading the next rsEmployee row.
							.pNewPage()
							.pStartDoc()
						End If
					End If

				End With
		End Select

	End Sub

End Class
