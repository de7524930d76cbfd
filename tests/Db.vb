Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Fresh copies of the program's empty database for the tests, the database read and written as
''' the tests' own fixtures ("?" marks take the values in order), and events raised as a user's.
''' </summary>
Public Module Db
    Private ReadOnly output As String = AppDomain.CurrentDomain.BaseDirectory

    Public Function NewDatabase() As String
        Dim path = NewPath()
        IO.File.Copy(IO.Path.Combine(output, "Data", "NF98A_Empty.accdb"), path)
        Return path
    End Function

    ''' <summary>
    ''' A path for a database that does not exist yet. The test host's folder, the program's folder
    ''' for Application.StartupPath, gets the Data folder that the program ships beside it.
    ''' </summary>
    Public Function NewPath() As String
        Dim shipped = IO.Path.Combine(Application.StartupPath, "Data")
        If Not IO.Directory.Exists(shipped) Then
            IO.Directory.CreateDirectory(shipped)
            For Each f In IO.Directory.GetFiles(IO.Path.Combine(output, "Data"))
                IO.File.Copy(f, IO.Path.Combine(shipped, IO.Path.GetFileName(f)), True)
            Next
        End If
        Return IO.Path.Combine(IO.Path.GetTempPath(), "belrebex-" & Guid.NewGuid().ToString("N") & ".accdb")
    End Function

    ''' <summary>Runs a statement for what it writes.</summary>
    Public Sub Exec(path As String, sql As String, ParamArray values() As Object)
        Row(path, sql, values)
    End Sub

    ''' <summary>The first row of a query, each value as text and a date as yyyy-MM-dd.</summary>
    Public Function Row(path As String, sql As String, ParamArray values() As Object) As String()
        Using cn As New SqliteConnection("Data Source=" & path & ";Pooling=False")
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                For Each v In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Using r = cmd.ExecuteReader()
                    r.Read()
                    Return Enumerable.Range(0, r.FieldCount).Select(Function(i) If(TypeOf r.GetValue(i) Is Date, CDate(r.GetValue(i)).ToString("yyyy-MM-dd"), Convert.ToString(r.GetValue(i)))).ToArray()
                End Using
            End Using
        End Using
    End Function

    ''' <summary>Calls a control's protected On... method, as the framework does for a user's action.</summary>
    Public Sub Raise(target As Control, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub
End Module
