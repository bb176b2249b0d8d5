#Region "Imports"
Imports System.IO
Imports System.Globalization
Imports ADODB
Imports ADOX
Imports System.Management
#End Region

Module modEmployee
#Region "API Declaration"
    Public Declare Function GetUserDefaultLangID Lib "kernel32" () As Integer
    ''' <summary>
    ''' Values match the Win32 MessageBox flags and return codes. Flags combine with Or, e.g.
    ''' MB_YESNO Or MB_ICONQUESTION = &amp;H24.
    ''' </summary>
    Public Const MB_YESNOCANCEL = &H3
    Public Const MB_YESNO = &H4
    Public Const MB_RETRYCANCEL = &H5
    Public Const MB_ICONQUESTION = &H20
    Public Const MB_DEFBUTTON2 = &H100
    Public Const IDYES = 6
    Public Const IDNO = 7
#End Region
#Region "Variables & Object Declaration"
    Public m_strDateFormat, m_strTimeFormat, m_Path, m_FileExt As String
#End Region

    '********************************************************
    'Purpose: Get Date Format
    '
    'Inputs:  None
    '
    'Returns: Date format
    '********************************************************
    Public Function GetShortDateFormat() As String
        ' Follows the user's regional settings, so the pattern differs between machines, e.g.
        ' M/d/yyyy under en-US.
        Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    End Function


    '********************************************************
    'Purpose: Get Time Format
    '
    'Inputs:  None
    '
    'Returns: Time Format
    '********************************************************
    Public Function GetShortTimeFormat() As String
        Return CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
    End Function

    '********************************************************
    'Purpose: Get Domain Name
    '
    'Inputs:  None
    '
    'Returns: Windows Domain Name
    '********************************************************
    Public Function GetDomainName() As String
        Dim strDomain As String
        strDomain = System.Environment.UserDomainName
        Return strDomain
    End Function

    '********************************************************
    'Purpose: Get Login Name
    '
    'Inputs:  None
    '
    'Returns: Windows LogIn name
    '********************************************************
    Public Function GetLoginName() As String
        Dim strLogInName As String
        strLogInName = System.Environment.UserName
        Return strLogInName

    End Function

    '********************************************************
    'Purpose: Compare dates
    '
    'Inputs:  Date1 = Most Recent Date
    '         Date2 = Latest Date
    'Returns: 0 - Date1 = Date2
    '         1 - Date1 > Date2
    '         2 - Date1 < Date2
    '********************************************************
    Public Function compareDates(ByVal Date1 As Date, ByVal Date2 As Date) As Integer
        ' Compares the full Date with its time, so two values on the same day at different times
        ' give 1 or 2, not 0.
        compareDates = 0
        If Date1 > Date2 Then compareDates = 1
        If Date1 < Date2 Then compareDates = 2
    End Function

    '********************************************************
    'Purpose: To Get the Age in Query
    '
    'Inputs:  None
    '
    'Returns: Age
    '********************************************************
    Public Function Age(ByVal BirthDate As Date) As Integer
        On Error Resume Next

        Dim fBirthDate As Date
        Dim fDifferenceMonth As Date

        Dim mCount As Integer
        Dim fStatus As Boolean

        fDifferenceMonth = Now
        fBirthDate = BirthDate

        ' Whole years since birth, less one if this year's birthday is still ahead. Born 15 Mar
        ' 1990, run on 10 Mar 2024: 2024 - 1990 = 34, same month and 15 > 10, so the age is 33.
        mCount = Year(fDifferenceMonth) - Year(fBirthDate)
        If Month(fBirthDate) = Month(fDifferenceMonth) Then
            ' A 29 Feb birthday counts as not yet reached on 28 Feb of a common year, so the age
            ' goes up on 1 Mar.
            fStatus = DateAndTime.Day(fBirthDate) > DateAndTime.Day(fDifferenceMonth)
        ElseIf Month(fBirthDate) > Month(fDifferenceMonth) Then
            fStatus = True
        End If
        If fStatus = True Then mCount = mCount - 1

        Return mCount
    End Function

    '********************************************************
    'Purpose: Get the User name
    '
    'Inputs:  None
    '
    'Returns: Return WindowLoginName
    '********************************************************
    Public Function GetUserName() As String
        Dim oEntry As System.DirectoryServices.DirectoryEntry
        Dim strUser, strComputer, strADPath As String

        strComputer = GetDomainName()
        strUser = GetLoginName()
        strADPath = "WinNT://" & strComputer & "/" & strUser

        Try
            oEntry = New System.DirectoryServices.DirectoryEntry(strADPath)
            Return oEntry.Invoke("Get", "FullName")

        Catch ex As Exception
            ' Callers get an empty string, not an error, when the lookup fails.
            Return ""
        Finally
            oEntry.Close()
            oEntry.Dispose()
        End Try

    End Function

    '********************************************************
    'Purpose: Create new recordset with new field
    '
    'Inputs:  strNew = Name of Field to be added
    '
    'Returns: Adds a new field item in the recordset
    '********************************************************
    Public Sub MakeAllNewRecordset(ByVal strNew)
        Dim mCatalog As New Catalog
        Dim mTable As Table

        Dim mCommand As Command

        Dim mRowCount As Integer
        Dim mNowCount As Integer

        Dim rs1, rs2 As Recordset

        Dim strItem As Collection

        strItem = New Collection

        ' An error on one table does not stop the loop. Execution goes on at the next statement,
        ' so a table can end up without its new row and no message is shown.
        On Error Resume Next

        ' m_ConLanguage must already be open on the language database before this is called.
        mCatalog.ActiveConnection = m_ConLanguage

        For Each mTable In mCatalog.Tables
            Select Case (mTable.Name)
                ' Access system tables and SpellLanguage are passed over. The jump to Here goes
                ' straight to the next table.
                Case "MSysAccessObjects" : GoTo Here
                Case "MSysNavPaneGroupCategories" : GoTo Here
                Case "MSysNavPaneGroups" : GoTo Here
                Case "MSysNavPaneGroupToObjects" : GoTo Here
                Case "MSysNavPaneObjectIDs" : GoTo Here
                Case "MSysAccessXML" : GoTo Here
                Case "MSysObjects" : GoTo Here
                Case "MSysQueries" : GoTo Here
                Case "MSysRelationships" : GoTo Here
                Case "MSysAccessStorage" : GoTo Here
                Case "MSysACEs" : GoTo Here
                Case "SpellLanguage" : GoTo Here
            End Select

            rs1 = New Recordset
            rs2 = New Recordset

            'Open recordset for collection
            rs2.Open(mTable.Name, m_ConLanguage _
                        , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            'Clone Recordset
            rs1 = rs2.Clone

            'Movelast to count records
            With rs1
                ' MoveLast then MoveFirst makes RecordCount exact for the loop and rewinds to the
                ' first row.
                .MoveLast()
                .MoveFirst()
                For mNowCount = 0 To (.RecordCount - 1)
                    'Search for English Language
                    'If found , add record
                    If .Fields("Language").Value = "English" Then
                        rs2.AddNew()
                        rs2.Fields("Language").Value = Trim(strNew)
                        'Copy value from English
                        For mRowCount = 1 To (rs1.Fields.Count - 1)
                            rs2.Fields(mRowCount).Value = rs1.Fields(mRowCount).Value
                        Next
                        'Update all records
                        rs2.Update()
                        Exit For
                    End If
                    .MoveNext()
                Next
            End With
            rs2.Close()
Here:
        Next
    End Sub

    '********************************************************
    'Purpose: Check if language is present
    '
    'Inputs:  rsLanguage = Recordset of Language
    '         strLanguage = Language Name
    '
    'Returns: True = Language is Present
    '         False = Language is Not Present
    '********************************************************
    Public Function IsLanguagePresent(ByVal rsLanguage As Recordset, ByVal strLanguage As String) As Boolean
        Dim mCounter As Integer
        Try
            With rsLanguage
                ' An empty recordset raises here, and the Catch turns that into False. The
                ' caller's recordset is left on the matching row or past the last row.
                .MoveLast()
                .MoveFirst()
                For mCounter = 0 To (.RecordCount - 1)
                    ' CStr fails on a Null Language value. The Catch then returns False even if a
                    ' later row matches.
                    If CStr(.Fields("Language").Value) = strLanguage Then
                        Return True
                    End If
                    .MoveNext()
                Next
            End With
            Return False
        Catch ex As Exception
            Err.Clear()
            Return False
        End Try
    End Function


    '********************************************************
    'Purpose: Procedure to strecthed picture
    '
    'Inputs:  picScr = Picture Source
    '         picDest = Picture Destination
    '
    'Returns: Picture
    '********************************************************
    Public Sub StretchSourcePictureFromPicture(ByVal picSrc As Bitmap, ByVal picDest As PictureBox)
        On Error Resume Next

        Dim Bmp As Bitmap = picSrc
        Dim newBmp As Bitmap = New Bitmap(picDest.Width, picDest.Height)

        Dim g As Graphics = Graphics.FromImage(newBmp)

        ' Draws one pixel past the right and bottom edges, and the excess outside newBmp is
        ' clipped. The source is scaled to fill the box without keeping its aspect ratio.
        g.DrawImage(Bmp, 0, 0, newBmp.Width + 1, newBmp.Height + 1)

        picDest.Image = newBmp

    End Sub

    '********************************************************
    'Purpose: Procedure to create new recordset
    '
    'Inputs:  rs = Recordset
    '         strOldLanguage = Language Name that will be copy to new language
    '         strNewLanguage = New Language
    '
    'Returns:
    '********************************************************
    Public Sub MakeNewRecordset(ByVal rs As Recordset, ByVal strOldLanguage As String, ByVal strNewLanguage As String)
        Try
            Dim mRowCount As Integer
            Dim mNowCount As Integer
            Dim rs1 As Recordset = New Recordset

            'Clone Recordset
            rs1 = rs.Clone

            'Movelast to count records
            With rs1
                .MoveLast()
                .MoveFirst()
                For mNowCount = 0 To (.RecordCount - 1)
                    'Search for the old Language
                    'If found , add record
                    If .Fields("Language").Value = strOldLanguage Then
                        rs.AddNew()
                        rs.Fields("Language").Value = Trim(strNewLanguage)

                        'Copy value from the old Language
                        For mRowCount = 1 To (rs1.Fields.Count - 1)
                            rs.Fields(mRowCount).Value = rs1.Fields(mRowCount).Value
                        Next

                        'Update all records
                        rs.Update()
                        Exit Sub
                    End If
                    .MoveNext()
                Next
            End With
        Catch ex As Exception
            ' Errors are only shown to the user; the caller cannot tell that no row was added.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "New Recordset")
            Err.Clear()
        End Try
    End Sub
    '********************************************************
    'Purpose: To check if a date is between a range
    '
    'Inputs:  Date
    '
    'Returns: True = If date is between the range
    '         False = If date is not between the range
    '********************************************************
    Public Function IsDateBetween(ByVal DateCheck As Date, ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean
        Dim ltvDateCheck, ltvDateFrom, ltvDateTo As Long
        Try
            ' The yyyyMMdd text read as a number keeps date order, e.g. 15 Mar 2024 becomes
            ' 20240315. Time of day is dropped, so a check date late on DateTo still counts.
            ltvDateCheck = Format(DateCheck, "yyyyMMdd")
            ltvDateFrom = Format(DateFrom, "yyyyMMdd")
            ltvDateTo = Format(DateTo, "yyyyMMdd")
            ' Both ends are inclusive. If DateFrom is after DateTo, no date can pass and the
            ' result is False.
            If ltvDateCheck >= ltvDateFrom AndAlso ltvDateCheck <= ltvDateTo Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Err.Clear()
            Return False
        End Try
    End Function

    '********************************************************
    'Purpose: To hash Code 
    'http://www.developerfusion.com/show/6862/8/
    'Inputs:  Data
    '
    'Returns: Hashing Code 
    '********************************************************
    Public Enum THastType
        htSHA1AA1 = 0
        htSHA1AA2 = 1
        htMD5AA1 = 2
        htMD5AA2 = 3
        htMD5AB1 = 4
        htMD5AB2 = 5
    End Enum

    Public Function Hash(ByRef strHashThis As String) As String
        ' ht is fixed, so every call uses SHA1AA1Hash. Changing it changes every result, and
        ' values hashed before would no longer match.
        Dim ht As THastType = THastType.htSHA1AA1
        Select Case ht
            Case THastType.htSHA1AA1 : Return SHA1AA1Hash(strHashThis)
            Case THastType.htSHA1AA2 : Return SHA1AA2Hash(strHashThis)
            Case THastType.htMD5AA1 : Return MD5AA1Hash(strHashThis)
            Case THastType.htMD5AA2 : Return MD5AA2Hash(strHashThis)
            Case THastType.htMD5AB1 : Return MD5AB1Hash(strHashThis)
            Case THastType.htMD5AB2 : Return MD5AB2Hash(strHashThis)
            Case Else : Return SHA1AA1Hash(strHashThis)
        End Select

    End Function
    '********************************************************
    'Purpose: To Get Hard disk serial No
    '
    'Inputs:  Drive Name
    '
    'Returns:Serial NO
    '********************************************************
    Public Function GetHDSerial(Optional ByVal strDrive As String = "C:\") As String
        Dim oDisk As New ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
        Dim oPD As PropertyData = oDisk.Properties("VolumeSerialNumber")
        Return oPD.Value.ToString
    End Function

    Public m_myStm As ADODB.Stream
    ' Variables and Objects for Database Connection & Parameter
    Public m_ProgramInvalid As Boolean
    Public m_boolValid, m_FirstTimeUsed, m_TrialEnd As Boolean
    Public m_boolAcepted As Boolean
    Public m_wdApp As Microsoft.Office.Interop.Word.Application

    Public m_strPhone As String, m_intSecurity As Integer
    Public m_strMailAddress As String

    Public m_strUser As String, m_lngUser As Long

    Public m_ConLanguage As ADODB.Connection
    Public m_ConEmployee As ADODB.Connection
    Public m_ConRecruiter As ADODB.Connection

End Module
