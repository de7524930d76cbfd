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
                          Dim rowValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                          For y = 0 To dr.FieldCount - 1 : rowValues(dr.GetName(y)) = dr(y) : Next
                          Return rowValues
                      End Function
        ' The table's columns that have a value in the row, except the skipped ones. Empty values
        ' keep the table's default.
        Dim filled = Function(cols As List(Of String), skip As String(), rowValues As Dictionary(Of String, Object))
                         Return cols.Where(Function(columnName) Not skip.Contains(columnName, StringComparer.OrdinalIgnoreCase) AndAlso rowValues.ContainsKey(columnName) AndAlso rowValues(columnName) IsNot Nothing AndAlso Not IsDBNull(rowValues(columnName)) AndAlso CStr(rowValues(columnName)) <> "").ToList()
                     End Function
        ' Inserts the filled values of the table's columns, except the key.
        Dim insertRow = Sub(table As String, cols As List(Of String), key As String, rowValues As Dictionary(Of String, Object))
                            Dim names = filled(cols, {key}, rowValues)
                            Dim cmd As New OleDbCommand("", newConn)
                            For Each columnName In names : cmd.Parameters.AddWithValue(columnName, rowValues(columnName)) : Next
                            cmd.CommandText = "INSERT into " & table & " (" & String.Join(", ", names) & ") values(" & String.Join(", ", names.Select(Function(columnName) "?")) & ")"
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
            Dim rowValues = readRow(reader)
            tree.Add(New ConvertFolderTreeClass With {.OldFolderID = CInt(rowValues("FolderID")), .OldParentID = If(IsDBNull(rowValues("Parent")), 0, CInt(rowValues("Parent")))})
            If tree.Last.OldFolderID = oldRootID Then
                Dim names = filled(tableCols, {"FolderID", "Parent"}, rowValues)
                Dim cmd As New OleDbCommand("Update Folders Set " & String.Join(", ", names.Select(Function(columnName) columnName & " = ?")) & " Where FolderID = ?", newConn)
                For Each columnName In names : cmd.Parameters.AddWithValue(columnName, rowValues(columnName)) : Next
                cmd.Parameters.AddWithValue("FolderID", rootID)
                cmd.ExecuteNonQuery()
                tree.Last.NewFolderID = rootID
            Else
                rowValues("Parent") = rootID
                insertRow("Folders", tableCols, "FolderID", rowValues)
                tree.Last.NewFolderID = CInt(New OleDbCommand("Select max(FolderID) from Folders", newConn).ExecuteScalar())
            End If
        Loop
        reader.Close()

        For Each folder In tree
            Dim parentFolder = tree.Find(Function(treeFolder) treeFolder.OldFolderID = folder.OldParentID)
            If parentFolder IsNot Nothing Then
                Dim cmd As New OleDbCommand("Update Folders Set Parent = ? Where FolderID = ?", newConn)
                cmd.Parameters.AddWithValue("Parent", parentFolder.NewFolderID)
                cmd.Parameters.AddWithValue("FolderID", folder.NewFolderID)
                cmd.ExecuteNonQuery()
            End If
        Next

        tableCols = newColumns("Reports")
        reader = New OleDbCommand("Select * from Reports", oldConn).ExecuteReader()
        Do While reader.Read
            Dim rowValues = readRow(reader)
            Dim columnValue = Function(columnName As String) If(rowValues.ContainsKey(columnName), rowValues(columnName), DBNull.Value)
            ' Format 31 has no FullName: build it as the Chief form does. Formats without the parts
            ' (32): split them from FullName.
            If Not rowValues.ContainsKey("FullName") Then
                rowValues("FullName") = Left(CombineNameFields(columnValue("FirstName"), columnValue("MI"), columnValue("LastName"), columnValue("Suffix")), 27)
            Else
                For Each part In {"LastName", "FirstName", "MI", "Suffix"}
                    If Not rowValues.ContainsKey(part) Then rowValues(part) = GetNameField(part, rowValues("FullName"))
                Next
            End If
            Dim folder = tree.Find(Function(treeFolder) "a " & treeFolder.OldFolderID = Sanitize(columnValue("Parent")))
            rowValues("Parent") = "a " & If(folder Is Nothing, rootID, folder.NewFolderID)
            insertRow("Reports", tableCols, "ReportID", rowValues)
        Loop
        reader.Close()

        oldConn.Close()
        newConn.Close()
    End Sub

End Module
