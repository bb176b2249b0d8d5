' Lets the user edit rows of the Country table and choose the screen and print language, using
' three ADODB recordsets that are opened on load and closed when the form closes. rsCountry is
' shared: LoadList1 reopens it on every country, LoadList2 walks that full set, and SelectCountry
' reopens it on the one chosen country so that ShowRecordset, UpdateCountry, btnDelete and btnNew
' act on its current row. Text box edits reach the database only through UpdateCountry, which runs
' before another country is selected and when the form closes. OK stores the chosen language in
' the MyRec row and then either applies it to the captions or opens frmScreenText.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ADODB
Public Class frmCountry
    Dim strSql As String
    ''' <summary>
    ''' True from a successful load until the first activation has filled the lists and captions.
    ''' </summary>
    Dim boolFirst As Boolean
    ''' <summary>
    ''' Holds either all countries, after LoadList1, or only the selected country, after
    ''' SelectCountry.
    ''' </summary>
    Dim rsCountry As Recordset
    Dim rsLanguage As Recordset
    Dim rsMyRec As Recordset

    Private Sub LoadList1()
        On Error Resume Next
        List1.Items.Clear()

        Dim StrLangLast As String = ""

        If rsCountry.State <> ObjectStateEnum.adStateClosed Then rsCountry.Close()

        strSql = "SELECT * FROM Country ORDER BY CountryLanguage"
        rsCountry.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        With rsCountry
            .MoveFirst()

            ' The query sorts by language, so equal languages arrive together and comparing with
            ' the previous value is enough to list each language once.
            Do Until .EOF
                If IsDBNull(.Fields("CountryLanguage").Value) = False Then
                    If StrLangLast <> .Fields("CountryLanguage").Value Then
                        List1.Items.Add(.Fields("CountryLanguage").Value)
                        StrLangLast = .Fields("CountryLanguage").Value
                    End If
                End If
                .MoveNext()
            Loop
        End With

    End Sub

    Private Sub LoadList2()

        On Error Resume Next
        List2.Items.Clear()
        With rsCountry
            ' This reads whatever rsCountry holds, so it must run after LoadList1 has reopened it
            ' on every country. Countries therefore appear in language order, not by name.
            .MoveFirst()
            Do Until .EOF
                List2.Items.Add(.Fields("Country").Value)
                .MoveNext()
            Loop
        End With
    End Sub

    Private Sub ShowText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()

            Do While Not .EOF
                ' The first row whose Language equals m_FileExt supplies the captions. With no
                ' match, the captions keep their designed text.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Label4.Text = .Fields("Label4").Value
                    Label5.Text = .Fields("Label5").Value
                    Label6.Text = .Fields("Label6").Value
                    Label7.Text = .Fields("Label7").Value
                    btnCancel.Text = .Fields("btnCancel").Value
                    btnOK.Text = .Fields("btnOK").Value
                    TabPage1.Text = .Fields("Tab10").Value
                    TabPage2.Text = .Fields("Tab11").Value
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Deletes the current row of rsCountry, which is the country last loaded by SelectCountry.
        ' With no country loaded, rsCountry is at its end and nothing is deleted.
        On Error Resume Next
        rsCountry.Delete(AffectEnum.adAffectCurrent)
        ClearFields()
        LoadList1()
        LoadList2()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        On Error Resume Next

        ' With no language selected, m_FileExt keeps its current value.
        If Len(List1.SelectedItem) > 0 Then m_FileExt = Trim$(List1.SelectedItem)

        With rsMyRec
            .Fields("LanguageScreen").Value = m_FileExt
            .Fields("LanguagePrint").Value = m_FileExt
            .Update()
        End With
        ' An unknown language gets new language rows and the user is sent to frmScreenText to
        ' translate them. A known one is applied to this form's captions at once.
        If IsLanguagePresent(rsLanguage, m_FileExt) = False Then

            MakeAllNewRecordset(Trim$(List1.SelectedItem))

            Beep()
            MsgBox("The requested Language was not found in the Language Database." + vbCrLf +
                   "The " + m_FileExt + " was added to the database as requested" + vbCrLf +
                   "but you have to translate all the screen text yourself in the following screen !")

            'Change Log File
            With rsMyRec
                .Fields("LanguageScreen").Value = Trim$(List1.SelectedItem)
                .Update()
            End With

            Me.Close()
            frmScreenText.Show()

        Else
            ShowText()
            Me.Close()
        End If
    End Sub

    Private Sub frmCountry_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        On Error Resume Next

        ' Activated fires every time the form regains focus, so the lists are loaded only the
        ' first time.
        If boolFirst = False Then Return
        LoadList1()
        LoadList2()
        ShowText()
        boolFirst = False

    End Sub

    Private Sub frmCountry_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Saves the last edit.
        UpdateCountry()
        ' UpdateCountry must run before this close, because it writes to the current row of
        ' rsCountry.
        rsCountry.Close()
        rsLanguage.Close()
        rsMyRec.Close()
    End Sub

    Private Sub frmCountry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            rsCountry = New Recordset
            rsCountry.Open("Country", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            'Set Log File
            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            rsLanguage = New Recordset
            rsLanguage.Open("frmCountry", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' If any recordset fails to open, the form closes and this flag is never set.
            boolFirst = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Me.Close()
        End Try

    End Sub

    Private Sub List2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged
        ' The pending edits are saved to the old row before SelectCountry closes and reopens
        ' rsCountry on the new one.
        UpdateCountry()
        ClearFields()
        If SelectCountry() = True Then
            ShowRecordset()
        End If
    End Sub

    Private Function SelectCountry() As Boolean

        Try
            If rsCountry.State <> ObjectStateEnum.adStateClosed Then rsCountry.Close()

            strSql = "SELECT * FROM Country WHERE Trim(Country) = ?"
            Dim cmdCountry As New ADODB.Command
            cmdCountry.ActiveConnection = m_ConEmployee
            cmdCountry.CommandText = strSql
            ' The selected name is trimmed and compared with the trimmed stored name, so padding
            ' on either side does not prevent a match.
            cmdCountry.Parameters.Append(cmdCountry.CreateParameter("Country", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, VB.Trim(List2.SelectedItem)))
            rsCountry.Open(cmdCountry, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' When no row matches, MoveFirst raises. The Catch then returns False, ShowRecordset
            ' is skipped and the fields stay cleared.
            rsCountry.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    Private Sub ShowRecordset()


        With rsCountry
            Text1.Text = .Fields("Country").Value
            ' Appending "" turns a DBNull into an empty string for these optional fields.
            Text2.Text = .Fields("Currency").Value & ""
            Text3.Text = .Fields("ExchangeRate").Value
            Text4.Text = .Fields("CountryPrefix").Value
            Text5.Text = .Fields("CountryFix").Value & ""
            Text6.Text = .Fields("CountryLanguage").Value & ""
        End With

    End Sub

    ''' <summary>
    ''' Emptying Text1 also makes UpdateCountry do nothing until another country is loaded.
    ''' </summary>
    Private Sub ClearFields()
        Text1.Text = ""
        Text2.Text = ""
        Text3.Text = ""
        Text4.Text = ""
        Text5.Text = ""
        Text6.Text = ""
    End Sub

    Private Sub UpdateCountry()

        ' An empty Text1 means no country row is loaded, so nothing is written.
        If Len(Text1.Text) = 0 Then Exit Sub
        With rsCountry
            .Fields("Country").Value = Text1.Text
            .Fields("Currency").Value = Text2.Text
            .Fields("ExchangeRate").Value = Text3.Text
            .Fields("CountryPrefix").Value = Text4.Text
            .Fields("CountryFix").Value = Text5.Text
            .Fields("CountryLanguage").Value = Text6.Text
            .Update()
        End With
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearFields()
        With rsCountry
            ' The new row is saved at once with the placeholder name and becomes the current row
            ' of rsCountry.
            .AddNew()
            .Fields("Country").Value = "???"
            .Update()
        End With
        ' Setting Text1 to the same placeholder lets UpdateCountry's check pass, so the values
        ' typed next go into the new row when another country is chosen or the form closes.
        Text1.Text = "???"
        Text1.Focus()

    End Sub

End Class
