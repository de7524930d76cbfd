Imports System.Data.OleDb

Partial Module ProceduresModule

    ''' <summary>
    ''' Copies every folder and report of the old-format database at oldPath into the open, newly
    ''' created database. The old root (the folder with the lowest Parent, as PopulateFolders finds
    ''' it) is the open database's root: its values go onto that row, and its folders and reports
    ''' come directly under it. Columns are copied by name; the member name columns an old format
    ''' lacks are built from FullName or from the name parts.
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
        ' The table's columns that have a value in the row, except the skipped ones. Empty values
        ' keep the table's default.
        Dim filled = Function(cols As List(Of String), skip As String(), d As Dictionary(Of String, Object))
                         Return cols.Where(Function(c) Not skip.Contains(c, StringComparer.OrdinalIgnoreCase) AndAlso d.ContainsKey(c) AndAlso d(c) IsNot Nothing AndAlso Not IsDBNull(d(c)) AndAlso CStr(d(c)) <> "").ToList()
                     End Function
        ' Inserts the filled values of the table's columns, except the key.
        Dim insertRow = Sub(table As String, cols As List(Of String), key As String, d As Dictionary(Of String, Object))
                            Dim names = filled(cols, {key}, d)
                            Dim cmd As New OleDbCommand("", newConn)
                            For Each n In names : cmd.Parameters.AddWithValue(n, d(n)) : Next
                            cmd.CommandText = "INSERT into " & table & " (" & String.Join(", ", names) & ") values(" & String.Join(", ", names.Select(Function(n) "?")) & ")"
                            cmd.ExecuteNonQuery()
                        End Sub

        ' The root, new and old, is the folder with the lowest Parent, as PopulateFolders finds it.
        Dim rootID As Integer = CInt(New OleDbCommand("Select FolderID from Folders where Parent is not null order by Parent", newConn).ExecuteScalar())
        Dim oldRootID As Integer = CInt(New OleDbCommand("Select FolderID from Folders where Parent is not null order by Parent", oldConn).ExecuteScalar())

        ' Each folder is inserted under the root first; its parent is set once every new id is known.
        ' The old root's values are written onto the root, which keeps its FolderID and Parent.
        Dim tree As New List(Of ConvertFolderTreeClass)
        Dim tableCols = newColumns("Folders")
        Dim reader = New OleDbCommand("Select * from Folders", oldConn).ExecuteReader()
        Do While reader.Read
            Dim d = readRow(reader)
            tree.Add(New ConvertFolderTreeClass With {.OldFolderID = CInt(d("FolderID")), .OldParentID = If(IsDBNull(d("Parent")), 0, CInt(d("Parent")))})
            If tree.Last.OldFolderID = oldRootID Then
                Dim names = filled(tableCols, {"FolderID", "Parent"}, d)
                Dim cmd As New OleDbCommand("Update Folders Set " & String.Join(", ", names.Select(Function(n) n & " = ?")) & " Where FolderID = ?", newConn)
                For Each n In names : cmd.Parameters.AddWithValue(n, d(n)) : Next
                cmd.Parameters.AddWithValue("FolderID", rootID)
                cmd.ExecuteNonQuery()
                tree.Last.NewFolderID = rootID
            Else
                d("Parent") = rootID
                insertRow("Folders", tableCols, "FolderID", d)
                tree.Last.NewFolderID = CInt(New OleDbCommand("Select max(FolderID) from Folders", newConn).ExecuteScalar())
            End If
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
