''' <summary>
''' Builds a tree of the company's departments and their sub-units from the employee database the
''' first time the form is activated. Load opens three recordsets on m_ConEmployee and sets
''' boolFirst. Activated then reads the company name from MyRec and adds it as the root node. It
''' adds one child per Department row, ordered by number, and calls ReadDepartmentStruckture for
''' each to attach its DepartmentStructure rows. The recordsets are form fields reused on every
''' query, so each query closes the previous result first.
''' </summary>
Public Class frmDepartmentTree
    Dim intIndex
    Dim strSql As String
    Dim strCompany As String
    Dim boolFirst As Boolean
    Dim rsDepartment As ADODB.Recordset
    Dim rsDepartmentStructure As ADODB.Recordset
    Dim rsMyRec As ADODB.Recordset
    Dim rsSubDepartmentStructure As ADODB.Recordset

    ''' <summary>
    ''' Returns True when the department list was reopened and positioned on its first row. Any
    ''' error yields False, including the exception MoveFirst raises on an empty table. Activated
    ''' ignores the result and tests EOF itself.
    ''' </summary>
    Private Function SelectDepartments() As Boolean
        Try
            ' An open recordset must be closed before it can be reopened.
            If Not rsDepartment.State = ADODB.ObjectStateEnum.adStateClosed Then rsDepartment.Close()
            strSql = "SELECT * FROM Department ORDER BY DepartmentNumber"
            rsDepartment.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartment.MoveFirst()
            SelectDepartments = True
        Catch
            Err.Clear()
            SelectDepartments = False
        End Try
    End Function

    Private Sub frmDepartmentTree_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try

        ' Only Load sets boolFirst, and it is cleared after the first build or a failed build.
        ' Later activations therefore keep the existing tree.
        If boolFirst = False Then Exit Sub

        TreeView1.Nodes.Clear()

        Call SelectDepartments()
        ' The company value comes from the first row of MyRec. It also becomes the root node's
        ' Name, which lets Nodes(strCompany) find the root later.
        strCompany = rsMyRec.Fields("Company").Value
        'Add company to treeview
        Dim tnode As New TreeNode
        tnode.Name = strCompany
        tnode.Text = strCompany
        TreeView1.Nodes.Add(tnode)

        With rsDepartment
            If Not .EOF Then .MoveFirst()
            Do Until .EOF
                tnode = New TreeNode
                ' ReadDepartmentStruckture adds the units under the last department node, which
                ' is this one.
                tnode.Name = .Fields("DepartmentText").Value
                tnode.Text = .Fields("DepartmentNumber").Value & " - " & .Fields("DepartmentText").Value & " - " & .Fields("DepartmentResponsible").Value & ""
                TreeView1.Nodes(strCompany).Nodes.Add(tnode)
                ReadDepartmentStruckture(.Fields("DepartmentNumber").Value, .Fields("DepartmentText").Value)
                .MoveNext()
            Loop
        End With

        boolFirst = False
        Catch ex As Exception
            boolFirst = False
            MsgBox(ex.Message, vbInformation)
        End Try
    End Sub

    Private Sub ReadDepartmentStruckture(ByVal lDepartment As Long, ByVal txtName As String)
        ' Sub Department
        Try
            If Not rsDepartmentStructure.State = ADODB.ObjectStateEnum.adStateClosed Then rsDepartmentStructure.Close()
            strSql = "SELECT * FROM DepartmentStructure WHERE CLng(DepartmentNumber) ="
            ' The number is inserted as a quoted string. For example, 12 produces ="12", which is
            ' compared with CLng(DepartmentNumber).
            strSql = strSql & Chr(34) & CType(lDepartment, String) & Chr(34)
            rsDepartmentStructure.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartmentStructure.MoveFirst()

            With rsDepartmentStructure
                Do Until .EOF
                    Dim tnode As New TreeNode
                    tnode.Name = .Fields("ConsistName").Value
                    tnode.Text = CStr(CLng(.Fields("ConsistOf").Value)) & " - " & .Fields("ConsistName").Value
                    ' LastNode of the root is the department node added just before this call, so
                    ' the units attach under that department.
                    TreeView1.Nodes(strCompany).LastNode.Nodes.Add(tnode)
                    .MoveNext()
                Loop
            End With
        Catch ex As Exception
            ' When NoRecords returns True for the structure recordset, the message is suppressed.
            ' A department without units then adds nothing, silently.
            If Not NoRecords(rsDepartmentStructure) Then MsgBox(ex.Message, vbInformation)
            Err.Clear()
        End Try
    End Sub

    Private Sub frmDepartmentTree_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsDepartmentStructure = New ADODB.Recordset
            rsDepartmentStructure.Open("DepartmentStructure", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation)
            Err.Clear()
            ' If opening any recordset fails, boolFirst stays False, so Activated never tries to
            ' build the tree.
            Me.Close()
        End Try
    End Sub
End Class
