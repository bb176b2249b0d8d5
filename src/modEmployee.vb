' Shared helpers and global state for the employee program: the culture's date and time patterns,
' the Windows user's domain, login and full name, date comparison and age, ADO recordset routines
' that copy one language's rows under a new language name, a picture stretch into a PictureBox,
' SHA-1 and MD5 hex digests, and the C: volume serial from WMI. The recordset routines work on the
' language database. MakeAllNewRecordset reads the module-level m_ConLanguage, which must already
' be assigned and open. IsLanguagePresent, NoRecords and MakeNewRecordset instead work on a
' recordset the caller has opened. Hash routes to one of six digest functions, and all six end in
' HexDigest.
#Region "Imports"
Imports System.IO
Imports System.Globalization
Imports ADODB
Imports ADOX
Imports System.Management
#End Region

Module modEmployee
#Region "API Declaration"
    ''' <summary>
    ''' GetUserDefaultLangID is the kernel32 export that returns the current user's language
    ''' identifier. Its low 10 bits (value And &amp;H3FF) give the primary language, which is what
    ''' the LANG_* constants below hold.
    ''' </summary>
    Public Declare Function GetUserDefaultLangID Lib "kernel32" () As Integer
    ''' <summary>
    ''' These are Win32 MessageBox style flags and button results. Flags are combined with Or; for
    ''' example, MB_YESNO Or MB_ICONQUESTION Or MB_DEFBUTTON2 = &amp;H124. IDYES or IDNO is what
    ''' comes back when the user picks Yes or No.
    ''' </summary>
    Public Const MB_YESNOCANCEL = &H3
    Public Const MB_YESNO = &H4
    Public Const MB_RETRYCANCEL = &H5
    Public Const MB_ICONQUESTION = &H20
    Public Const MB_DEFBUTTON2 = &H100
    Public Const IDYES = 6
    Public Const IDNO = 7
#End Region
#Region "Language Identifiers"
    ' Windows language identifiers for frmRegister.GetLanguage. LANG_* are the primary language
    ' IDs; SUBLANG_* are the full identifiers of those locales (sublanguage * &H400 + primary
    ' language), so they compare with the value GetUserDefaultLangID returns.
    Public Const LANG_NEUTRAL As Integer = &H0
    Public Const LANG_INVARIANT As Integer = &H7F
    Public Const LANG_ARABIC As Integer = &H1
    Public Const LANG_BULGARIAN As Integer = &H2
    Public Const LANG_CATALAN As Integer = &H3
    Public Const LANG_CHINESE As Integer = &H4
    Public Const LANG_CZECH As Integer = &H5
    Public Const LANG_DANISH As Integer = &H6
    Public Const LANG_GERMAN As Integer = &H7
    Public Const LANG_GREEK As Integer = &H8
    Public Const LANG_ENGLISH As Integer = &H9
    Public Const LANG_SPANISH As Integer = &HA
    Public Const LANG_FINNISH As Integer = &HB
    Public Const LANG_FRENCH As Integer = &HC
    Public Const LANG_HEBREW As Integer = &HD
    Public Const LANG_HUNGARIAN As Integer = &HE
    Public Const LANG_ICELANDIC As Integer = &HF
    Public Const LANG_ITALIAN As Integer = &H10
    Public Const LANG_JAPANESE As Integer = &H11
    Public Const LANG_KOREAN As Integer = &H12
    Public Const LANG_DUTCH As Integer = &H13
    Public Const LANG_NORWEGIAN As Integer = &H14
    Public Const LANG_POLISH As Integer = &H15
    Public Const LANG_PORTUGUESE As Integer = &H16
    Public Const LANG_ROMANIAN As Integer = &H18
    Public Const LANG_RUSSIAN As Integer = &H19
    Public Const LANG_CROATIAN As Integer = &H1A
    ''' <summary>
    ''' LANG_SERBIAN has the same value as LANG_CROATIAN, so a primary-language comparison cannot
    ''' tell the two apart.
    ''' </summary>
    Public Const LANG_SERBIAN As Integer = &H1A
    Public Const LANG_SLOVAK As Integer = &H1B
    Public Const LANG_ALBANIAN As Integer = &H1C
    Public Const LANG_SWEDISH As Integer = &H1D
    Public Const LANG_THAI As Integer = &H1E
    Public Const LANG_TURKISH As Integer = &H1F
    Public Const LANG_INDONESIAN As Integer = &H21
    Public Const LANG_UKRAINIAN As Integer = &H22
    Public Const LANG_BELARUSIAN As Integer = &H23
    Public Const LANG_SLOVENIAN As Integer = &H24
    Public Const LANG_ESTONIAN As Integer = &H25
    Public Const LANG_LATVIAN As Integer = &H26
    Public Const LANG_LITHUANIAN As Integer = &H27
    Public Const LANG_FARSI As Integer = &H29
    Public Const LANG_VIETNAMESE As Integer = &H2A
    Public Const LANG_BASQUE As Integer = &H2D
    Public Const LANG_AFRIKAANS As Integer = &H36
    Public Const LANG_FAEROESE As Integer = &H38
    ''' <summary>
    ''' A worked example of the layout: SUBLANG_ARABIC_IRAQ &amp;H801 is 2 * &amp;H400 + &amp;H1,
    ''' which is sublanguage 2 of LANG_ARABIC, and &amp;H801 And &amp;H3FF gives &amp;H1 back.
    ''' </summary>
    Public Const SUBLANG_ARABIC_SAUDI_ARABIA As Integer = &H401
    Public Const SUBLANG_ARABIC_IRAQ As Integer = &H801
    Public Const SUBLANG_ARABIC_EGYPT As Integer = &HC01
    Public Const SUBLANG_ARABIC_LIBYA As Integer = &H1001
    Public Const SUBLANG_ARABIC_ALGERIA As Integer = &H1401
    Public Const SUBLANG_ARABIC_MOROCCO As Integer = &H1801
    Public Const SUBLANG_ARABIC_TUNISIA As Integer = &H1C01
    Public Const SUBLANG_ARABIC_OMAN As Integer = &H2001
    Public Const SUBLANG_ARABIC_YEMEN As Integer = &H2401
    Public Const SUBLANG_ARABIC_SYRIA As Integer = &H2801
    Public Const SUBLANG_ARABIC_JORDAN As Integer = &H2C01
    Public Const SUBLANG_ARABIC_LEBANON As Integer = &H3001
    Public Const SUBLANG_ARABIC_KUWAIT As Integer = &H3401
    Public Const SUBLANG_ARABIC_UAE As Integer = &H3801
    Public Const SUBLANG_ARABIC_BAHRAIN As Integer = &H3C01
    Public Const SUBLANG_ARABIC_QATAR As Integer = &H4001
    Public Const SUBLANG_CHINESE_TRADITIONAL As Integer = &H404
    Public Const SUBLANG_CHINESE_SIMPLIFIED As Integer = &H804
    Public Const SUBLANG_CHINESE_HONGKONG As Integer = &HC04
    Public Const SUBLANG_CHINESE_SINGAPORE As Integer = &H1004
    Public Const SUBLANG_CHINESE_MACAU As Integer = &H1404
    Public Const SUBLANG_GERMAN_SWISS As Integer = &H807
    Public Const SUBLANG_GERMAN_AUSTRIAN As Integer = &HC07
    Public Const SUBLANG_GERMAN_LUXEMBOURG As Integer = &H1007
    Public Const SUBLANG_GERMAN_LIECHTENSTEIN As Integer = &H1407
    Public Const SUBLANG_ENGLISH_USA As Integer = &H409
    Public Const SUBLANG_ENGLISH_UK As Integer = &H809
    Public Const SUBLANG_ENGLISH_AUS As Integer = &HC09
    Public Const SUBLANG_ENGLISH_CAN As Integer = &H1009
    Public Const SUBLANG_ENGLISH_NZ As Integer = &H1409
    Public Const SUBLANG_ENGLISH_EIRE As Integer = &H1809
    Public Const SUBLANG_ENGLISH_SOUTH_AFRICA As Integer = &H1C09
    Public Const SUBLANG_ENGLISH_JAMAICA As Integer = &H2009
    Public Const SUBLANG_ENGLISH_CARIBBEAN As Integer = &H2409
    Public Const SUBLANG_ENGLISH_BELIZE As Integer = &H2809
    Public Const SUBLANG_ENGLISH_TRINIDAD As Integer = &H2C09
    Public Const SUBLANG_ENGLISH_ZIMBABWE As Integer = &H3009
    Public Const SUBLANG_ENGLISH_PHILIPPINES As Integer = &H3409
    Public Const SUBLANG_ENGLISH_INDIA As Integer = &H4009
    Public Const SUBLANG_SPANISH_MEXICAN As Integer = &H80A
    Public Const SUBLANG_SPANISH_MODERN As Integer = &HC0A
    Public Const SUBLANG_SPANISH_GUATEMALA As Integer = &H100A
    Public Const SUBLANG_SPANISH_COSTA_RICA As Integer = &H140A
    Public Const SUBLANG_SPANISH_PANAMA As Integer = &H180A
    Public Const SUBLANG_SPANISH_DOMINICAN_REPUBLIC As Integer = &H1C0A
    Public Const SUBLANG_SPANISH_VENEZUELA As Integer = &H200A
    Public Const SUBLANG_SPANISH_COLOMBIA As Integer = &H240A
    Public Const SUBLANG_SPANISH_PERU As Integer = &H280A
    Public Const SUBLANG_SPANISH_ARGENTINA As Integer = &H2C0A
    Public Const SUBLANG_SPANISH_ECUADOR As Integer = &H300A
    Public Const SUBLANG_SPANISH_CHILE As Integer = &H340A
    Public Const SUBLANG_SPANISH_URUGUAY As Integer = &H380A
    Public Const SUBLANG_SPANISH_PARAGUAY As Integer = &H3C0A
    Public Const SUBLANG_SPANISH_BOLIVIA As Integer = &H400A
    Public Const SUBLANG_SPANISH_EL_SALVADOR As Integer = &H440A
    Public Const SUBLANG_SPANISH_HONDURAS As Integer = &H480A
    Public Const SUBLANG_SPANISH_NICARAGUA As Integer = &H4C0A
    Public Const SUBLANG_SPANISH_PUERTO_RICO As Integer = &H500A
    Public Const SUBLANG_SPANISH_US As Integer = &H540A
    Public Const SUBLANG_FRENCH_BELGIAN As Integer = &H80C
    Public Const SUBLANG_FRENCH_CANADIAN As Integer = &HC0C
    Public Const SUBLANG_FRENCH_SWISS As Integer = &H100C
    Public Const SUBLANG_FRENCH_LUXEMBOURG As Integer = &H140C
    Public Const SUBLANG_FRENCH_MONACO As Integer = &H180C
    Public Const SUBLANG_ITALIAN_SWISS As Integer = &H810
    Public Const SUBLANG_KOREAN_JOHAB As Integer = &H812
    Public Const SUBLANG_DUTCH_BELGIAN As Integer = &H813
    Public Const SUBLANG_NORWEGIAN_BOKMAL As Integer = &H414
    Public Const SUBLANG_NORWEGIAN_NYNORSK As Integer = &H814
    Public Const SUBLANG_PORTUGUESE_BRAZILIAN As Integer = &H416
    Public Const SUBLANG_SWEDISH_FINLAND As Integer = &H81D
#End Region
#Region "Variables & Object Declaration"
    ''' <summary>
    ''' VB.NET gives every name in this list the trailing As String, so all four are String fields.
    ''' </summary>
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
        ' The pattern is read from the current culture on each call, so a culture change shows on
        ' the next call rather than being cached.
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
        ' The same rule applies as in GetShortDateFormat: the pattern follows the current culture
        ' at call time.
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
        ' Environment.UserDomainName gives the logon domain. On a computer outside a domain it
        ' gives the machine name, which GetUserName then uses as the WinNT container.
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
        ' This is the bare account name with no domain prefix, so GetUserName can append it after
        ' the domain in its WinNT path.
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
        ' The two Ifs cannot both be true, so the result stays 0 only when the values are equal to
        ' the tick. Because Date carries a time of day, two values on the same day at different
        ' times give 1 or 2, unlike IsDateBetween, which compares whole days.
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
        ' Any failing step is passed over and execution goes on, so the function still returns
        ' whatever mCount holds at that point.
        On Error Resume Next

        Dim fBirthDate As Date
        Dim fDifferenceMonth As Date

        Dim mCount As Integer
        Dim fStatus As Boolean

        fDifferenceMonth = Now
        fBirthDate = BirthDate

        ' The count starts from the raw year difference and loses one if this year's birthday has
        ' not come yet. Example: with a year difference of 24, the same month, a birth day of 15
        ' and today the 10th, fStatus is True and the age is 23. On the 15th itself the day test
        ' is False and the age stays 24.
        mCount = Year(fDifferenceMonth) - Year(fBirthDate)
        If Month(fBirthDate) = Month(fDifferenceMonth) Then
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

        ' strComputer holds the result of GetDomainName, which is the domain, or the machine name
        ' when there is no domain.
        strComputer = GetDomainName()
        strUser = GetLoginName()
        strADPath = "WinNT://" & strComputer & "/" & strUser

        Try
            oEntry = New System.DirectoryServices.DirectoryEntry(strADPath)
            ' Invoke calls the ADSI Get method on the bound object to read its FullName property,
            ' and the Object result is converted to String on return. Any failure during the
            ' lookup, such as an unknown account, ends in the Catch, which returns an empty
            ' string.
            Return oEntry.Invoke("Get", "FullName")

        Catch ex As Exception
            Return ""
        Finally
            ' The Finally block runs after the returned value has been evaluated, so the entry is
            ' closed only once FullName has been read or the failure has been caught.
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
        ' For every user table of the language database, this copies the first row whose Language
        ' is English into a new row named strNew. The ADOX Catalog bound to m_ConLanguage lists
        ' the tables, so that connection must be open first.
        Dim mCatalog As New Catalog
        Dim mTable As Table

        Dim mCommand As Command

        Dim mRowCount As Integer
        Dim mNowCount As Integer

        Dim rs1, rs2 As Recordset

        Dim strItem As Collection

        strItem = New Collection

        ' With Resume Next, a failing statement is skipped and the loop carries on. A table that
        ' cannot be opened, or that has no Language field, therefore does not stop the tables
        ' after it.
        On Error Resume Next

        mCatalog.ActiveConnection = m_ConLanguage

        For Each mTable In mCatalog.Tables
            ' Access system tables and SpellLanguage are passed by. GoTo Here jumps to the label
            ' just before Next, which moves on to the following table.
            Select Case (mTable.Name)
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

            ' rs2 is opened with a static cursor and pessimistic locking, which gives an updatable
            ' recordset with a usable RecordCount, and it receives the new row. rs1 becomes its
            ' clone, a second cursor over the same rows, so scanning rs1 does not move rs2.
            rs1 = New Recordset
            rs2 = New Recordset

            'Open recordset for collection
            rs2.Open(mTable.Name, m_ConLanguage _
                        , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            'Clone Recordset
            rs1 = rs2.Clone

            'Movelast to count records
            With rs1
                ' MoveLast then MoveFirst makes the provider reach the end, so RecordCount is
                ' exact before the loop uses it as a bound. On an empty table MoveLast fails and,
                ' under Resume Next, execution goes on.
                .MoveLast()
                .MoveFirst()
                For mNowCount = 0 To (.RecordCount - 1)
                    'Search for English Language
                    'If found , add record
                    If .Fields("Language").Value = "English" Then
                        ' Only the first English row is copied, because Exit For stops the scan; a
                        ' table with several English rows still gets one new row. A table with no
                        ' English row gets nothing.
                        rs2.AddNew()
                        ' Trim removes surrounding spaces from the new name, because
                        ' IsLanguagePresent compares names exactly.
                        rs2.Fields("Language").Value = Trim(strNew)
                        'Copy value from English
                        For mRowCount = 1 To (rs1.Fields.Count - 1)
                            ' Fields are copied by position from index 1, so field 0 of the new
                            ' row is not taken from the English row. Values are read from rs1,
                            ' which stays on the English row while rs2 sits on the pending new
                            ' row.
                            rs2.Fields(mRowCount).Value = rs1.Fields(mRowCount).Value
                        Next
                        'Update all records
                        rs2.Update()
                        Exit For
                    End If
                    .MoveNext()
                Next
            End With
            ' rs2 is closed before the next table. rs1 and rs2 are replaced with new Recordset
            ' objects on the next pass.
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
        ' This scans the caller's recordset from the first row and leaves the cursor on the
        ' matching row or past the end. An empty recordset makes MoveLast fail, which lands in the
        ' Catch and returns False, so empty input reads as "not present".
        Dim mCounter As Integer
        Try
            With rsLanguage
                .MoveLast()
                .MoveFirst()
                For mCounter = 0 To (.RecordCount - 1)
                    ' The comparison is an exact match after CStr, so surrounding spaces count.
                    ' MakeNewRecordset trims the names it writes for this reason.
                    If CStr(.Fields("Language").Value) = strLanguage Then
                        Return True
                    End If
                    .MoveNext()
                Next
            End With
            Return False
        Catch ex As Exception
            ' Err.Clear resets the legacy Err object. The caller sees only False, whether the
            ' language was absent or the scan failed.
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
        ' Each failing statement is passed over. A Nothing source therefore leaves a blank bitmap
        ' of the box's size in picDest. A zero width or height leaves picDest with no image,
        ' because newBmp stays Nothing.
        On Error Resume Next

        Dim Bmp As Bitmap = picSrc
        ' The new bitmap takes the PictureBox's current size, so the picture fits the control as
        ' it is now. A later resize does not rescale it.
        Dim newBmp As Bitmap = New Bitmap(picDest.Width, picDest.Height)

        Dim g As Graphics = Graphics.FromImage(newBmp)

        ' DrawImage scales the source to the destination rectangle without keeping its aspect
        ' ratio. That rectangle is one pixel wider and taller than the bitmap, and the extra is
        ' clipped; for example, a 200 by 100 box is drawn into 201 by 101.
        g.DrawImage(Bmp, 0, 0, newBmp.Width + 1, newBmp.Height + 1)

        picDest.Image = newBmp

    End Sub

    '********************************************************
    'Purpose: Does an open recordset hold no rows?
    '
    'Inputs:  rs = Recordset
    '
    'Returns: True when rs is open and empty, so a failed MoveFirst only means 'no records'
    '********************************************************
    Public Function NoRecords(ByVal rs As Recordset) As Boolean
        ' A closed recordset gives False, and so does an open one with a current row. BOF and EOF
        ' are both True only when an open recordset has no rows, which is the case where MoveFirst
        ' and MoveLast fail in the routines here.
        Return rs.State <> ObjectStateEnum.adStateClosed AndAlso rs.BOF AndAlso rs.EOF
    End Function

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
        ' This does the same copy as MakeAllNewRecordset, but for one recordset the caller opened,
        ' and that recordset must allow AddNew and Update. The clone is scanned while rs receives
        ' the new row, and after Update rs sits on the new row.
        Try
            Dim mRowCount As Integer
            Dim mNowCount As Integer
            Dim rs1 As Recordset = New Recordset

            'Clone Recordset
            rs1 = rs.Clone

            'Movelast to count records
            With rs1
                ' MoveLast and MoveFirst settle RecordCount before the loop. On an empty rs,
                ' MoveLast fails and the Catch shows the message box.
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
                            ' Field 0 is skipped by starting at 1, as in MakeAllNewRecordset. The
                            ' values come from the clone's current row, which is the matching
                            ' old-language row.
                            rs.Fields(mRowCount).Value = rs1.Fields(mRowCount).Value
                        Next

                        'Update all records
                        rs.Update()
                        ' Exit Sub after the first match means only one row is added, even if
                        ' strOldLanguage occurs several times. If there is no match, rs is left
                        ' unchanged and no message is shown.
                        Exit Sub
                    End If
                    .MoveNext()
                Next
            End With
        Catch ex As Exception
            ' Any error, such as a read-only recordset, is shown to the user in a message box and
            ' then swallowed. The caller gets no sign that the copy failed.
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
        ' All three names take the trailing As Long, so each formatted yyyyMMdd string is
        ' converted to a number on assignment.
        Dim ltvDateCheck, ltvDateFrom, ltvDateTo As Long
        Try
            ' With the digits in year, month, day order, numeric order matches calendar order, and
            ' the time of day is dropped. Both ends are therefore inclusive whole days, so a
            ' DateCheck late on the DateTo day still counts. If DateFrom is after DateTo, no date
            ' passes.
            ltvDateCheck = Format(DateCheck, "yyyyMMdd")
            ltvDateFrom = Format(DateFrom, "yyyyMMdd")
            ltvDateTo = Format(DateTo, "yyyyMMdd")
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

    ''' <summary>
    ''' ht is set to htSHA1AA1 on every call, so Hash always returns the upper-case hex SHA-1 of the
    ''' text's UTF-8 bytes. Setting ht to another member switches the digest.
    ''' </summary>
    Public Function Hash(ByRef strHashThis As String) As String
        Dim ht As THastType = THastType.htSHA1AA1
        Select Case ht
            Case THastType.htSHA1AA1 : Return SHA1AA1Hash(strHashThis)
            Case THastType.htSHA1AA2 : Return SHA1AA2Hash(strHashThis)
            Case THastType.htMD5AA1 : Return MD5AA1Hash(strHashThis)
            Case THastType.htMD5AA2 : Return MD5AA2Hash(strHashThis)
            Case THastType.htMD5AB1 : Return MD5AB1Hash(strHashThis)
            Case THastType.htMD5AB2 : Return MD5AB2Hash(strHashThis)
            ' Case Else is reached only for a value outside the six members, and it falls back to
            ' the same digest as htSHA1AA1.
            Case Else : Return SHA1AA1Hash(strHashThis)
        End Select

    End Function

    '********************************************************
    'Purpose: SHA-1 / MD5 digests for Hash
    '
    'Inputs:  strHashThis = Text to hash
    '
    'Returns: The digest as hex text. A = the text's UTF-8 bytes,
    '         B = its UTF-16 bytes; 1 = upper-case hex, 2 = lower-case hex.
    '********************************************************
    Public Function SHA1AA1Hash(ByVal strHashThis As String) As String
        ' SHA-1 yields 20 bytes, so its hex text is 40 characters long. The MD5 variants yield 16
        ' bytes, which is 32 characters.
        Return HexDigest(System.Security.Cryptography.SHA1.Create(), System.Text.Encoding.UTF8.GetBytes(strHashThis), True)
    End Function

    Public Function SHA1AA2Hash(ByVal strHashThis As String) As String
        Return HexDigest(System.Security.Cryptography.SHA1.Create(), System.Text.Encoding.UTF8.GetBytes(strHashThis), False)
    End Function

    Public Function MD5AA1Hash(ByVal strHashThis As String) As String
        Return HexDigest(System.Security.Cryptography.MD5.Create(), System.Text.Encoding.UTF8.GetBytes(strHashThis), True)
    End Function

    Public Function MD5AA2Hash(ByVal strHashThis As String) As String
        Return HexDigest(System.Security.Cryptography.MD5.Create(), System.Text.Encoding.UTF8.GetBytes(strHashThis), False)
    End Function

    Public Function MD5AB1Hash(ByVal strHashThis As String) As String
        ' UTF-16 uses two bytes per character here, so the AB digests differ from the AA ones for
        ' the same text, even for plain ASCII input.
        Return HexDigest(System.Security.Cryptography.MD5.Create(), System.Text.Encoding.Unicode.GetBytes(strHashThis), True)
    End Function

    Public Function MD5AB2Hash(ByVal strHashThis As String) As String
        Return HexDigest(System.Security.Cryptography.MD5.Create(), System.Text.Encoding.Unicode.GetBytes(strHashThis), False)
    End Function

    ''' <summary>
    ''' HexDigest disposes oHash after computing the digest, so each caller passes in a fresh
    ''' algorithm instance.
    ''' </summary>
    Private Function HexDigest(ByVal oHash As System.Security.Cryptography.HashAlgorithm, ByVal bytData() As Byte, ByVal boolUpper As Boolean) As String
        Dim strHex As String = ""
        For Each bytOne As Byte In oHash.ComputeHash(bytData)
            ' Each byte becomes exactly two hex digits, with a leading zero where needed; for
            ' example, byte 10 gives 0A with X2 or 0a with x2.
            strHex = strHex & bytOne.ToString(If(boolUpper, "X2", "x2"))
        Next
        oHash.Dispose()
        Return strHex
    End Function

    '********************************************************
    'Purpose: To Get Hard disk serial No
    '
    'Inputs:  Drive Name
    '
    'Returns:Serial NO
    '********************************************************
    Public Function GetHDSerial(Optional ByVal strDrive As String = "C:\") As String
        ' The WMI object path names drive C: directly. The result is the logical volume's serial
        ' number as WMI reports it, not a hardware serial of the disk. A WMI failure raises an
        ' exception to the caller, since nothing here catches it.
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

    ''' <summary>
    ''' The connections are declared here but not opened. MakeAllNewRecordset uses m_ConLanguage
    ''' directly, so it must be assigned an open connection before that routine runs.
    ''' </summary>
    Public m_ConLanguage As ADODB.Connection
    Public m_ConEmployee As ADODB.Connection
    Public m_ConRecruiter As ADODB.Connection

End Module
