' Stand-in for ADO (COM) doing the work on MariaDB: a Recordset is a static cursor over a
' DataTable filled at Open; AddNew, Update and Delete write through MySqlDataAdapter and
' MySqlCommandBuilder.

Public Class Recordset
    Private Const NoRecord As String = "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record."
    Private m_con As Connection
    Private m_adapter As MySqlDataAdapter
    Private m_table As DataTable
    Private m_rows As List(Of DataRow)
    Private m_pos As Integer
    Private m_dirty As Boolean
    Private m_deleted As Boolean

    ' The connection stays after Close, so Open(sql, , ...) reuses it.
    Public ReadOnly Property ActiveConnection As Connection
        Get
            Return m_con
        End Get
    End Property

    ' Source: a table name, SQL, or a Command whose parameters fill the "?" marks in order.
    Public Sub Open(Optional ByVal Source As Object = Nothing, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenStatic, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockOptimistic)
        If m_table IsNot Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
        Dim oCommand As Command = TryCast(Source, Command)
        If oCommand IsNot Nothing Then m_con = oCommand.ActiveConnection
        If TypeOf ActiveConnection Is Connection Then m_con = ActiveConnection
        Dim cmd As New MySqlCommand("", m_con.Db)
        If oCommand IsNot Nothing Then
            cmd.CommandText = oCommand.CommandText
            For Each p As Parameter In oCommand.Parameters.Items
                cmd.Parameters.Add(New MySqlParameter With {.Value = p.Value})
            Next
        ElseIf CStr(Source).Trim().Contains(" ") Then
            cmd.CommandText = Source
        Else
            cmd.CommandText = "SELECT * FROM `" & Source & "`"
        End If

        Dim adapter As New MySqlDataAdapter(cmd)
        adapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim builder As New MySqlCommandBuilder(adapter)
        builder.ConflictOption = ConflictOption.OverwriteChanges
        AddHandler adapter.RowUpdating, AddressOf RowUpdating
        AddHandler adapter.RowUpdated, AddressOf RowUpdated
        ' Date text assigned to a date column is read with the user's culture, as Jet did.
        Dim ds As New DataSet With {.EnforceConstraints = False, .Locale = CultureInfo.CurrentCulture}
        Dim table As DataTable = ds.Tables.Add()
        table.Locale = CultureInfo.CurrentCulture
        adapter.Fill(table)
        ' Keys and NOT NULL are the server's business; AutoIncrement marks the autonumber column.
        table.PrimaryKey = New DataColumn() {}
        table.Constraints.Clear()
        For Each col As DataColumn In table.Columns
            col.AllowDBNull = True
            col.ReadOnly = False
            ' A Number or Yes/No field of a new record reads 0 (its default in the schema), as in Access.
            If Not col.AutoIncrement AndAlso col.DataType.IsPrimitive Then col.DefaultValue = Convert.ChangeType(0, col.DataType)
        Next

        m_rows = New List(Of DataRow)
        For Each row As DataRow In table.Rows
            m_rows.Add(row)
        Next
        m_adapter = adapter
        m_table = table
        m_pos = 0
        m_dirty = False
        m_deleted = False
    End Sub

    ' A field left unset after AddNew gets the column's default, as in Access: the insert says
    ' DEFAULT for it instead of Null.
    Private Sub RowUpdating(ByVal sender As Object, ByVal e As MySqlRowUpdatingEventArgs)
        If e.StatementType <> StatementType.Insert OrElse e.Command Is Nothing Then Return
        Dim cmd As MySqlCommand = e.Command.Clone()
        For Each p As MySqlParameter In e.Command.Parameters
            If IsDBNull(e.Row(p.SourceColumn)) Then
                cmd.CommandText = Text.RegularExpressions.Regex.Replace(cmd.CommandText, "@" & p.ParameterName.TrimStart("@"c) & "(?!\w)", "DEFAULT")
                cmd.Parameters.RemoveAt(p.ParameterName)
            End If
        Next
        DirectCast(e, Common.RowUpdatingEventArgs).Command = cmd
    End Sub

    ' The autonumber is readable right after Update.
    Private Sub RowUpdated(ByVal sender As Object, ByVal e As MySqlRowUpdatedEventArgs)
        If e.StatementType <> StatementType.Insert OrElse e.Errors IsNot Nothing Then Return
        For Each col As DataColumn In e.Row.Table.Columns
            If col.AutoIncrement Then e.Row(col) = e.Command.LastInsertedId
        Next
    End Sub

    ' A pending edit is dropped (ADO refuses to close with one).
    Public Sub Close()
        If m_dirty Then CurrentRow().RejectChanges()
        Rows()
        m_table = Nothing
        m_rows = Nothing
        m_adapter = Nothing
    End Sub

    Public ReadOnly Property State As ObjectStateEnum
        Get
            Return If(m_table Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
        End Get
    End Property

    Private Function Rows() As List(Of DataRow)
        If m_table Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        Return m_rows
    End Function

    Friend Function CurrentRow() As DataRow
        If m_deleted OrElse BOF OrElse EOF Then Throw New InvalidOperationException(NoRecord)
        Return m_rows(m_pos)
    End Function

    Friend Function Table() As DataTable
        Rows()
        Return m_table
    End Function

    Friend Sub SetValue(ByVal Column As DataColumn, ByVal Value As Object)
        If Value Is Nothing Then Value = DBNull.Value
        If TypeOf Value Is String AndAlso Column.DataType Is GetType(Byte()) Then Value = Text.Encoding.Unicode.GetBytes(Value)
        CurrentRow()(Column) = Value
        m_dirty = True
    End Sub

    ' Moving off a row with a pending edit saves it first, as ADO does.
    Private Sub SavePending()
        If m_dirty Then Update()
    End Sub

    Public ReadOnly Property EOF As Boolean
        Get
            Return m_pos >= Rows().Count
        End Get
    End Property

    Public ReadOnly Property BOF As Boolean
        Get
            Return m_pos < 0 OrElse Rows().Count = 0
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return Rows().Count
        End Get
    End Property

    Public Sub MoveFirst()
        SavePending()
        If Rows().Count = 0 Then Throw New InvalidOperationException(NoRecord)
        m_pos = 0
        m_deleted = False
    End Sub

    Public Sub MoveLast()
        SavePending()
        If Rows().Count = 0 Then Throw New InvalidOperationException(NoRecord)
        m_pos = m_rows.Count - 1
        m_deleted = False
    End Sub

    ' After Delete the next row already sits at the current position.
    Public Sub MoveNext()
        SavePending()
        If m_deleted Then
            m_deleted = False
            Return
        End If
        If EOF Then Throw New InvalidOperationException(NoRecord)
        m_pos += 1
    End Sub

    Public Sub Move(ByVal NumRecords As Integer)
        SavePending()
        If m_deleted AndAlso NumRecords > 0 Then NumRecords -= 1
        m_deleted = False
        m_pos = Math.Max(-1, Math.Min(Rows().Count, m_pos + NumRecords))
    End Sub

    ' Searches from the current row on; no match leaves the recordset at EOF.
    Public Sub Find(ByVal Criteria As String)
        SavePending()
        Dim hits As New HashSet(Of DataRow)(Table().Select(Criteria))
        m_deleted = False
        If m_pos < 0 Then m_pos = 0
        Do While m_pos < m_rows.Count AndAlso Not hits.Contains(m_rows(m_pos))
            m_pos += 1
        Loop
    End Sub

    Public Sub AddNew()
        SavePending()
        Dim row As DataRow = Table().NewRow()
        m_table.Rows.Add(row)
        m_rows.Add(row)
        m_pos = m_rows.Count - 1
        m_deleted = False
        m_dirty = True
    End Sub

    Public Sub Update()
        Dim row As DataRow = CurrentRow()
        m_dirty = False
        If row.RowState <> DataRowState.Unchanged Then m_adapter.Update(New DataRow() {row})
    End Sub

    ' Drops the changes to the current row that Update did not write.
    Public Sub CancelUpdate()
        m_dirty = False
        CurrentRow().RejectChanges()
    End Sub

    Public Sub Delete(Optional ByVal AffectRecords As AffectEnum = AffectEnum.adAffectCurrent)
        Dim row As DataRow = CurrentRow()
        m_dirty = False
        row.Delete()
        If row.RowState = DataRowState.Deleted Then
            Try
                m_adapter.Update(New DataRow() {row})
            Catch
                row.RejectChanges()
                Throw
            End Try
        End If
        m_rows.Remove(row)
        m_deleted = True
    End Sub

    ' The clone shares the rows and starts on the first one.
    Public Function Clone() As Recordset
        Dim rs As New Recordset
        rs.m_con = m_con
        rs.m_adapter = m_adapter
        rs.m_rows = Rows()
        rs.m_table = m_table
        Return rs
    End Function

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields(Me)
        End Get
    End Property

    ' rs("Name") and rs!Name; typed Object so that rs!Name without .Value binds late.
    Default Public ReadOnly Property Item(ByVal Index As Object) As Object
        Get
            Return Fields(Index)
        End Get
    End Property
End Class

Public Class RecordsetClass
    Inherits Recordset
End Class

Public Class Fields
    Private m_rs As Recordset

    Friend Sub New(ByVal rs As Recordset)
        m_rs = rs
        rs.Table()
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return m_rs.Table().Columns.Count
        End Get
    End Property

    ' By name (any case) or by position.
    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Dim cols As DataColumnCollection = m_rs.Table().Columns
            Dim col As DataColumn = Nothing
            If TypeOf Index Is String Then
                col = cols(CStr(Index))
            ElseIf CInt(Index) >= 0 AndAlso CInt(Index) < cols.Count Then
                col = cols(CInt(Index))
            End If
            If col Is Nothing Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
            Return New Field(m_rs, col)
        End Get
    End Property
End Class
