Option Explicit On

''' <summary>
''' Registration form. On load it opens three recordsets and shows the days since install and a
''' software code derived from the C: volume serial. The user can then enter a liberation key,
''' request one through frmRegistration, or close in trial mode. Each registration result, and the
''' trial-end case, is mailed to the supplier address.
''' </summary>
Public Class frmRegister
    ''' <summary>
    ''' Holds the per-language caption rows for this form. ReadText leaves the cursor on the
    ''' matching row, so cmdRegister_Click reads Msg1 and Msg2 from that same row.
    ''' </summary>
    Private rsLanguage As ADODB.Recordset
    ''' <summary>
    ''' Owner record. Its current row supplies the name and address fields and receives the
    ''' registration data when the key matches.
    ''' </summary>
    Private rsMyrecord As ADODB.Recordset
    ''' <summary>
    ''' Supplies the SMTP server and the single address used as both sender and recipient in
    ''' SendSilentMail.
    ''' </summary>
    Private rsSupplier As ADODB.Recordset
    ''' <summary>
    ''' Whole calendar days since DateInstalled, set in Me_Activate and quoted in the failure mail.
    ''' </summary>
    Private intDays As Integer
    Private strText As String
    Private boolFirst As Boolean
    Private boolSendMail As Boolean

    ''' <summary>
    ''' Fills frmRegistration with the OS name, disk serial, this form's software code and today's
    ''' date, then shows it. Show is modeless, so the address fields are filled right after the form
    ''' appears. Those fields are copied only when Company is not a database null; otherwise they
    ''' stay as they were.
    ''' </summary>
    Private Sub cmdSendAplication_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSendAplication.Click
        With frmRegistration
            .txtOS.Text = FindWindows()
            .txtSerial.Text = GetHDSerial("C:\")
            .txtCode.Text = txtSoftwareCode.Text
            .txtDate.Text = Format(Now, m_strDateFormat)
            .Show()
            If Not IsDBNull(rsMyrecord.Fields("Company").Value) Then
                .txtFirstName.Text = rsMyrecord.Fields("Company").Value & ""
                .txtAddress1.Text = rsMyrecord.Fields("Adress1").Value & ""
                .txtAddress2.Text = rsMyrecord.Fields("Adress2").Value & ""
                .txtZip.Text = rsMyrecord.Fields("Zip").Value & ""
                .txtTown.Text = rsMyrecord.Fields("Town").Value & ""
                .txtCounty.Text = rsMyrecord.Fields("County").Value & ""
                .txtCountry.Text = rsMyrecord.Fields("Country").Value & ""
                .txtMail.Text = rsMyrecord.Fields("E-MailAdress").Value & ""
            End If
        End With

    End Sub
    ''' <summary>
    ''' Maps the major.minor pair from Environment.OSVersion to a name by checking each known pair
    ''' in turn. For example, 5.1 returns the XP name and 6.1 returns the Windows 7 name. Any pair
    ''' not listed, such as 6.2 or 10.0, falls through to "Unknown System".
    ''' </summary>
    Private Function FindWindows() As String
        Dim iOSVersionMajor As Integer
        Dim iOSVersionMinor As Integer

        ' Read the major & minor version numbers of the OS.
        iOSVersionMajor = System.Environment.OSVersion.Version.Major
        iOSVersionMinor = System.Environment.OSVersion.Version.Minor

        ' Windows NT (incl. original Windows NT, W2000, XP, XP64, W2003)
        If iOSVersionMajor = 4 And iOSVersionMinor = 0 Then
            Return "Microsoft Windows NT"
        End If
        If iOSVersionMajor = 5 And iOSVersionMinor = 0 Then
            Return "Microsoft Windows 2000"
        End If
        If iOSVersionMajor = 5 And iOSVersionMinor = 1 Then
            Return "Microsoft Windows XP"
        End If
        If iOSVersionMajor = 5 And iOSVersionMinor = 2 Then
            Return "Microsoft Server 2003"
        End If
        If iOSVersionMajor = 6 And iOSVersionMinor = 0 Then
            Return "Microsoft Windows Vista"
        End If
        If iOSVersionMajor = 6 And iOSVersionMinor = 1 Then
            Return "Microsoft Windows 7"
        End If

        Return "Unknown System"
    End Function
    ''' <summary>
    ''' On a mismatch it shows Msg1, mails the failure and marks the program invalid. On a match it
    ''' shows Msg2, stores the date, code, trimmed key and disk serial in the owner row, mails the
    ''' activation, enables the main toolbar and closes the form. Any exception is shown and the
    ''' form closes, and FormClosing then ends the program if m_ProgramInvalid is still True.
    ''' </summary>
    Private Sub cmdRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        Try
            If Not MatchRegistration() Then
                MsgBox(rsLanguage.Fields("Msg1").Value)
                strText = rsMyrecord.Fields("FirstName").Value & "" & " " & rsMyrecord.Fields("LastName").Value & "" & "(" & GetUserName() & ")" & vbNewLine & _
                "Disk Serial No.: " & GetHDSerial("C:\") & vbNewLine & _
                "Software Code: " & Me.txtSoftwareCode.Text & vbNewLine & _
                "Liberation Key used: " & txtLiberationKey.Text & vbNewLine & _
                "User have now used the MasterEmp_Net program " & intDays & " days" & vbNewLine & _
                "- failed to register!"
                SendSilentMail(strText)
                boolSendMail = False
                ' The form stays open so the user can try another key, but closing it now ends the
                ' whole program through FormClosing.
                m_ProgramInvalid = True
            Else
                MsgBox(rsLanguage.Fields("Msg2").Value)
                With rsMyrecord
                    .Fields("DateRegister").Value = Format(Now, m_strDateFormat)
                    .Fields("SoftwareCode").Value = Me.txtSoftwareCode.Text
                    .Fields("RegistrationKey").Value = Trim$(txtLiberationKey.Text)
                    .Fields("HardDiskSerial").Value = GetHDSerial("C:\")
                    ' The row is saved before the mail goes out. A mail failure is swallowed
                    ' inside SendSilentMail, so it cannot undo the registration.
                    .Update()
                End With
                ' Clearing the flag lets FormClosing close the recordsets without ending the
                ' program.
                m_ProgramInvalid = False
                boolSendMail = False
                strText = "User have now activated the MasterEmp_Net program" & vbNewLine & _
                           "Owner: " & rsMyrecord.Fields("FirstName").Value & "" & " " & rsMyrecord.Fields("LastName").Value & vbNewLine & _
                           "Language: " & Me.GetLanguage(GetUserDefaultLangID) & vbNewLine & _
                           "Disk Serial No.: " & GetHDSerial("C:\") & vbNewLine & _
                           "Liberation key used: " & txtLiberationKey.Text & vbNewLine & _
                           "Software Code: " & Me.txtSoftwareCode.Text
                SendSilentMail(strText)
                MDIEmployee.ToolStrip.Enabled = True
                ' Closing raises FormClosing, which closes all three recordsets.
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a plain-text MailMessage and sends it through an SmtpClient on the server named in
    ''' the Supplier row. Both From and To come from SupplierEmailSysResponse. Any failure is shown
    ''' in a message box and not rethrown, so callers carry on whether or not the mail was sent.
    ''' Such failures include a null field, where CStr of DBNull throws, or a bad address or an
    ''' unreachable server.
    ''' </summary>
    Private Sub SendSilentMail(ByVal strText As String)
        Try
            'Arguments: SomeText
            Dim mailFrom As String
            Dim mailTo As String
            mailTo = CStr(rsSupplier.Fields("SupplierEmailSysResponse").Value)
            Dim mailSubject As String = "MasterEmp_Net Usage/Registration"
            Dim mailBody As String = strText
            Dim mailServer As String = CStr(rsSupplier.Fields("SupplierSMTPServer").Value)

            mailFrom = CStr(rsSupplier.Fields("SupplierEmailSysResponse").Value)

            Dim mailmsg As New System.Net.Mail.MailMessage()

            With mailmsg
                .From = New System.Net.Mail.MailAddress(mailFrom)
                .To.Add(New System.Net.Mail.MailAddress(mailTo))
                .Subject = mailSubject
                .Body = mailBody
                .IsBodyHtml = False
                .Priority = System.Net.Mail.MailPriority.Normal
            End With

            Dim mailer As New System.Net.Mail.SmtpClient(mailServer)
            mailer.Send(mailmsg)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")

        End Try

    End Sub
    ''' <summary>
    ''' The expected key is the first 16 characters of Hash applied to the software code plus a
    ''' fixed suffix; if Hash returns fewer, Strings.Left keeps the whole string. Both sides are
    ''' trimmed before comparing, so a key typed with stray leading or trailing spaces still
    ''' matches. Because the software code comes from the disk serial, a key only matches on the
    ''' disk it was issued for.
    ''' </summary>
    Private Function MatchRegistration() As Boolean
        Dim strBeta As String = ""
        ' Create Major Liberation key
        strBeta = Strings.Left(Hash(Me.txtSoftwareCode.Text & "MasterEmp_Net"), 16)
        ' Test license
        If Trim(strBeta) = Trim(txtLiberationKey.Text) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Called from frmRegister_Load after the recordsets are open, so ReadText and the
    ''' DateInstalled read have data. Only the mail step is inside this Try. A null or unparsable
    ''' DateInstalled makes CDate throw out to Load's handler, which shows the error and closes the
    ''' form.
    ''' </summary>
    Private Sub Me_Activate()
        ReadText()
        Dim iIntDays As Integer = 0
        ' DateDiff with Day counts calendar-day boundaries crossed, not elapsed 24-hour periods.
        ' Installed yesterday at 23:59 and checked today at 00:01 gives 1.
        iIntDays = DateDiff(DateInterval.Day, CDate(rsMyrecord.Fields("DateInstalled").Value), Now())
        intDays = iIntDays
        txtProgramUsed.Text = iIntDays
        ' This same code is what frmRegistration is given and what MatchRegistration hashes again,
        ' which ties a key to this disk.
        txtSoftwareCode.Text = Strings.Left(Hash(GetHDSerial("C:\") & "MasterEmp_Net"), 16)
        Try
            ' When the trial has ended, the Trial button is disabled. The user can then only
            ' register or close the form, and closing ends the program.
            If m_TrialEnd Then
                m_ProgramInvalid = True
                cmdTrial.Enabled = False
                strText = "Owner: " + System.Windows.Forms.SystemInformation.UserName.ToString + vbNewLine + "Hard Disk No.: " & _
                          GetHDSerial("C:\") + vbNewLine + "have used the MasterEmp_Net program for more than 21 days!"
                SendSilentMail(strText)
                m_ProgramInvalid = True
            Else
                ' While the trial is still running, closing through cmdTrial leaves the program
                ' running.
                m_ProgramInvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try

    End Sub
    Private Sub frmRegister_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Lets the closes below be skipped without error when Load failed before a recordset was
        ' opened.
        On Error Resume Next
        With rsMyrecord
            .Close()
        End With
        rsSupplier.Close()
        rsLanguage.Close()
        ' End terminates the whole application, not just this form, whenever the program is still
        ' flagged invalid.
        If m_ProgramInvalid Then
            End
        End If
    End Sub


    ''' <summary>
    ''' Opens MyRec and Supplier on the employee connection and the frmRegister table on the
    ''' language connection, all static with pessimistic locking. It then places the form near the
    ''' bottom-right of the working area. For a 1920 by 1040 area the location is (1920 - 516, 1040
    ''' - 332) = (1404, 708).
    ''' </summary>
    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsMyrecord = New ADODB.Recordset()
            rsMyrecord.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsSupplier = New ADODB.Recordset()
            rsSupplier.Open("Supplier", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsLanguage = New ADODB.Recordset()
            rsLanguage.Open("frmRegister", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With Me
                .SetDesktopLocation(My.Computer.Screen.WorkingArea.Width - 516, _
                                    My.Computer.Screen.WorkingArea.Height - 332)
            End With

            ' Must run after the three Open calls, because ReadText and the day count read from
            ' these recordsets.
            Me_Activate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Me.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Only closes the form. Whether the program keeps running is decided in FormClosing by
    ''' m_ProgramInvalid as Me_Activate left it.
    ''' </summary>
    Private Sub cmdTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrial.Click, cmdTrial.Click
        Me.Close()
    End Sub

    ' Read the Text valid for this form
    Private Sub ReadText()
        ' Scans from the first row for a Language value equal to m_FileExt. On a match it copies
        ' the captions and exits with the cursor still on that row. If no row matches, the loop
        ' stops at EOF and MakeNewRecordset is called with "English" and m_FileExt.
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Me.Label1.Text = .Fields("label1").Value
                    Me.Label2.Text = .Fields("label2").Value
                    Me.Label3.Text = .Fields("label3").Value
                    Me.Label4.Text = .Fields("label4").Value
                    Me.Label5.Text = .Fields("label5").Value
                    Me.Label6.Text = .Fields("label6").Value
                    Me.cmdSendAplication.Text = .Fields("cmdSendAplication").Value
                    Me.cmdRegister.Text = .Fields("cmdRegister").Value
                    Me.cmdTrial.Text = .Fields("cmdTrial").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub
    ''' <summary>
    ''' Maps a Windows language ID to an English name, with several IDs sharing one Case. For
    ''' example, LANG_CROATIAN and LANG_SERBIAN both give "Serbian". An ID with no Case leaves the
    ''' return value at Nothing.
    ''' </summary>
    Public Function GetLanguage(ByRef iLang_ID As Integer) As String
        On Error Resume Next
        Select Case iLang_ID


            Case LANG_NEUTRAL
                GetLanguage = "Language_Neutral"

            Case LANG_INVARIANT
                GetLanguage = "Default Language"

            Case LANG_ARABIC, SUBLANG_ARABIC_SAUDI_ARABIA, _
                 SUBLANG_ARABIC_IRAQ, SUBLANG_ARABIC_EGYPT, _
                 SUBLANG_ARABIC_LIBYA, SUBLANG_ARABIC_ALGERIA, _
                 SUBLANG_ARABIC_MOROCCO, SUBLANG_ARABIC_TUNISIA, _
                 SUBLANG_ARABIC_OMAN, SUBLANG_ARABIC_YEMEN, _
                 SUBLANG_ARABIC_SYRIA, SUBLANG_ARABIC_JORDAN, _
                 SUBLANG_ARABIC_LEBANON, SUBLANG_ARABIC_KUWAIT, _
                 SUBLANG_ARABIC_UAE, SUBLANG_ARABIC_BAHRAIN, _
                 SUBLANG_ARABIC_QATAR
                GetLanguage = "Araabic"

            Case LANG_BULGARIAN
                GetLanguage = "Bulgarian"

            Case LANG_CATALAN
                GetLanguage = "Catalan"

            Case LANG_CHINESE, SUBLANG_CHINESE_TRADITIONAL, _
                SUBLANG_CHINESE_SIMPLIFIED, SUBLANG_CHINESE_HONGKONG, _
                 SUBLANG_CHINESE_SINGAPORE, SUBLANG_CHINESE_MACAU
                GetLanguage = "Chinese"

            Case LANG_CZECH
                GetLanguage = "Czech"

            Case LANG_DANISH
                GetLanguage = "Danish"

            Case LANG_GERMAN, SUBLANG_GERMAN_SWISS, _
                SUBLANG_GERMAN_AUSTRIAN, SUBLANG_GERMAN_LUXEMBOURG, _
                 SUBLANG_GERMAN_LIECHTENSTEIN
                GetLanguage = "German"

            Case LANG_GREEK
                GetLanguage = "Greek"

            Case LANG_ENGLISH, SUBLANG_ENGLISH_USA, _
                SUBLANG_ENGLISH_UK, SUBLANG_ENGLISH_AUS, _
                SUBLANG_ENGLISH_CAN, SUBLANG_ENGLISH_NZ, _
                SUBLANG_ENGLISH_EIRE, SUBLANG_ENGLISH_SOUTH_AFRICA, _
                 SUBLANG_ENGLISH_JAMAICA, SUBLANG_ENGLISH_CARIBBEAN, _
                 SUBLANG_ENGLISH_BELIZE, SUBLANG_ENGLISH_TRINIDAD, _
                 SUBLANG_ENGLISH_ZIMBABWE, SUBLANG_ENGLISH_PHILIPPINES, _
                SUBLANG_ENGLISH_INDIA
                GetLanguage = "English"

            Case LANG_SPANISH, SUBLANG_SPANISH_MEXICAN, _
                SUBLANG_SPANISH_MODERN, SUBLANG_SPANISH_GUATEMALA, _
                SUBLANG_SPANISH_COSTA_RICA, SUBLANG_SPANISH_PANAMA, _
                SUBLANG_SPANISH_DOMINICAN_REPUBLIC, SUBLANG_SPANISH_VENEZUELA, _
                SUBLANG_SPANISH_COLOMBIA, SUBLANG_SPANISH_PERU, _
                SUBLANG_SPANISH_ARGENTINA, SUBLANG_SPANISH_ECUADOR, _
                SUBLANG_SPANISH_CHILE, SUBLANG_SPANISH_URUGUAY, _
                SUBLANG_SPANISH_PARAGUAY, SUBLANG_SPANISH_BOLIVIA, _
                SUBLANG_SPANISH_EL_SALVADOR, SUBLANG_SPANISH_HONDURAS, _
                SUBLANG_SPANISH_NICARAGUA, SUBLANG_SPANISH_PUERTO_RICO, _
                SUBLANG_SPANISH_US
                GetLanguage = "Spanish"

            Case LANG_FINNISH
                GetLanguage = "Finnish"

            Case LANG_FRENCH, SUBLANG_FRENCH_BELGIAN, _
                SUBLANG_FRENCH_CANADIAN, SUBLANG_FRENCH_SWISS, _
                SUBLANG_FRENCH_LUXEMBOURG, SUBLANG_FRENCH_MONACO
                GetLanguage = "French"

            Case LANG_HEBREW
                GetLanguage = "Hebrew"

            Case LANG_HUNGARIAN
                GetLanguage = "Hungarian"

            Case LANG_ICELANDIC
                GetLanguage = "Icelandic"

            Case LANG_ITALIAN, SUBLANG_ITALIAN_SWISS
                GetLanguage = "Italian"

            Case LANG_JAPANESE
                GetLanguage = "Japanese"

            Case LANG_KOREAN, SUBLANG_KOREAN_JOHAB
                GetLanguage = "Korean"

            Case LANG_DUTCH, SUBLANG_DUTCH_BELGIAN
                GetLanguage = "Dutch"

            Case LANG_NORWEGIAN, SUBLANG_NORWEGIAN_BOKMAL, _
                SUBLANG_NORWEGIAN_NYNORSK
                GetLanguage = "Norwegian"

            Case LANG_POLISH
                GetLanguage = "Polish"

            Case LANG_PORTUGUESE, SUBLANG_PORTUGUESE_BRAZILIAN
                GetLanguage = "Portuguese"

            Case LANG_ROMANIAN
                GetLanguage = "Romanian"

            Case LANG_RUSSIAN
                GetLanguage = "Russian"

            Case LANG_CROATIAN, LANG_SERBIAN
                GetLanguage = "Serbian"

            Case LANG_SLOVAK
                GetLanguage = "Slovak"

            Case LANG_ALBANIAN
                GetLanguage = "Albanian"

            Case LANG_SWEDISH, SUBLANG_SWEDISH_FINLAND
                GetLanguage = "Swedish"

            Case LANG_THAI
                GetLanguage = "Thai"

            Case LANG_TURKISH
                GetLanguage = "Turkish"

            Case LANG_INDONESIAN
                GetLanguage = "Indonesian"

            Case LANG_UKRAINIAN
                GetLanguage = "Ukrainian"

            Case LANG_BELARUSIAN
                GetLanguage = "Belarusian"

            Case LANG_SLOVENIAN
                GetLanguage = "Slovenian"

            Case LANG_ESTONIAN
                GetLanguage = "Estonian"

            Case LANG_LATVIAN
                GetLanguage = "Latvian"

            Case LANG_LITHUANIAN
                GetLanguage = "Lithuanian"

            Case LANG_FARSI
                GetLanguage = "Farsi"

            Case LANG_VIETNAMESE
                GetLanguage = "Vietnamese"

            Case LANG_BASQUE
                GetLanguage = "Basque"

            Case LANG_AFRIKAANS
                GetLanguage = "Afrikaans"

            Case LANG_FAEROESE
                GetLanguage = "Faeroese"

        End Select
    End Function

    ''' <summary>
    ''' Starts the HTML file in the application folder through Process, then closes this form, which
    ''' may end the program through FormClosing. If Start throws, the error text is shown and the
    ''' form stays open.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Try
            ' open web browser
            Dim helper As New Process()
            helper.StartInfo.FileName = My.Application.Info.DirectoryPath & "\MasterEmp_Net.html"
            helper.Start()
            ' if the webpage opened, close the current form 
            Me.Close()
        Catch
            MsgBox(Err.Description)
            Err.Clear()
        End Try
    End Sub

End Class
