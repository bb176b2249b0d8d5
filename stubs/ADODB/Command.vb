' Stand-in for ADO (COM) doing the work on MariaDB: a Command is only a source for
' Recordset.Open; its parameters fill the "?" marks in order.

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String
    Public ReadOnly Property Parameters As New Parameters

    Public Function CreateParameter(ByVal Name As String, ByVal Type As DataTypeEnum, ByVal Direction As ParameterDirectionEnum, ByVal Size As Integer, ByVal Value As Object) As Parameter
        Return New Parameter With {.Value = Value}
    End Function
End Class

Public Class Parameters
    Friend Items As New List(Of Parameter)

    Public Sub Append(ByVal Item As Parameter)
        Items.Add(Item)
    End Sub
End Class

Public Class Parameter
    Public Property Value As Object
End Class
