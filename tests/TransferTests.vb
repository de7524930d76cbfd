''' <summary>
''' Drives the moving of folders and reports between database files through NF_Main and its child
''' screens. It covers exporting a folder or one report to a new file, and importing a whole folder
''' or chosen reports from another file. It also covers refusing files of another format or a folder
''' placed too deep, and finding reports by name or SSN. Tests build folders with AddFolder and
''' reports with AddChief through the real screens, then compare trimmed, sorted names from the
''' lists' second column. Dialogs get their replies from Ui.Answer before the click that opens them.
''' </summary>
Public Class TransferTests

    ''' <summary>Adds a folder under the selected one through the folder screen.</summary>
    Private Shared Sub AddFolder(name As String)
        ' The new folder goes under whichever node is selected in tvFolders.
        NF_Main.AddFolder.PerformClick()
        NF_Template.tbTFolderName.Text = name
        NF_Template.cmdSave.PerformClick()
    End Sub

    ''' <summary>Adds a Chief report to the selected folder through the Chief screen.</summary>
    Private Shared Sub AddChief(lastName As String, firstName As String, ssn As String)
        ' Each call saves and closes NF_Chief, so the next call starts a fresh Chief report in the
        ' same selected folder.
        NF_Main.AddChief.PerformClick()
        NF_Chief.tbCLastName.Text = lastName
        NF_Chief.tbCFirstName.Text = firstName
        ' Leaving the first name box, as tabbing on does, builds the full name.
        NF_Chief.tbCFirstName.Focus()
        NF_Chief.mbCSocSecNm.Focus()
        NF_Chief.mbCSocSecNm.Text = ssn
        NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
        NF_Chief.CloseToolStripMenuItem.PerformClick()
    End Sub

    Private Shared Function Node(tree As TreeView, text As String) As TreeNode
        ' Searches every level of the tree and returns the first node with that text. First throws
        ' when nothing matches, which fails the test at once.
        Return All(tree.Nodes).First(Function(n) n.Text = text)
    End Function

    Private Shared Function All(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Flattens the tree depth-first, each node before its children, so Root comes before Deck
        ' in the import tree check.
        Return nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(All(n.Nodes)))
    End Function

    Private Shared Function Names(list As ListView) As String()
        ' Column 1 holds the shown name, LAST, FIRST for Chief reports. Trimming and sorting make
        ' checks ignore padding and list order.
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text.Trim()).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>The name shown in the one selected row of the main report list.</summary>
    Private Shared Function Selected() As String
        ' Single throws unless exactly one row is selected, so a find that selects none or several
        ' rows fails here.
        Return NF_Main.ListView1.SelectedItems.Cast(Of ListViewItem).Single().SubItems(1).Text.Trim()
    End Function

    Private Shared Sub SelectRow(list As ListView, name As String)
        list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text.Trim() = name).Selected = True
    End Sub

    ''' <summary>A database whose Reports table has the marker columns of another file version.</summary>
    Private Shared Function OtherVersionDatabase(columns As String) As String
        Dim path = NewPath()
        ' An empty file is written first. The connection then creates only the Reports table, with
        ' the given columns beside ReportID; the format checks below read these column sets.
        IO.File.WriteAllBytes(path, {})
        Dim cn As New OleDb.OleDbConnection("Data Source=" & path)
        cn.Open()
        Call New OleDb.OleDbCommand("CREATE TABLE Reports (ReportID INTEGER PRIMARY KEY AUTOINCREMENT, " & columns & ")", cn).ExecuteNonQuery()
        cn.Close()
        Return path
    End Function

    <Fact>
    Public Sub ExportFolderMakesADatabaseHoldingTheFolderAndItsReports()
        Dim path = NewDatabase()
        Dim exported = NewPath()
        Dim root = NewPath()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   AddFolder("Deck")
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   AddChief("SMITH", "JOHN", "123456789")
                   AddChief("JONES", "MARY", "987654321")
                   ' Deck is selected again so its list is read back for the check.
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   Assert.Equal({"JONES, MARY", "SMITH, JOHN"}, Names(NF_Main.ListView1))
                   ' exported replies to the save dialog that ExportFolder opens.
                   Ui.Answer(exported)
                   NF_Main.ExportFolder.PerformClick()
                   ' The Root folder, made with no counseling date, exports too.
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   Ui.Answer(root)
                   NF_Main.ExportFolder.PerformClick()
                   Ui.Answer(exported)
                   ' Opening the exported file shows Deck as the top node with both its reports,
                   ' so the exported folder stands at the top of the new file.
                   NF_Main.OpenDatabaseToolStripMenuItem.PerformClick()
                   Assert.Equal(exported, NF_Main.tbxDBPath.Text)
                   Assert.Equal("Deck", NF_Main.tvFolders.Nodes(0).Text)
                   Assert.Equal({"JONES, MARY", "SMITH, JOHN"}, Names(NF_Main.ListView1))
                   Ui.Answer(root)
                   NF_Main.OpenDatabaseToolStripMenuItem.PerformClick()
                   Assert.Equal("Root", NF_Main.tvFolders.Nodes(0).Text)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportFolderCopiesItAndItsReportsUnderTheSelectedFolder()
        Dim source = NewDatabase()
        Dim target = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = source
                   NF_Main.Show()
                   AddFolder("Deck")
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   AddChief("SMITH", "JOHN", "123456789")
                   AddChief("JONES", "MARY", "987654321")
                   NF_Main.Close()
                   My.Settings.DBPath = target
                   NF_Main.Show()
                   AddFolder("Ops")
                   ' The target's Root is selected, so the imported folder is added under it,
                   ' beside Ops.
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   ' source replies to the file dialog of Import. NF_Import then shows that file's
                   ' folders and reports.
                   Ui.Answer(source)
                   NF_Main.Import.PerformClick()
                   Assert.True(NF_Import.Visible)
                   Assert.Equal({"Root", "Deck"}, All(NF_Import.TreeView1.Nodes).Select(Function(n) n.Text).ToArray())
                   NF_Import.TreeView1.SelectedNode = Node(NF_Import.TreeView1, "Deck")
                   Assert.Equal({"JONES, MARY", "SMITH, JOHN"}, Names(NF_Import.ListView1))
                   ' No row of NF_Import's list is selected, and the whole Deck folder comes
                   ' across. With a row selected, as in the test further down, only that report
                   ' does.
                   NF_Import.cmdImport.PerformClick()
                   Assert.False(NF_Import.Visible)
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   Assert.Equal({"JONES, MARY", "SMITH, JOHN"}, Names(NF_Main.ListView1))
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FindReportSelectsItsFolderAndRowByNameOrSsnThenFindsTheNext()
        Dim path = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   AddFolder("Deck")
                   AddFolder("Ops")
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   AddChief("SMITH", "JOHN", "123456789")
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Ops")
                   AddChief("JONES", "MARY", "987654321")
                   AddChief("SMITHERS", "ANN", "555443333")
                   ' The search starts with Root selected, so the hits are found in Deck and then
                   ' in Ops.
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   NF_Main.FindReportToolStripMenuItem.PerformClick()
                   NF_Search.cbSName.Checked = True
                   ' The lowercase criterion still matches SMITH, JOHN and later SMITHERS, ANN.
                   ' Name matching therefore ignores case and accepts a longer name that holds the
                   ' text.
                   NF_Search.tbSCriteria.Text = "smith"
                   NF_Search.cmdSFind.PerformClick()
                   Assert.Equal("Deck", NF_Main.tvFolders.SelectedNode.Text)
                   Assert.Equal("SMITH, JOHN", Selected())
                   ' After a hit the button turns into Find Next, and the next press continues
                   ' from the last match.
                   Assert.Equal("Find Next", NF_Search.cmdSFind.Text)
                   NF_Search.cmdSFind.PerformClick()
                   Assert.Equal("Ops", NF_Main.tvFolders.SelectedNode.Text)
                   Assert.Equal("SMITHERS, ANN", Selected())
                   ' Past the last hit: not found, and the next search starts over.
                   Ui.Answer("OK")
                   NF_Search.cmdSFind.PerformClick()
                   Assert.Equal("Search Results|SMITH Not Found", Ui.Seen.Last())
                   ' After the not-found message the button reads Find again. The message shows
                   ' the criterion in upper case.
                   Assert.Equal("Find", NF_Search.cmdSFind.Text)
                   NF_Search.cbSName.Checked = False
                   ' Switching to the SSN box makes the same button search by SSN.
                   NF_Search.cbSSSN.Checked = True
                   NF_Search.tbSCriteria.Text = "987654321"
                   NF_Search.cmdSFind.PerformClick()
                   Assert.Equal("Ops", NF_Main.tvFolders.SelectedNode.Text)
                   Assert.Equal("JONES, MARY", Selected())
                   NF_Search.Close()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportReportCopiesOnlyTheSelectedReportAndCancelWritesNothing()
        Dim path = NewDatabase()
        Dim exported = NewPath()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   AddFolder("Deck")
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   AddChief("SMITH", "JOHN", "123456789")
                   AddChief("JONES", "MARY", "987654321")
                   SelectRow(NF_Main.ListView1, "JONES, MARY")
                   Ui.Answer(exported)
                   ' Both the menu entry and the ExportReport button are used. The second one gets
                   ' Cancel from its dialog.
                   NF_Main.ExportReportToolStripMenuItem.PerformClick()
                   ' A cancelled save dialog must not export into the file made before.
                   Ui.Answer("Cancel")
                   NF_Main.ExportReport.PerformClick()
                   Ui.Answer(exported)
                   NF_Main.OpenDatabaseToolStripMenuItem.PerformClick()
                   Assert.Equal("Root", NF_Main.tvFolders.Nodes(0).Text)
                   ' The file keeps only the report that was selected at export, under a new Root
                   ' folder.
                   Assert.Equal({"JONES, MARY"}, Names(NF_Main.ListView1))
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportOfSelectedReportsPutsThemInTheMainSelectedFolderWithoutTheirFolder()
        Dim source = NewDatabase()
        Dim target = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = source
                   NF_Main.Show()
                   AddFolder("Deck")
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "Deck")
                   AddChief("SMITH", "JOHN", "123456789")
                   AddChief("JONES", "MARY", "987654321")
                   NF_Main.Close()
                   My.Settings.DBPath = target
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   Ui.Answer(source)
                   ' ImportDataToolStripMenuItem opens the same NF_Import screen as the Import
                   ' button.
                   NF_Main.ImportDataToolStripMenuItem.PerformClick()
                   NF_Import.TreeView1.SelectedNode = Node(NF_Import.TreeView1, "Deck")
                   ' With one row selected, only that report is copied, into the folder selected
                   ' in NF_Main. Deck itself is not added, so the tree still has one node.
                   SelectRow(NF_Import.ListView1, "SMITH, JOHN")
                   NF_Import.cmdImport.PerformClick()
                   Assert.Equal(1, All(NF_Main.tvFolders.Nodes).Count())
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   Assert.Equal({"SMITH, JOHN"}, Names(NF_Main.ListView1))
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportRefusesAnOldOrNewerFormatDatabaseWithItsMessage()
        Dim target = NewDatabase()
        ' The program's own format is 33.2 (DODID); FirstName alone marks 33, RaterLN marks 34.
        Dim older = OtherVersionDatabase("FullName TEXT, FirstName TEXT")
        Dim newer = OtherVersionDatabase("FullName TEXT, FirstName TEXT, DODID TEXT, RaterLN TEXT")
        Ui.Run(Sub()
                   My.Settings.DBPath = target
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   Ui.Seen.Clear()
                   ' Each import takes two replies: the file to open, then OK for the refusal
                   ' message. NF_Import never becomes visible.
                   Ui.Answer(older, "OK")
                   NF_Main.Import.PerformClick()
                   Assert.False(NF_Import.Visible)
                   Assert.StartsWith("BELREBEX - Import Database|The Selected Database is in an Old format.", Ui.Seen.Last())
                   Ui.Answer(newer, "OK")
                   NF_Main.Import.PerformClick()
                   Assert.False(NF_Import.Visible)
                   Assert.StartsWith("BELREBEX - Import Database|The selected Database is not in the New format.", Ui.Seen.Last())
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportOfAWholeFolderIsRefusedAtTheSeventhTier()
        Dim source = NewDatabase()
        Dim target = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = source
                   NF_Main.Show()
                   AddFolder("Deck")
                   NF_Main.Close()
                   My.Settings.DBPath = target
                   NF_Main.Show()
                   ' Builds a chain L1 to L6 under Root, each folder under the one made before it,
                   ' so L6 sits at the seventh tier counting Root.
                   For level = 1 To 6
                       NF_Main.tvFolders.SelectedNode = If(level = 1, NF_Main.tvFolders.Nodes(0), Node(NF_Main.tvFolders, "L" & (level - 1)))
                       AddFolder("L" & level)
                   Next
                   NF_Main.tvFolders.SelectedNode = Node(NF_Main.tvFolders, "L6")
                   Ui.Seen.Clear()
                   ' source is chosen for import, and OK answers the refusal shown when cmdImport
                   ' is pressed.
                   Ui.Answer(source, "OK")
                   NF_Main.Import.PerformClick()
                   NF_Import.TreeView1.SelectedNode = Node(NF_Import.TreeView1, "Deck")
                   NF_Import.cmdImport.PerformClick()
                   Assert.Equal("BELREBEX|Action not allowed; see User Manual for guidance.", Ui.Seen.Last())
                   Assert.DoesNotContain("Deck", All(NF_Main.tvFolders.Nodes).Select(Function(n) n.Text))
                   NF_Main.Close()
               End Sub)
    End Sub

End Class
