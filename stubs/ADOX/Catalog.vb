' Stand-in for ADOX (COM) doing the work on MariaDB: a Catalog lists the tables of its
' connection's database (names come back in lower case from the server).

Public Class Catalog
    Public Property ActiveConnection As ADODB.Connection

    Public ReadOnly Property Tables As List(Of Table)
        Get
            Dim lstTables As New List(Of Table)
            Dim rs As New ADODB.Recordset
            rs.Open("SHOW TABLES", ActiveConnection)
            Do While Not rs.EOF
                lstTables.Add(New Table With {.Name = rs.Fields(0).Value})
                rs.MoveNext()
            Loop
            rs.Close()
            Return lstTables
        End Get
    End Property
End Class

Public Class Table
    Public Property Name As String
End Class
