' Holds part of the frmEmployee form's state as fields only: two date pickers, a SQL text buffer,
' a first-record flag, a byte array, memory stream and bitmap for a picture, and ADODB recordsets
' grouped into records and tables.
Imports Microsoft.Office.Interop
Imports System.IO
Imports ADODB
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets class methods bind to these pickers' events through Handles clauses, and
    ''' Friend opens them to the whole assembly.
    ''' </summary>
    Friend WithEvents dateLeft As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateStarted As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Dim at class level makes each of these fields Private to the form.
    ''' </summary>
    Dim strSql As String
    Dim boolFirst As Boolean          'is cursor in first record ?
    Dim abBytes() As Byte                   'dim a byte array
    Dim memStream As MemoryStream   'dim a memory stream
    ''' <summary>
    ''' A Bitmap built from a stream needs that stream open for the bitmap's whole life.
    ''' </summary>
    Dim curPicture As Bitmap        'the picture object we will view

    'sql records
    Dim rsEmployee As ADODB.Recordset
    ''' <summary>
    ''' Each recordset stays Nothing until assigned, so it must be opened before use.
    ''' </summary>
    Dim rsBank As ADODB.Recordset
    Dim rsMedical As ADODB.Recordset
    Dim rsHoliday As ADODB.Recordset
    Dim rsAbsent As ADODB.Recordset
    Dim rsCompanyHoliday As ADODB.Recordset
    Dim rsBenefit As ADODB.Recordset
    Dim rsGrievance As ADODB.Recordset
    Dim rsJobHistory As ADODB.Recordset
    Dim rsEmployeeLogInOut As ADODB.Recordset
    Dim rsHourPlan As ADODB.Recordset
    Dim rsEducation As ADODB.Recordset
    Dim rsCourses As ADODB.Recordset
    Dim rsCourseEvaluationKey As ADODB.Recordset
    Dim rsUser As ADODB.Recordset
    Dim rsUserRec As ADODB.Recordset
    Dim rsMyRec As ADODB.Recordset
    'tables
    Dim rsuRelation As ADODB.Recordset
    Dim rsuMatStat As ADODB.Recordset
    Dim rsCountry As ADODB.Recordset
    Dim rsUnion As ADODB.Recordset
    Dim rsuTitle As ADODB.Recordset
    Dim rsDepartment As ADODB.Recordset
    Dim rsCarrier As ADODB.Recordset
    Dim rsEmploymentTyp As ADODB.Recordset
    Dim rsuLeaving As ADODB.Recordset
    Dim rsuPeriods As ADODB.Recordset
    Dim rsuHoliday As ADODB.Recordset
    Dim rsWageCodes As ADODB.Recordset
    Dim rsLanguage As ADODB.Recordset
    Dim rsLanguage2 As ADODB.Recordset
End Class
