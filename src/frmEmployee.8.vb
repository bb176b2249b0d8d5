' Handles the employee form's buttons and date fields. The two mail buttons pass the work or
' private address to the operating system as a mailto URI. Clicking a date text box swaps it for a
' date picker, and the picker writes its value back in m_strDateFormat. The print button passes
' the current employee's UserCounter to the print form. The remaining handlers each only show
' another form.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Public Class frmEmployee
	Inherits System.Windows.Forms.Form

	Private Sub cmdMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMail.Click
		' An empty address ends the click here, so no process is created and no message appears.
		If Len(txtWEmail.Text) = 0 Then
			Exit Sub
		End If
		Dim proc As New System.Diagnostics.Process

		Try
			Dim address As String = txtWEmail.Text
			If Not address.StartsWith("mailto:", StringComparison.OrdinalIgnoreCase) Then address = "mailto:" & address
			proc.StartInfo.FileName = address
			proc.Start()

		Catch ex As Exception
			' Any failure to start the mail handler is shown as an information message, and the
			' click ends with nothing else changed.
			MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
			Err.Clear()
		End Try
	End Sub
	
	Private Sub cmdPrivateMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrivateMail.Click
		If Len(txtPrivEmail.Text) = 0 Then
			Exit Sub
		End If
		Dim proc As New System.Diagnostics.Process

		Try
			Dim address As String = txtPrivEmail.Text
			' Works the same way as the work-mail button but reads the private address box.
			If Not address.StartsWith("mailto:", StringComparison.OrdinalIgnoreCase) Then address = "mailto:" & address
			proc.StartInfo.FileName = address
			proc.Start()

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "")
			Err.Clear()
		End Try
	End Sub
	
	Private Sub DepartmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmDepartment.Show()
	End Sub
	
	Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmAbsent.Show()
	End Sub
	
	Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmHolidays.Show()
	End Sub
	
	Private Sub txtDateLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDateLeft.Click
		' The text box and picker share one spot on the form, so only one of them is visible at a
		' time; focusing the picker sends keyboard input to it at once.
		txtDateLeft.Visible = False
		dateLeft.Visible = True
		dateLeft.Focus()
	End Sub
	
	
	Private Sub dateLeft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateLeft.ValueChanged
		
		' The picker's date goes into the text box in m_strDateFormat.
		txtDateLeft.Text = Format(dateLeft.Value, m_strDateFormat)
		' Any value change both commits the date and restores the text box. If the user never
		' changes the value, the picker stays on screen until some other code hides it.
		dateLeft.Visible = False
		txtDateLeft.Visible = True

	End Sub
	
	Private Sub txtStarted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStarted.Click
		txtStarted.Visible = False
		dateStarted.Visible = True
		dateStarted.Focus()
		
	End Sub
	
	Private Sub dateStarted_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateStarted.ValueChanged
		' The start date is formatted the same way as the leaving date, so both boxes show one
		' date layout.
		txtStarted.Text = Format(dateStarted.Value, m_strDateFormat)
		dateStarted.Visible = False
		txtStarted.Visible = True
	End Sub

    Private Sub CompanyHolidaysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmCompanyHolidays.Show()
    End Sub

    Private Sub CompanyBranchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmCarrier.Show()
    End Sub
	
	Private Sub UserRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmUser.Show()
	End Sub
	
	Private Sub EditScreenTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmScreenText.Show()
	End Sub
	
	Private Sub SendMailToSupplierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmWriteToMe.Show()
	End Sub
	
	Private Sub HourToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmHourPlan.Show()
	End Sub
	
	Private Sub SelectNewLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmCountry.Show()
	End Sub
	
	Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmUpdate.Show()
	End Sub
	
	Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmLogInOut.Show()
	End Sub
	
	Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmUpcomingCourses.Show()
	End Sub
	
	Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmEmployeeWork.Show()
	End Sub
	
	Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmWorkCalendar.Show()
	End Sub
	
	Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		frmTimeBalance.Show()
	End Sub
	
	Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
		With frmPrintEmployee
			' Reads UserCounter from the current row of rsEmployee and passes it through CLng then
			' CStr, so the box gets whole-number text. A Null field makes CLng throw before the
			' form is shown.
			.txtUser.Text = CStr(CLng(rsEmployee.Fields("UserCounter").Value))
			.Show()
		End With
	End Sub
End Class
