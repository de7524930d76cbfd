Imports System.Data.OleDb

Partial Module ProceduresModule

    ''' <summary>
    ''' Copies every folder and report of the old-format database at oldPath into the open, newly
    ''' created database. Folders whose parent is not an old folder (the old root, Parent=0) go
    ''' under the open database's root. Columns are copied by name; the member name columns an old
    ''' format lacks are built from FullName or from the name parts.
    ''' </summary>
    Public Sub ConvertOldDatabasetoNewDatabase(ByVal oldPath As String)
        Dim oldBuilder = AddDataDBPath(oldPath)
        AddDBProvider(oldBuilder)
        Dim newBuilder = AddDataSourceDBPath
        AddDBProvider(newBuilder)
        Dim oldConn As New OleDbConnection(oldBuilder.ConnectionString)
        Dim newConn As New OleDbConnection(newBuilder.ConnectionString)
        oldConn.Open()
        newConn.Open()

        ' The column names of a table in the open database.
        Dim newColumns = Function(table As String)
                             Dim cols As New List(Of String)
                             Dim dr = New OleDbCommand("Select * from " & table, newConn).ExecuteReader(CommandBehavior.KeyInfo)
                             For y = 0 To dr.FieldCount - 1 : cols.Add(dr.GetName(y)) : Next
                             dr.Close()
                             Return cols
                         End Function
        ' One old row by column name.
        Dim readRow = Function(dr As OleDbDataReader)
                          Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                          For y = 0 To dr.FieldCount - 1 : d(dr.GetName(y)) = dr(y) : Next
                          Return d
                      End Function
        ' Inserts the values of the table's columns, except the key and empty values, which keep
        ' the table's default.
        Dim insertRow = Sub(table As String, cols As List(Of String), key As String, d As Dictionary(Of String, Object))
                            Dim cmd As New OleDbCommand("", newConn), names As New List(Of String)
                            For Each c In cols
                                If Not c.Equals(key, StringComparison.OrdinalIgnoreCase) AndAlso d.ContainsKey(c) AndAlso d(c) IsNot Nothing AndAlso Not IsDBNull(d(c)) AndAlso CStr(d(c)) <> "" Then
                                    names.Add(c)
                                    cmd.Parameters.AddWithValue(c, d(c))
                                End If
                            Next
                            cmd.CommandText = "INSERT into " & table & " (" & String.Join(", ", names) & ") values(" & String.Join(", ", names.Select(Function(n) "?")) & ")"
                            cmd.ExecuteNonQuery()
                        End Sub

        ' The root is the folder with the lowest Parent, as PopulateFolders finds it.
        Dim rootID As Integer = CInt(New OleDbCommand("Select FolderID from Folders where Parent is not null order by Parent", newConn).ExecuteScalar())

        ' Each folder is inserted under the root first; its parent is set once every new id is known.
        Dim tree As New List(Of ConvertFolderTreeClass)
        Dim tableCols = newColumns("Folders")
        Dim reader = New OleDbCommand("Select * from Folders", oldConn).ExecuteReader()
        Do While reader.Read
            Dim d = readRow(reader)
            tree.Add(New ConvertFolderTreeClass With {.OldFolderID = CInt(d("FolderID")), .OldParentID = If(IsDBNull(d("Parent")), 0, CInt(d("Parent")))})
            d("Parent") = rootID
            insertRow("Folders", tableCols, "FolderID", d)
            tree.Last.NewFolderID = CInt(New OleDbCommand("Select max(FolderID) from Folders", newConn).ExecuteScalar())
        Loop
        reader.Close()

        For Each f In tree
            Dim p = tree.Find(Function(t) t.OldFolderID = f.OldParentID)
            If p IsNot Nothing Then
                Dim cmd As New OleDbCommand("Update Folders Set Parent = ? Where FolderID = ?", newConn)
                cmd.Parameters.AddWithValue("Parent", p.NewFolderID)
                cmd.Parameters.AddWithValue("FolderID", f.NewFolderID)
                cmd.ExecuteNonQuery()
            End If
        Next

        tableCols = newColumns("Reports")
        reader = New OleDbCommand("Select * from Reports", oldConn).ExecuteReader()
        Do While reader.Read
            Dim d = readRow(reader)
            Dim g = Function(c As String) If(d.ContainsKey(c), d(c), DBNull.Value)
            ' Format 31 has no FullName: build it as the Chief form does. Formats without the parts
            ' (32): split them from FullName.
            If Not d.ContainsKey("FullName") Then
                d("FullName") = Left(CombineNameFields(g("FirstName"), g("MI"), g("LastName"), g("Suffix")), 27)
            Else
                For Each part In {"LastName", "FirstName", "MI", "Suffix"}
                    If Not d.ContainsKey(part) Then d(part) = GetNameField(part, d("FullName"))
                Next
            End If
            Dim f = tree.Find(Function(t) "a " & t.OldFolderID = Sanitize(g("Parent")))
            d("Parent") = "a " & If(f Is Nothing, rootID, f.NewFolderID)
            insertRow("Reports", tableCols, "ReportID", d)
        Loop
        reader.Close()

        oldConn.Close()
        newConn.Close()
    End Sub

End Module
