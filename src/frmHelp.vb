''' <summary>
''' Shows a rich-text help entry read from the language connection, taking the row for the current
''' language code m_FileExt and falling back to the "ENG" row. Loading opens the "frmHelp" table to
''' sync this window's caption. Each activation opens the table named in Label1.Text and fills
''' Text1. Closing writes Text1 back to the row last found and closes both recordsets. Every handler
''' but ReadText uses On Error Resume Next, so failing steps are skipped silently.
''' </summary>
Public Class frmHelp
    Dim rsLanguage As ADODB.Recordset
    Dim rsLanguage2 As ADODB.Recordset
    Dim strHelpTable As String

    Private Sub frmHelp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        Dim rs1 As ADODB.Recordset

        ' The help is read again only for another form's help, so returning to this window keeps
        ' the edits made in it.
        If Label1.Text = strHelpTable Then Exit Sub
        strHelpTable = Label1.Text
        rsLanguage = New ADODB.Recordset
        rsLanguage.Open(Label1.Text, m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        With rsLanguage
            rs1 = rsLanguage
            ' The first pass looks for the current language, and the GoTo skips the fallback. If
            ' neither pass finds a row, Text1 keeps its previous content.
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text1.Rtf = rsLanguage.Fields("Help").Value
                    GoTo Findlanguage
                End If
                .MoveNext()
            Loop

            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = "ENG" Then
                    Me.Text1.Rtf = rsLanguage.Fields("Help").Value
                    Exit Do
                End If
                .MoveNext()
            Loop

Findlanguage:
        End With
        rs1 = Nothing
    End Sub
    ''' <summary>
    ''' In the first row for the current language, an empty Form column is filled from this window's
    ''' caption; otherwise the caption is taken from it.
    ''' </summary>
    Private Sub ReadText()
        With rsLanguage2
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    If .Fields("Form").Value = "" Then
                        .Fields("Form").Value = Me.Text
                    Else
                        Me.Text = .Fields("Form").Value
                    End If
                    .Update()
                    Exit Do
                End If
                .MoveNext()
            Loop
        End With
    End Sub

    Private Sub frmHelp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' The save goes to the row where activation stopped the cursor, so edits shown from the
        ' "ENG" fallback are saved onto the "ENG" row.
        If Len(Text1.Text) Then
            With rsLanguage
                .Fields("Help").Value = Text1.Rtf
                .Update()
            End With
        End If
        rsLanguage.Close()
        rsLanguage2.Close()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        rsLanguage2 = New ADODB.Recordset
        rsLanguage2.Open("frmHelp", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ReadText()
        ' Puts the window's top-left corner 416 pixels from the right edge and 616 pixels from the
        ' bottom edge of the working area.
        Me.SetDesktopLocation(My.Computer.Screen.WorkingArea.Width - 416, My.Computer.Screen.WorkingArea.Height - 616)
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
