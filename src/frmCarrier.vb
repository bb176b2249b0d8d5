' Edits the rows of a Carrier table through an ADODB recordset. Carrier names go into List1, and
' each row's LineCounter key sits at the same index in List1_1. The selected row's name and
' description appear in two text boxes. Load opens the recordsets and sets boolFirst; the first
' Activated then sets the localized captions, fills both lists and clears boolFirst so that later
' edits can be saved. Changing the selection, pressing New or closing the form first writes the
' text boxes back to the current row.
Imports ADODB
Public Class frmCarrier
    Dim boolFirst As Boolean
    Dim strSql As String
    Private boolNewRecord As Boolean
    Private rsLanguage As ADODB.Recordset
    Private rsCarrier As ADODB.Recordset
    ''' <summary>
    ''' Walks rsCarrier from its first row to its last, so index i in both lists refers to the same
    ''' row. rsCarrier must already be open.
    ''' </summary>
    Private Sub LoadList1()
        List1.Items.Clear()
        List1_1.Items.Clear()
        With rsCarrier
            .MoveFirst()
            Do While Not .EOF
                List1.Items.Add(.Fields("CarrierName").Value)
                List1_1.Items.Add(CLng(.Fields("LineCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Requeries the whole table in name order on the connection the recordset kept from Load. It
    ''' returns False on any error, including when MoveFirst finds no rows.
    ''' </summary>
    Private Function SelectCarriers() As Boolean
        Try
            If rsCarrier.State Then rsCarrier.Close()
            strSql = "SELECT * FROM Carrier ORDER BY CarrierName"
            rsCarrier.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsCarrier.MoveFirst()
            SelectCarriers = True
        Catch ex As Exception
            SelectCarriers = False
            Err.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Narrows rsCarrier to the one row whose LineCounter matches the selected key. Later saves and
    ''' deletes then act on that row, and the lists need SelectCarriers before they can be rebuilt.
    ''' </summary>
    Private Function SelectCarrier() As Boolean
        Try
            If rsCarrier.State Then rsCarrier.Close()
            strSql = "SELECT * FROM Carrier WHERE CLng(LineCounter) ="
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsCarrier.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsCarrier.MoveFirst()
            SelectCarrier = True
        Catch ex As Exception
            SelectCarrier = False
            Err.Clear()
        End Try
    End Function

    Private Sub ShowCarrier()
        With rsCarrier
            txtName.Text = .Fields("CarrierName").Value & ""
            txtDescription.Text = .Fields("CarrierDescription").Value & ""
        End With
    End Sub

    Private Sub SaveCarrier()
        ' boolFirst stays True until the first Activated finishes, so closing the form before the
        ' lists load writes nothing.
        If boolFirst Then Exit Sub
        On Error Resume Next
        With rsCarrier
            .Fields("CarrierName").Value = txtName.Text
            .Fields("CarrierDescription").Value = txtDescription.Text
            .Update()
        End With
    End Sub
    Private Sub ClearFields()
        txtName.Text = ""
        txtDescription.Text = ""
    End Sub

    Private Sub frmCarrier_Activated(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        ' Activated fires each time the form regains focus, and this check limits the loading to
        ' the first time.
        If boolFirst = False Then Exit Sub
        ReadText()
        If SelectCarriers() Then LoadList1()
        boolFirst = False
    End Sub

    Private Sub frmCarrier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsCarrier = New ADODB.Recordset
            ' Opening by table name on m_ConEmployee attaches the connection that the later Open
            ' calls reuse, since they pass none.
            rsCarrier.Open("Carrier", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)


            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmCarrier", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub frmCarrier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the last edit.
        SaveCarrier()
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Call SaveCarrier()
        Call ClearFields()
        ' Keeps the key list in step with the names. For example, choosing the third name selects
        ' index 2 in List1_1, and SelectCarrier reads that key.
        Me.List1_1.SelectedIndex = Me.List1.SelectedIndex
        If SelectCarrier() Then ShowCarrier()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmCarrier"
            .Show()
        End With
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim nResponse As Integer
        nResponse = MsgBox("Do you really want to delete this Company Branch ?", vbQuestion + vbYesNo + vbDefaultButton2, "Delete Record")
        If nResponse = vbYes Then
            ' Removes the current row, which is the selected carrier after SelectCarrier. The
            ' lists are then rebuilt from a full requery, and the first entry is selected so it is
            ' shown.
            Call rsCarrier.Delete()
            Me.List1.Items.Clear()
            Me.List1_1.Items.Clear()
            If SelectCarriers() Then
                LoadList1()
                Me.List1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        On Error Resume Next
        Call SaveCarrier()
        Call ClearFields()
        ' The row is not inserted here; txtName_LostFocus inserts it once a name is typed.
        boolNewRecord = True
        txtName.Focus()

    End Sub

    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        On Error Resume Next
        If boolNewRecord = True Then
            ' An empty name returns focus to the box, so it cannot be left blank while a new
            ' record is pending.
            If Len(txtName.Text) = 0 Then
                Beep()
                txtName.Focus()
            Else
                With rsCarrier
                    .AddNew()
                    .Fields("CarrierName").Value = txtName.Text
                    .Update()
                    ' MoveLast moves to the added row to read its LineCounter after Update. The
                    ' new entry goes at the end of the lists rather than in name order.
                    .MoveLast()
                    List1.Items.Add(txtName.Text)
                    List1_1.Items.Add(CLng(.Fields("LineCounter").Value))
                End With
                boolNewRecord = False
                List1.SelectedIndex = List1.Items.Count - 1
            End If
        End If

    End Sub
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                ' Uses the first row whose Language equals m_FileExt. If no row matches, the
                ' captions keep their designed text.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
    End Sub
End Class
