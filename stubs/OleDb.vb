' Stand-in for the Access OLE DB provider (System.Data.OleDb) on Linux, where no Access engine
' exists. It is compiled into the program, so these types are used instead of the framework's,
' and it hands every call on to SQLite through Mono.Data.Sqlite: an .accdb file here is an
' SQLite file. Only the members the program calls are here.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Holds "Provider=...;Data Source=..." pairs. The Provider is kept but not used.
    ''' </summary>
    Public Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder
    End Class

    ''' <summary>
    ''' Access raises this for every database error. HResult -2147217904 is what Access gives for
    ''' an unknown name, which it takes as a parameter with no value.
    ''' </summary>
    Public Class OleDbException
        Inherits Exception

        Friend Sub New(message As String, hr As Integer)
            MyBase.New(message)
            HResult = hr
        End Sub

        ''' <summary>Turns an SQLite error into the error Access would raise.</summary>
        Friend Shared Function From(ex As SqliteException) As OleDbException
            Dim unknownName = ex.Message.Contains("no such column") OrElse ex.Message.Contains("Insufficient parameters")
            Return New OleDbException(ex.Message, If(unknownName, -2147217904, -2147467259))
        End Function
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Db As SqliteConnection

        Shared Sub New()
            For Each f In {GetType(LeftFunction), GetType(MidFunction), GetType(ValFunction)}
                SqliteFunction.RegisterFunction(f)
            Next
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Opens the file named by Data Source, with Windows backslashes read as '/'. A missing
        ''' file fails as in Access instead of creating an empty database.
        ''' </summary>
        Public Sub Open()
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim path = CStr(b("Data Source")).Replace("\"c, "/"c)
            If Not IO.File.Exists(path) Then Throw New OleDbException("Could not find file '" & path & "'.", -2147467259)
            Db = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = path, .Pooling = False}.ConnectionString)
            Db.Open()
        End Sub

        ''' <summary>Releases the file at once, so it can be copied or opened again.</summary>
        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property
    End Class

    ''' <summary>Values bound to the placeholders by position, in the order they were added.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        Public Sub AddWithValue(name As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQL runs as written, except outside string literals: each "@name" becomes a "?"
        ''' (Access takes them by position too), and the function Left, a keyword in SQLite, becomes
        ''' AccessLeft. Booleans are stored as 1/0 and Nothing as NULL.
        ''' </summary>
        Private Function Build() As SqliteCommand
            Dim marks = 0
            Dim sql = Regex.Replace(CommandText, "'[^']*'|@\w+|\?|\bLeft(?=\s*\()",
                Function(m)
                    If m.Value.StartsWith("'") Then Return m.Value
                    If m.Value.ToUpper = "LEFT" Then Return "AccessLeft"
                    marks += 1
                    Return "?"
                End Function, RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(sql, Connection.Db)
            For Each v In Parameters.Values.Take(marks)
                If v Is Nothing Then v = DBNull.Value
                If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return cmd
        End Function

        ''' <summary>Whole numbers come back as Integer, as Access Long values do.</summary>
        Friend Shared Function AsAccess(v As Object) As Object
            If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

        Public Sub Dispose()
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Try
                Using cmd = Build()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Function

        Public Function ExecuteScalar() As Object
            Try
                Using cmd = Build()
                    Return AsAccess(cmd.ExecuteScalar())
                End Using
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Function

        ''' <summary>
        ''' All rows are read at once and the SQLite statement is finished, so an open reader holds
        ''' no lock on the file and other connections can write meanwhile.
        ''' </summary>
        Public Function ExecuteReader(Optional behavior As CommandBehavior = CommandBehavior.Default) As OleDbDataReader
            Try
                Using cmd = Build(), r = cmd.ExecuteReader()
                    Return New OleDbDataReader(r)
                End Using
            Catch ex As SqliteException
                Throw OleDbException.From(ex)
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Rows typed by the columns' declared types: INT and INTEGER as Integer, BIT as Boolean (NULL
    ''' as False), DATETIME as Date, DOUBLE as Double, TEXT as String. Names match regardless of case.
    ''' </summary>
    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly names As New List(Of String)
        Private ReadOnly rows As New List(Of Object())
        Private row As Integer = -1

        Friend Sub New(r As SqliteDataReader)
            For i = 0 To r.FieldCount - 1
                names.Add(r.GetName(i))
            Next
            While r.Read()
                Dim values(r.FieldCount - 1) As Object
                For i = 0 To r.FieldCount - 1
                    values(i) = OleDbCommand.AsAccess(r.GetValue(i))
                    If values(i) Is DBNull.Value AndAlso r.GetDataTypeName(i).ToUpper = "BIT" Then values(i) = False
                Next
                rows.Add(values)
            End While
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return rows(row)(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Dim i = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                Return rows(row)(i)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rows.Count > 0
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return names.Count
            End Get
        End Property

        Public Function GetName(index As Integer) As String
            Return names(index)
        End Function

        Public Function Read() As Boolean
            row += 1
            Return row < rows.Count
        End Function

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Access functions that SQLite lacks (it has its own IIf). A Null argument gives Null.

    <SqliteFunction(Name:="AccessLeft", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class LeftFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            Return Strings.Left(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="Mid", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class MidFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            If args.Length = 2 Then Return Strings.Mid(CStr(args(0)), CInt(args(1)))
            Return Strings.Mid(CStr(args(0)), CInt(args(1)), CInt(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="Val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class ValFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is DBNull.Value Then Return DBNull.Value
            Return Conversion.Val(CStr(args(0)))
        End Function
    End Class

End Namespace
