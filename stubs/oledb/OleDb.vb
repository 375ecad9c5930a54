' Stand-in for System.Data.OleDb, whose Jet (Access) engine Mono lacks. Compiled into Icaro.exe,
' it replaces the framework's OleDb for every caller: the same calls run on SQLite through
' System.Data.SQLite, so an .mdb or .icaro file is an SQLite file. Only the members the program
' calls are here. Parameters bind by position in the order added, as OleDb does, whether the
' text marks them with ? or with @name.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly cn As SQLiteConnection

        Public Sub New(ByVal connectionString As String)
            cn = New SQLiteConnection(connectionString)
        End Sub

        Public Sub Open()
            cn.Open()
        End Sub

        Public Function OpenAsync() As Task
            Return cn.OpenAsync()
        End Function

        Public Sub Close()
            cn.Close()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return cn.State
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            cn.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly cmd As New SQLiteCommand
        Private mConn As OleDbConnection

        Public ReadOnly Parameters As New OleDbParameterCollection(cmd)

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String

        Public Property Connection As OleDbConnection
            Get
                Return mConn
            End Get
            Set(value As OleDbConnection)
                mConn = value
                ' Setting Nothing fails here on value.cn, while OleDbCommand accepts a null
                ' connection.
                cmd.Connection = value.cn
            End Set
        End Property

        Private Sub Prepara()
            cmd.CommandText = Regex.Replace(CommandText, "@\w+", "?")
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Prepara()
            Return cmd.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Prepara()
            Dim t As New DataTable
            Using dr As SQLiteDataReader = cmd.ExecuteReader()
                ' Each column is added by name only, which makes it a String column, so every
                ' value read back is text (DBNull stays DBNull) and typed getters such as GetInt32
                ' do not find the stored type, unlike OleDb, which keeps each column's own type.
                For i As Integer = 0 To dr.FieldCount - 1
                    ' A repeated column name is given a name the DataTable makes up, so GetName
                    ' returns that name and lookup by the repeated name finds only the first such
                    ' column, while OleDb reports the name as it is.
                    t.Columns.Add(If(t.Columns.Contains(dr.GetName(i)), Nothing, dr.GetName(i)))
                Next
                While dr.Read()
                    Dim v(dr.FieldCount - 1) As Object
                    dr.GetValues(v)
                    t.Rows.Add(v)
                End While
            End Using
            Return New OleDbDataReader(t)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            cmd.Dispose()
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly cmd As SQLiteCommand

        Friend Sub New(ByVal c As SQLiteCommand)
            cmd = c
        End Sub

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            cmd.Parameters.Add(New SQLiteParameter With {.Value = value})
        End Sub

        Public Sub Clear()
            cmd.Parameters.Clear()
        End Sub

    End Class

    ''' <summary>
    ''' The rows of a query, read whole when the command runs; columns are found by name. The
    ''' members below only hand on to the rows, as an IDataReader must offer them.
    ''' </summary>
    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly r As DataTableReader

        Friend Sub New(ByVal t As DataTable)
            r = t.CreateDataReader()
        End Sub

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return r(name)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return r(i)
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return r.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return r.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return r.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return r.RecordsAffected
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return r.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return r.NextResult()
        End Function
        Public Overrides Sub Close()
            r.Close()
        End Sub
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return r.GetOrdinal(name)
        End Function
        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return r.GetValues(values)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return r.GetEnumerator()
        End Function
        Public Overrides Function GetBytes(ByVal i As Integer, ByVal o As Long, ByVal b() As Byte, ByVal bo As Integer, ByVal n As Integer) As Long
            Return r.GetBytes(i, o, b, bo, n)
        End Function
        Public Overrides Function GetChars(ByVal i As Integer, ByVal o As Long, ByVal b() As Char, ByVal bo As Integer, ByVal n As Integer) As Long
            Return r.GetChars(i, o, b, bo, n)
        End Function
        Public Overrides Function GetBoolean(ByVal i As Integer) As Boolean
            Return r.GetBoolean(i)
        End Function
        Public Overrides Function GetByte(ByVal i As Integer) As Byte
            Return r.GetByte(i)
        End Function
        Public Overrides Function GetChar(ByVal i As Integer) As Char
            Return r.GetChar(i)
        End Function
        Public Overrides Function GetDateTime(ByVal i As Integer) As Date
            Return r.GetDateTime(i)
        End Function
        Public Overrides Function GetDecimal(ByVal i As Integer) As Decimal
            Return r.GetDecimal(i)
        End Function
        Public Overrides Function GetDouble(ByVal i As Integer) As Double
            Return r.GetDouble(i)
        End Function
        Public Overrides Function GetFieldType(ByVal i As Integer) As Type
            Return r.GetFieldType(i)
        End Function
        Public Overrides Function GetFloat(ByVal i As Integer) As Single
            Return r.GetFloat(i)
        End Function
        Public Overrides Function GetGuid(ByVal i As Integer) As Guid
            Return r.GetGuid(i)
        End Function
        Public Overrides Function GetInt16(ByVal i As Integer) As Short
            Return r.GetInt16(i)
        End Function
        Public Overrides Function GetInt32(ByVal i As Integer) As Integer
            Return r.GetInt32(i)
        End Function
        Public Overrides Function GetInt64(ByVal i As Integer) As Long
            Return r.GetInt64(i)
        End Function
        Public Overrides Function GetName(ByVal i As Integer) As String
            Return r.GetName(i)
        End Function
        Public Overrides Function GetString(ByVal i As Integer) As String
            Return r.GetString(i)
        End Function
        Public Overrides Function GetValue(ByVal i As Integer) As Object
            Return r.GetValue(i)
        End Function
        Public Overrides Function IsDBNull(ByVal i As Integer) As Boolean
            Return r.IsDBNull(i)
        End Function
        Public Overrides Function GetDataTypeName(ByVal i As Integer) As String
            Return r.GetDataTypeName(i)
        End Function

    End Class

End Namespace
