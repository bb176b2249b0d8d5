' Routes each page raised by the print document to the print routine that intPrintNo selects,
' after handing the page's event arguments to cPrint.
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Security

Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    Private Sub mPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles mPD.PrintPage
        ' Set before the Select so cPrint holds this page's arguments whenever any routine below
        ' runs.
        cPrint.PrintPage = e
        ' Any value not listed, including 0, prints nothing on this page.
        Select Case intPrintNo
            Case 1, 6
                PrintSelectedEmployee()
            Case 2
                PrintBenefits()
            Case 3
                PrintHistory()
            Case 4
                PrintCourse()
            Case 5
                PrintEducation()
            Case 7
                PrintNextOfKind()
            Case 8
                PrintPhoneBook()
        End Select
    End Sub

End Class
