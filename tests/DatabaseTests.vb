''' <summary>
''' Drives NF_Main's database menu items (create, open, close and convert) as xUnit facts, and
''' checks the saved DBPath setting, the folder tree, the report list, the enabled buttons and the
''' entries in Ui.Seen. Each fact prepares its files first. NewDatabase copies the empty database,
''' OldDatabase rebuilds that copy's Reports table with the marker columns of one format, and Sql
''' seeds rows. The form steps run inside Ui.Run. DBPath is set before NF_Main.Show, so the form
''' starts with that database or with none. Every path or button answer goes to Ui.Answer before the
''' click that needs it.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub CreateDatabaseMakesANewOneFromTheEmptyDatabaseAndOpensIt()
        ' NewPath names a file that does not exist yet, so the first assert proves that Create
        ' Database wrote it.
        Dim path = NewPath()
        Ui.Run(Sub()
                   ' With no path saved, the form starts with nothing open, and the later DBPath
                   ' assert can only pass if the create stored the new path.
                   My.Settings.DBPath = Nothing
                   NF_Main.Show()
                   Ui.Answer(path)
                   NF_Main.CreateDatabaseToolStripMenuItem.PerformClick()
                   Assert.True(IO.File.Exists(path))
                   Assert.Equal(path, My.Settings.DBPath)
                   ' The new database holds only its root folder, so the tree has a single
                   ' top-level node.
                   Assert.Equal(1, NF_Main.tvFolders.Nodes.Count)
                   Assert.True(NF_Main.AddEval.Enabled)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenDatabaseShowsTheFolderTreeAndReportsOfANewFormatDatabase()
        Dim path = NewDatabase()
        ' A report's Parent is the text "a " plus a folder id, so 'a 1' files the report under the
        ' root folder 1, the same folder that Ship's numeric Parent points at.
        Sql(path, "INSERT INTO Folders (Parent, FolderName) VALUES (1, 'Ship')",
            "INSERT INTO Reports (Parent, ReportType, FullName, IsValidated) VALUES ('a 1', 'Eval', 'DOE, JOHN A', 0)")
        Ui.Run(Sub()
                   My.Settings.DBPath = Nothing
                   NF_Main.Show()
                   Ui.Answer(path)
                   NF_Main.OpenDatabaseToolStripMenuItem.PerformClick()
                   Assert.Equal(path, My.Settings.DBPath)
                   Assert.Equal(path, NF_Main.tbxDBPath.Text)
                   Assert.Equal("Ship", NF_Main.tvFolders.Nodes(0).Nodes(0).Text)
                   ' SubItems(1) is the full-name column of the report list.
                   Assert.Equal("DOE, JOHN A", NF_Main.ListView1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
                   Assert.True(NF_Main.AddEval.Enabled)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenDatabaseRefusesOldAndNewerFormatsWithTheirMessageAndKeepsTheOpenOne()
        Dim path = NewDatabase()
        Ui.Run(Sub()
                   ' The valid database is open before the two refused opens, so the asserts after
                   ' them can check that it stayed open and its tree is unchanged.
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   Ui.Answer(OldDatabase(Format32), "OK")
                   NF_Main.OpenDatabaseToolStripMenuItem.PerformClick()
                   ' The expected entry is the caption, a "|", then the start of the message.
                   ' Format32 is refused as not new, while Format34 gets the invalid-format
                   ' message.
                   Assert.StartsWith("BELREBEX - Open Database|The Database to be Opened is not in the New format.", Ui.Seen.Last())
                   Ui.Answer(OldDatabase(Format34), "OK")
                   NF_Main.OpenDatabaseToolStripMenuItem.PerformClick()
                   Assert.StartsWith("BELREBEX - Open Database|The Database to be Opened is invalid.", Ui.Seen.Last())
                   Assert.Equal(path, My.Settings.DBPath)
                   Assert.Equal(1, NF_Main.tvFolders.Nodes.Count)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNewestMarkerColumnOfReportsGivesTheFormat()
        ' Formats 32 and 34 are refused by Open Database.
        For Each c In {(Format31, 31.0F, DBFormat.ValidOld), (Format33, 33.0F, DBFormat.ValidOld), (Format332, 33.2F, DBFormat.Valid)}
            Dim path = OldDatabase(c.Item1)
            Ui.Run(Sub()
                       ' IsThisTheNewDatabaseFormat returns an integer, so the enum is compared
                       ' through CInt. The call also sets oldFileFormat, which is why the next
                       ' assert must come after it.
                       Assert.Equal(CInt(c.Item3), IsThisTheNewDatabaseFormat(path))
                       Assert.Equal(c.Item2, oldFileFormat)
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub CloseDatabaseEmptiesTheScreenAndForgetsThePath()
        Dim path = NewDatabase()
        Sql(path, "INSERT INTO Reports (Parent, ReportType, FullName, IsValidated) VALUES ('a 1', 'Eval', 'DOE, JOHN A', 0)")
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.CloseDatabaseToolStripMenuItem.PerformClick()
                   ' Appending "" turns a Nothing setting into "", so both a cleared Nothing and
                   ' an empty string pass.
                   Assert.Equal("", My.Settings.DBPath & "")
                   Assert.Equal("", NF_Main.tbxDBPath.Text)
                   Assert.Equal(0, NF_Main.tvFolders.Nodes.Count)
                   Assert.Equal(0, NF_Main.ListView1.Items.Count)
                   Assert.Equal("Reports (0 Evals / 0 Chief Evals / 0 Fit Reps)", NF_Main.LblReports.Text)
                   Assert.False(NF_Main.AddEval.Enabled)
                   Assert.False(NF_Main.CloseDatabaseToolStripMenuItem.Enabled)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertDatabaseCopiesTheOldTreeAndReportsIntoTheOpenEmptyDatabase()
        Dim old = OldDatabase(Format33)
        ' The old root keeps FolderID 1 and gets a name and a Rate, so the test can see whether
        ' the convert carries the root's own values into the new root.
        Sql(old, "UPDATE Folders SET FolderName = 'Old Root', Rate = 'ET1' WHERE FolderID = 1",
            "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (5, 1, 'Ship')",
            "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (7, 5, 'Division')",
            "INSERT INTO Reports (Parent, ReportType, FullName, LastName, FirstName, ToDate, IsValidated) VALUES ('a 1', 'Eval', 'DOE, JOHN A', 'DOE', 'JOHN', '2020-03-15', 1)",
            "INSERT INTO Reports (Parent, ReportType, FullName, IsValidated) VALUES ('a 7', 'FitRep', 'ROE, JANE B', 0)")
        ' The target is an empty new-format database, the only kind that the refusal test below
        ' lets a convert write into.
        Dim path = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   Ui.Answer(old)
                   NF_Main.ConvertDatabaseToolStripMenuItem.PerformClick()
                   ' The old root is the new root: its name, its reports and its folders, one level down.
                   Dim root = NF_Main.tvFolders.Nodes.Cast(Of TreeNode).Single()
                   Assert.Equal("Old Root", root.Text)
                   Assert.Equal("Division", root.Nodes(0).Nodes(0).Text)
                   Dim item = NF_Main.ListView1.Items.Cast(Of ListViewItem).Single()
                   ' Columns 1, 3, 4 and 6 are name, type, date and validated. The date is
                   ' compared through CStr of a date literal, so it follows the current culture,
                   ' and IsValidated 1 shows as "True".
                   Assert.Equal({"DOE, JOHN A", "Eval", CStr(#3/15/2020#), "True"}, {item.SubItems(1).Text, item.SubItems(3).Text, item.SubItems(4).Text, item.SubItems(6).Text})
                   ' Selecting Division reloads the list, which should then hold only the report
                   ' filed under old folder 7.
                   NF_Main.tvFolders.SelectedNode = root.Nodes(0).Nodes(0)
                   Assert.Equal("ROE, JANE B", NF_Main.ListView1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
                   Assert.True(NF_Main.AddEval.Enabled)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertDatabaseIsRefusedUnlessAnOldDatabaseGoesIntoAnEmptyNewOne()
        Dim notEmpty = NewDatabase()
        ' One extra folder is enough to make the open database count as not empty.
        Sql(notEmpty, "INSERT INTO Folders (Parent, FolderName) VALUES (1, 'Ship')")
        ' The open database, the database picked to convert (or none) and the message.
        For Each c In {(Nothing, Nothing, "Create a new Database First"),
                       (notEmpty, Nothing, "The Open Database must be empty"),
                       (OldDatabase(Format32), Nothing, "The Open Database is not in the New format."),
                       (OldDatabase(Format34), Nothing, "The Open Database is in an invalid format."),
                       (NewDatabase(), NewDatabase(), "The Selected Database is not in the Old format."),
                       (NewDatabase(), OldDatabase(Format34), "The Selected Database is in an invalid format.")}
            Ui.Run(Sub()
                       ' In the first case, c.Item1 is Nothing, so no database is open when the
                       ' form starts.
                       My.Settings.DBPath = c.Item1
                       NF_Main.Show()
                       ' The node count before and after must match, which proves that a refused
                       ' convert leaves the tree as it was.
                       Dim nodes = NF_Main.tvFolders.GetNodeCount(True)
                       ' Only the cases that get as far as picking a file have a path to answer.
                       ' The "OK" that follows is queued for the refusal message.
                       If c.Item2 IsNot Nothing Then Ui.Answer(c.Item2)
                       Ui.Answer("OK")
                       NF_Main.ConvertDatabaseToolStripMenuItem.PerformClick()
                       Assert.StartsWith("BELREBEX - Convert Database|" & c.Item3, Ui.Seen.Last())
                       Assert.Equal(nodes, NF_Main.tvFolders.GetNodeCount(True))
                       NF_Main.Close()
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub ConvertDatabaseSplitsTheNamePartsFromTheFullNameOfFormat32()
        Dim old = OldDatabase(Format32)
        ' Format32 has a FullName column but no separate name columns. The full name holds a last
        ' name, a comma, a first name, an initial and a suffix, so the listed name matches only if
        ' every part survives the convert.
        Sql(old, "INSERT INTO Reports (Parent, ReportType, FullName, IsValidated) VALUES ('a 1', 'Chief', 'DOE, JOHN A JR', 0)")
        Dim path = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   Ui.Answer(old)
                   NF_Main.ConvertDatabaseToolStripMenuItem.PerformClick()
                   ' A Chief report is listed by the name built from its parts.
                   Assert.Equal("DOE, JOHN A JR", NF_Main.ListView1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
                   NF_Main.Close()
               End Sub)
    End Sub

    ' The columns that make each format (IsThisTheNewDatabaseFormat's marker columns of Reports).
    Private Const Format31 = ""
    ''' <summary>
    ''' Each constant extends the one before it. Format32 adds FullName, Format33 adds the name
    ''' parts, Format332 adds DODID and Format34 adds RaterLN. Each constant starts with ", " so it
    ''' can follow the fixed columns.
    ''' </summary>
    Private Const Format32 = ", FullName TEXT COLLATE NOCASE"
    Private Const Format33 = Format32 & ", LastName TEXT COLLATE NOCASE, FirstName TEXT COLLATE NOCASE, MI TEXT COLLATE NOCASE, Suffix TEXT COLLATE NOCASE"
    Private Const Format332 = Format33 & ", DODID TEXT COLLATE NOCASE"
    Private Const Format34 = Format332 & ", RaterLN TEXT COLLATE NOCASE"

    ''' <summary>
    ''' A database of another format: the empty database with Reports made again with a few columns
    ''' and the given marker columns.
    ''' </summary>
    Private Function OldDatabase(markers As String) As String
        ' Starting from the empty copy keeps its Folders table and root row; only Reports is
        ' dropped and made again.
        Dim path = NewDatabase()
        Sql(path, "DROP TABLE Reports",
            "CREATE TABLE Reports (ReportID INTEGER PRIMARY KEY AUTOINCREMENT, Parent TEXT COLLATE NOCASE, ReportType TEXT COLLATE NOCASE, " &
            "Rate TEXT COLLATE NOCASE, SSN TEXT COLLATE NOCASE, ToDate DATETIME, IsValidated BIT" & markers & ")")
        Return path
    End Function

    ''' <summary>Runs plain SQL on a database file through the program's OleDb.</summary>
    Private Sub Sql(path As String, ParamArray statements() As String)
        ' Each call opens its own connection and closes it after the last statement.
        Dim conn As New OleDb.OleDbConnection("Data Source=" & path)
        conn.Open()
        ' The statements run in the given order, so a DROP can be followed by the CREATE that
        ' replaces the table.
        For Each s In statements
            ' A bare New expression cannot stand as a statement in Visual Basic, so Call is needed
            ' to run the command without keeping it.
            Call New OleDb.OleDbCommand(s, conn).ExecuteNonQuery()
        Next
        conn.Close()
    End Sub

End Class
