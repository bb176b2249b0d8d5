' Stand-in for System.Management (WMI, which Mono lacks): only Win32_LogicalDisk's VolumeSerialNumber, as modEmployee.GetHDSerial reads it, taken from this machine's identifier.

Namespace System.Management

    Public Class ManagementObject
        Public ReadOnly Property Properties As PropertyDataCollection

        Public Sub New(path As String)
            Properties = New PropertyDataCollection With {.Path = path}
        End Sub
    End Class

    Public Class PropertyDataCollection
        Friend Path As String

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                If Not Path.StartsWith("Win32_LogicalDisk.", StringComparison.OrdinalIgnoreCase) OrElse propertyName <> "VolumeSerialNumber" Then
                    Throw New NotSupportedException(Path & " " & propertyName)
                End If
                Return New PropertyData With {.Value = VolumeSerialNumber()}
            End Get
        End Property

        ' Eight upper-case hex digits, as Windows gives a volume serial: the start of a SHA-256 hash
        ' of /etc/machine-id (or /var/lib/dbus/machine-id), so it stays the same on this machine.
        Private Shared Function VolumeSerialNumber() As String
            Dim idFile As String = "/etc/machine-id"
            If Not File.Exists(idFile) Then idFile = "/var/lib/dbus/machine-id"
            Dim id As String = File.ReadAllText(idFile).Trim()
            Using sha As SHA256 = SHA256.Create()
                Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(id)), 0, 4).Replace("-", "")
            End Using
        End Function
    End Class

    Public Class PropertyData
        Public Property Value As Object
    End Class

End Namespace
