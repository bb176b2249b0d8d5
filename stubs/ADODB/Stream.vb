' Stand-in for ADO (COM): an ADODB.Stream kept in memory, for files and pictures stored in
' MariaDB.

Public Class Stream
    Private m_data As MemoryStream
    Public Property Type As StreamTypeEnum

    Public Sub Open()
        m_data = New MemoryStream
    End Sub

    Public Sub LoadFromFile(ByVal FileName As String)
        m_data = New MemoryStream
        Dim abBytes As Byte() = File.ReadAllBytes(FileName)
        m_data.Write(abBytes, 0, abBytes.Length)
        m_data.Position = 0
    End Sub

    Public Function Read() As Byte()
        Dim abBytes(CInt(m_data.Length - m_data.Position) - 1) As Byte
        m_data.Read(abBytes, 0, abBytes.Length)
        Return abBytes
    End Function

    Public Sub Write(ByVal Buffer As Object)
        Dim abBytes As Byte() = Buffer
        m_data.Write(abBytes, 0, abBytes.Length)
    End Sub

    Public Sub SaveToFile(ByVal FileName As String, ByVal Options As SaveOptionsEnum)
        File.WriteAllBytes(FileName, m_data.ToArray())
    End Sub

    Public Sub Close()
        m_data = Nothing
    End Sub
End Class
