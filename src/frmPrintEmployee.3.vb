Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Security.Permissions

Partial Public Class frmPrintEmployee
	Inherits System.Windows.Forms.Form
	
	Dim rsCarrier As ADODB.Recordset
	
	''' <summary>
	''' Needs rsEmployee on a current record.
	''' </summary>
	Private Function SelectCarrier() As Boolean
		
		'Setup the error trap in case bad data is found.
		On Error GoTo ErrorHandler
		
		'Close Recordset, if it is open.
		If rsCarrier.State Then rsCarrier.Close()
		
		'Build SQL statement to get Carrier info.
		'LineCounter is numeric.
		strSql = "SELECT * FROM Carrier WHERE CLng(LineCounter) ="
		' Location holds the carrier number; Null or non-numeric values make CLng fail, returning
		' False.
		strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("Location").Value)) & """"
		
		'Open Carrier table
		rsCarrier.Open(strSql, System.Reflection.Missing.Value, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
		' Errors when nothing matches, so no carrier also returns False.
		rsCarrier.MoveFirst()
		
		'Return True if code has run all the way through.
		SelectCarrier = True
		' Stops the success path falling into the handler.
		Exit Function
		
		'Handle Error here.
ErrorHandler: 
		
		' Failure reaches the caller only as False.
		Err.Clear()
		
		'Return False if code failed to finish.
		SelectCarrier = False
		
	End Function
	
	
	Private Function SelectDepartment() As Boolean
		
		'Setup the error trap in case bad data is found.
		On Error GoTo ErrorHandler
		
		'Close Recordset, if it is open.
		If rsDepartment.State Then rsDepartment.Close()
		
		'Build SQL statement to get Department info.
		'DepartmentNumber is numeric.
		strSql = "SELECT * FROM Department WHERE CLng(DepartmentNumber) ="
		strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("Department").Value)) & """"
		
		'Open Department table
		rsDepartment.Open(strSql, System.Reflection.Missing.Value, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
		' No matching department errors here, returning False.
		rsDepartment.MoveFirst()
		
		'Return True if code has run all the way through.
		SelectDepartment = True
		Exit Function
		
		'Handle Error here.
ErrorHandler: 
		
		Err.Clear()
		
		'Return False if code failed to finish.
		SelectDepartment = False
		
	End Function
End Class
