' Stand-in for the Access DAO engine on Linux, where no Access engine exists. Databases here are
' SQLite files (see OleDb.vb), so compacting the empty database into a new file is a file copy.
' Only the member the program calls is here.
Namespace Global.Microsoft.Office.Interop.Access.Dao

    Public Class DBEngine

        ''' <summary>
        ''' Copies source to target, with Windows backslashes read as '/'. As in Access, an
        ''' existing target is an error.
        ''' </summary>
        Public Sub CompactDatabase(source As String, target As String)
            IO.File.Copy(source.Replace("\"c, "/"c), target.Replace("\"c, "/"c))
        End Sub

    End Class

End Namespace
