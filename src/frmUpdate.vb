Option Strict Off
Option Explicit On

Imports System.IO

Public Class frmUpdate
    ''' <summary>
    ''' Path of the downloaded version check file; both the Activated handler and DownloadCheckFile
    ''' set it before ReadCheckFile opens it.
    ''' </summary>
    Dim strFile As String
    ''' <summary>
    ''' Version parts read from the check file, one integer per line in major, minor, extra order,
    ''' then compared with the running application's version.
    ''' </summary>
    Dim intMajor, intMinor, intExtra As Integer
    ''' <summary>
    ''' Set True in Load and cleared after the first activation, so the check runs once per load
    ''' even though Activated fires whenever the form regains focus.
    ''' </summary>
    Dim boolFirst As Boolean
    ''' <summary>
    ''' Opened in Load, walked by ReadText and closed when the form closes.
    ''' </summary>
    Dim rsLanguage As ADODB.Recordset

    Private Sub frmUpdate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If Not boolFirst Then Exit Sub
        ReadText()
        strFile = m_Path & "\MasterEmp_updates.txt"
        ' Removes any earlier copy so an old file cannot pass the File.Exists test after a failed
        ' download; On Error Resume Next ignores the error when no file exists yet.
        Kill(strFile)
        DownloadCheckFile()
        boolFirst = False
    End Sub
    Private Sub DownloadCheckFile()
        ' Download the update check file
        Try
            My.Computer.Network.DownloadFile("http://www.updates.example/Downloads/MasterEmp_updates.txt", m_Path & "\MasterEmp_updates.txt", "anonymous", "")
        Catch
            Text1.Text = Text1.Text & vbCrLf & Err.Description
            Err.Clear()
            Exit Sub
        End Try
        If File.Exists(m_Path & "\MasterEmp_updates.txt") = True Then
            Text1.Text = Text1.Text & vbCrLf & "Downloaded checkfile from internet!"
            strFile = m_Path & "\MasterEmp_updates.txt"
            ReadCheckFile()
        Else
            Text1.Text = Text1.Text & vbCrLf & "Something went wrong with the internet connection - sorry !!"
        End If
    End Sub
    Private Sub ReadCheckFile()
        ' Reads the text file containing the version data
        Dim sr As StreamReader = New StreamReader(strFile)
        Try
            ' Each of the first three lines must convert to Integer; a missing or non-numeric line
            ' jumps to Catch and skips the comparison, leaving btnDownload as it was.
            intMajor = CInt(sr.ReadLine)
            intMinor = CInt(sr.ReadLine)
            intExtra = CInt(sr.ReadLine)
        Catch
            Text1.Text = Text1.Text & vbCrLf & Err.Description
            Err.Clear()
            Exit Sub
        Finally
            sr.Close()
        End Try
        Dim intMajor0 As Integer = My.Application.Info.Version.Major
        Dim intMinor0 As Integer = My.Application.Info.Version.Minor
        Dim intExtra0 As Integer = My.Application.Info.Version.Revision
        Text1.Text = Text1.Text & vbCrLf & vbCrLf & "Your Application Data:" & vbCrLf & _
            "Major: " & intMajor0 & _
            "     Minor: " & intMinor0 & _
            "     Revision: " & intExtra0 & vbCrLf & vbCrLf & "Update Application Data:" & vbCrLf & _
            "Major: " & intMajor & _
            "     Minor: " & intMinor & _
            "     Revision: " & intExtra & vbCrLf
        ' Compares major, then minor, then revision, enabling the button only for a strictly newer
        ' version: installed 2.5.3 against 2.6.0 enables it, against 2.4.9 it stays off despite
        ' the larger revision.
        btnDownload.Enabled = False
        If intMajor > intMajor0 Then
            btnDownload.Enabled = True
        ElseIf intMajor = intMajor0 Then
            If intMinor > intMinor0 Then
                btnDownload.Enabled = True
            ElseIf intMinor = intMinor0 Then
                If intExtra > intExtra0 Then
                    btnDownload.Enabled = True
                End If
            End If
        End If
        If Not btnDownload.Enabled Then Text1.Text = Text1.Text & vbCrLf & "You have the newest exe-file installed, no update available !"
    End Sub

    Private Sub frmUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Errors are ignored, so closing still works if the recordset never opened in Load.
        rsLanguage.Close()
    End Sub

    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        rsLanguage = New ADODB.Recordset
        ' Loads the caption rows for this form from the language connection; the static cursor
        ' allows ReadText to rewind with MoveFirst.
        rsLanguage.Open("frmUpdate", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        ' Set only after the recordset is opened, so the first activation performs the check.
        boolFirst = True
    End Sub

    Public Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                ' The first row whose Language equals m_FileExt supplies the captions and ends the
                ' search.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    btnExit.Text = .Fields("btnExit").Value
                    btnDownload.Text = .Fields("btnDownload").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        ' Reached only when no row matched the current language.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        With frmHelp
            ' Tells the help form which form asked for help before showing it.
            .Label1.Text = "frmUpdate"
            .Show()
        End With
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        try
            ' Download the update file
            My.Computer.Network.DownloadFile("http://www.updates.example/downloads/MasterEmp_Net.zip", m_Path & "\MasterEmp_Net.zip", "anonymous", "")
            Text1.Text = Text1.Text & vbCrLf & "Downloaded file sucessfully, please exit this program and un-zip the file " & m_Path & "\MasterEmp_Net.zip to the same directory!"
        catch
            Text1.Text = Text1.Text & vbCrLf & Err.Description
            Err.Clear()
        end try
        ' Runs after success or failure alike, so each check allows one download attempt.
        btnDownload.Enabled = false
    End Sub
End Class
