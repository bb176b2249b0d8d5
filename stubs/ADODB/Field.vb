' Stand-in for ADO (COM) doing the work on MariaDB: a Field reads and writes the Recordset's
' current row. It converts like its Value (IConvertible) and joins with &, so rs!Name works
' without .Value.

Public Class Field
    Implements IConvertible, IFormattable
    Private m_rs As Recordset
    Private m_col As DataColumn

    Friend Sub New(ByVal rs As Recordset, ByVal col As DataColumn)
        m_rs = rs
        m_col = col
    End Sub

    ' DBNull for Null.
    Public Property Value As Object
        Get
            Return m_rs.CurrentRow()(m_col)
        End Get
        Set(ByVal v As Object)
            m_rs.SetValue(m_col, v)
        End Set
    End Property

    Public ReadOnly Property Name As String
        Get
            Return m_col.ColumnName
        End Get
    End Property

    Public Sub AppendChunk(ByVal Data As Object)
        Value = Data
    End Sub

    Public Shared Operator &(ByVal Left As Field, ByVal Right As Object) As Object
        Return Left.Value & Right
    End Operator

    Public Shared Operator &(ByVal Left As Object, ByVal Right As Field) As Object
        Return Left & Right.Value
    End Operator

    Public Overrides Function ToString() As String
        Return Convert.ToString(Value)
    End Function

    Public Overloads Function ToString(ByVal format As String, ByVal provider As IFormatProvider) As String Implements IFormattable.ToString
        If TypeOf Value Is IFormattable Then Return DirectCast(Value, IFormattable).ToString(format, provider)
        Return Convert.ToString(Value, provider)
    End Function

    Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
        Return Convert.GetTypeCode(Value)
    End Function

    Public Function ToBoolean(ByVal provider As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
        Return Convert.ToBoolean(Value, provider)
    End Function

    Public Function ToChar(ByVal provider As IFormatProvider) As Char Implements IConvertible.ToChar
        Return Convert.ToChar(Value, provider)
    End Function

    Public Function ToSByte(ByVal provider As IFormatProvider) As SByte Implements IConvertible.ToSByte
        Return Convert.ToSByte(Value, provider)
    End Function

    Public Function ToByte(ByVal provider As IFormatProvider) As Byte Implements IConvertible.ToByte
        Return Convert.ToByte(Value, provider)
    End Function

    Public Function ToInt16(ByVal provider As IFormatProvider) As Short Implements IConvertible.ToInt16
        Return Convert.ToInt16(Value, provider)
    End Function

    Public Function ToUInt16(ByVal provider As IFormatProvider) As UShort Implements IConvertible.ToUInt16
        Return Convert.ToUInt16(Value, provider)
    End Function

    Public Function ToInt32(ByVal provider As IFormatProvider) As Integer Implements IConvertible.ToInt32
        Return Convert.ToInt32(Value, provider)
    End Function

    Public Function ToUInt32(ByVal provider As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
        Return Convert.ToUInt32(Value, provider)
    End Function

    Public Function ToInt64(ByVal provider As IFormatProvider) As Long Implements IConvertible.ToInt64
        Return Convert.ToInt64(Value, provider)
    End Function

    Public Function ToUInt64(ByVal provider As IFormatProvider) As ULong Implements IConvertible.ToUInt64
        Return Convert.ToUInt64(Value, provider)
    End Function

    Public Function ToSingle(ByVal provider As IFormatProvider) As Single Implements IConvertible.ToSingle
        Return Convert.ToSingle(Value, provider)
    End Function

    Public Function ToDouble(ByVal provider As IFormatProvider) As Double Implements IConvertible.ToDouble
        Return Convert.ToDouble(Value, provider)
    End Function

    Public Function ToDecimal(ByVal provider As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
        Return Convert.ToDecimal(Value, provider)
    End Function

    Public Function ToDateTime(ByVal provider As IFormatProvider) As Date Implements IConvertible.ToDateTime
        Return Convert.ToDateTime(Value, provider)
    End Function

    Public Overloads Function ToString(ByVal provider As IFormatProvider) As String Implements IConvertible.ToString
        Return Convert.ToString(Value, provider)
    End Function

    Public Function ToType(ByVal conversionType As Type, ByVal provider As IFormatProvider) As Object Implements IConvertible.ToType
        Return Convert.ChangeType(Value, conversionType, provider)
    End Function
End Class
