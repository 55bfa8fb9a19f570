' Stand-in for SQL Server's client (System.Data.SqlClient): hands on to PostgreSQL through Npgsql.
' Values go to PostgreSQL as text of unknown type, so that the server takes the type of the column
' they meet, as SQL Server converts implicitly; Byte() goes as bytea. DBNull.Value sends NULL; a value
' of Nothing is refused by SqlCommand, as SQL Server refuses it.
Imports System.Globalization
Imports Npgsql
Imports NpgsqlTypes

Namespace Global.System.Data.SqlClient

    Public NotInheritable Class SqlParameter

        Private _sqlDbType As SqlDbType
        Private _typeSet As Boolean

        Public Sub New()
        End Sub

        Public Sub New(parameterName As String, value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        Public Property ParameterName As String = ""
        Public Property Value As Object
        ''' <summary>
        ''' Size, Precision and Scale are stored but never used when the value is sent, whereas
        ''' SqlClient uses Size to declare and truncate string and binary values.
        ''' </summary>
        Public Property Size As Integer
        Public Property Precision As Byte
        Public Property Scale As Byte

        ''' <summary>
        ''' Until set, this reads as the enum's zero member, BigInt, whatever Value holds; SqlClient
        ''' infers it from Value.
        ''' </summary>
        Public Property SqlDbType As SqlDbType
            Get
                Return _sqlDbType
            End Get
            Set(value As SqlDbType)
                _sqlDbType = value
                _typeSet = True
            End Set
        End Property

        ''' <summary>The PostgreSQL parameter; typed only when the server cannot infer the type.</summary>
        Friend Function ToNpgsql(name As String, typed As Boolean) As NpgsqlParameter
            Dim p As New NpgsqlParameter() With {.ParameterName = name}
            Dim v = Value
            If TypeOf v Is DBNull Then
                p.Value = DBNull.Value
                If typed Then p.NpgsqlDbType = TypeFor(Nothing) Else p.NpgsqlDbType = NpgsqlDbType.Unknown
                Return p
            End If
            If TypeOf v Is Byte() Then
                p.NpgsqlDbType = NpgsqlDbType.Bytea
                p.Value = v
                Return p
            End If
            If v.GetType().IsEnum Then v = Convert.ToInt64(v)
            If typed Then
                p.NpgsqlDbType = TypeFor(v)
                If TypeOf v Is Boolean AndAlso p.NpgsqlDbType <> NpgsqlDbType.Boolean Then v = If(CBool(v), 1, 0)
                If TypeOf v Is String AndAlso p.NpgsqlDbType <> NpgsqlDbType.Text Then p.NpgsqlDbType = NpgsqlDbType.Unknown : v = Text(v)
                p.Value = v
            Else
                p.NpgsqlDbType = NpgsqlDbType.Unknown
                p.Value = Text(v)
            End If
            Return p
        End Function

        Private Function TypeFor(v As Object) As NpgsqlDbType
            If _typeSet Then
                Select Case _sqlDbType
                    Case SqlDbType.Bit : Return NpgsqlDbType.Boolean
                    Case SqlDbType.TinyInt, SqlDbType.SmallInt : Return NpgsqlDbType.Smallint
                    Case SqlDbType.Int : Return NpgsqlDbType.Integer
                    Case SqlDbType.BigInt : Return NpgsqlDbType.Bigint
                    Case SqlDbType.Decimal, SqlDbType.Money : Return NpgsqlDbType.Numeric
                    Case SqlDbType.Date : Return NpgsqlDbType.Date
                    Case SqlDbType.DateTime, SqlDbType.DateTime2, SqlDbType.SmallDateTime : Return NpgsqlDbType.Timestamp
                    Case SqlDbType.Time : Return NpgsqlDbType.Time
                    Case SqlDbType.Timestamp, SqlDbType.VarBinary, SqlDbType.Image, SqlDbType.Binary : Return NpgsqlDbType.Bytea
                    Case Else : Return NpgsqlDbType.Text
                End Select
            End If
            If v Is Nothing Then Return NpgsqlDbType.Text
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Boolean : Return NpgsqlDbType.Boolean
                Case TypeCode.Byte, TypeCode.Int16 : Return NpgsqlDbType.Smallint
                Case TypeCode.Int32 : Return NpgsqlDbType.Integer
                Case TypeCode.Int64 : Return NpgsqlDbType.Bigint
                Case TypeCode.Decimal : Return NpgsqlDbType.Numeric
                Case TypeCode.Double, TypeCode.Single : Return NpgsqlDbType.Double
                Case TypeCode.DateTime : Return NpgsqlDbType.Timestamp
            End Select
            If TypeOf v Is TimeSpan Then Return NpgsqlDbType.Time
            Return NpgsqlDbType.Text
        End Function

        Private Shared Function Text(v As Object) As String
            Select Case True
                Case TypeOf v Is String : Return CStr(v)
                Case TypeOf v Is Boolean : Return If(CBool(v), "1", "0")
                Case TypeOf v Is Date
                    Dim d = CDate(v)
                    Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF"), CultureInfo.InvariantCulture)
                Case TypeOf v Is TimeSpan : Return CType(v, TimeSpan).ToString("hh\:mm\:ss\.FFFFFFF", CultureInfo.InvariantCulture).TrimEnd("."c)
                Case TypeOf v Is IFormattable : Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
                Case Else : Return v.ToString()
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Only these adders and Clear are offered; SqlClient's collection also has indexers, Count,
    ''' Remove and Contains.
    ''' </summary>
    Public NotInheritable Class SqlParameterCollection

        Friend ReadOnly Items As New List(Of SqlParameter)

        Public Function Add(parameterName As String, sqlDbType As SqlDbType) As SqlParameter
            Return Ekle(New SqlParameter() With {.ParameterName = parameterName, .SqlDbType = sqlDbType})
        End Function

        Public Function Add(parameterName As String, sqlDbType As SqlDbType, size As Integer) As SqlParameter
            Return Ekle(New SqlParameter() With {.ParameterName = parameterName, .SqlDbType = sqlDbType, .Size = size})
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As SqlParameter
            Return Ekle(New SqlParameter(parameterName, value))
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub

        Private Function Ekle(p As SqlParameter) As SqlParameter
            Items.Add(p)
            Return p
        End Function

    End Class

End Namespace
