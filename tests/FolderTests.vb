''' <summary>
''' The folder tree and report list of NF_Main, the folder screen NF_Template (add, edit), and the
''' deletes of folders and reports.
''' </summary>
Public Class FolderTests

    <Fact>
    Public Sub TreeShowsTheFoldersAndAFolderListsItsReportsWithCountsSortedByAClickedColumn()
        Dim path = NewDatabase()
        ' The explicit FolderIDs let the reports' "a 2" and "a 3" Parents point at Deck and Admin.
        ' Boats, with Parent 2, sits one level below Deck.
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (2, 1, 'Deck'), (3, 1, 'Admin'), (4, 2, 'Boats')")
        AddReport(path, 2, "Eval", "SMITH JOHN", "BM1")
        AddReport(path, 2, "FitRep", "ADAMS ANN", "LT")
        ' This Chief row has name parts but no FullName, so its listed name must be built from
        ' LastName, FirstName and MI.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, LastName, FirstName, MI, Rate, IsValidated) VALUES ('a 2', 'Chief', 'BROWN', 'CARL', 'D', 'BMC', 0)")
        AddReport(path, 3, "Eval", "OTHER ONE", "YN2")
        ' This row has no ReportType. It sits in Admin and causes the error checked further down.
        Exec(path, "INSERT INTO Reports (Parent, FullName, IsValidated) VALUES ('a 3', 'NO TYPE', 0)")
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   Dim root = NF_Main.tvFolders.Nodes(0)
                   Assert.Equal("Root", root.Text)
                   ' Admin is listed before Deck even though Deck was inserted first, so the
                   ' root's children appear in name order.
                   Assert.Equal({"Admin", "Deck"}, Texts(root.Nodes))
                   Assert.Equal({"Boats"}, Texts(root.Nodes(1).Nodes))

                   NF_Main.tvFolders.SelectedNode = root.Nodes(1)
                   ' tbFolderSelection shows the FolderID of the selected folder, here Deck's 2.
                   Assert.Equal("2", NF_Main.tbFolderSelection.Text)
                   Assert.Equal("Reports (1 Evals / 1 Chief Evals / 1 Fit Reps)", NF_Main.LblReports.Text)
                   ' The order before any header click is the one asserted here. The Chief name
                   ' keeps the two trailing blanks shown.
                   Assert.Equal({"BROWN, CARL D  ", "ADAMS ANN", "SMITH JOHN"}, Column(1))

                   ' Column 0 is the rate, sorted as text: "BM1" comes before "BMC" because "1"
                   ' sorts before "C". Column 3 then shows that whole rows moved together.
                   ClickColumn(0)
                   Assert.Equal({"BM1", "BMC", "LT"}, Column(0))
                   Assert.Equal({"Eval", "Chief", "FitRep"}, Column(3))

                   ' A row without a report type breaks off the listing with a message; the list draws again.
                   Ui.Answer("OK")
                   ' Admin holds OTHER ONE and the untyped row, so loading its list reaches the
                   ' row without a type.
                   NF_Main.tvFolders.SelectedNode = root.Nodes(0)
                   Assert.StartsWith("Error on Open Database|", Ui.Seen.Last())
                   ' Reflection reads ListView's non-public updating field. False means the list
                   ' was not left in an update that suspends drawing after the error broke off the
                   ' load.
                   Assert.False(CBool(GetType(ListView).GetField("updating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(NF_Main.ListView1)))
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAColumnAgainSortsDescendingAndNumbersSortByValue()
        Dim path = NewDatabase()
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (2, 1, 'Deck')")
        ' Ids 9 and 10: as text "10" comes before "9".
        Exec(path, "INSERT INTO Reports (ReportID, Parent, ReportType, FullName, IsValidated) VALUES (9, 'a 2', 'Eval', 'B', 0), (10, 'a 2', 'Eval', 'A', 0)")
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0).Nodes(0)
                   ' Column 5 is Record ID. The first click sorts ascending by numeric value,
                   ' putting 9 before 10, and prefixes the header with "> ".
                   ClickColumn(5)
                   Assert.Equal({"9", "10"}, Column(5))
                   Assert.Equal("> Record ID", NF_Main.ListView1.Columns(5).Text)
                   ' A second click on the same column reverses the order and switches the prefix
                   ' to "< ".
                   ClickColumn(5)
                   Assert.Equal({"10", "9"}, Column(5))
                   Assert.Equal("< Record ID", NF_Main.ListView1.Columns(5).Text)
                   ' Clicking another column sorts it ascending and gives the old header back its
                   ' plain text.
                   ClickColumn(1)
                   Assert.Equal({"A", "B"}, Column(1))
                   Assert.Equal("Record ID", NF_Main.ListView1.Columns(5).Text)
                   Assert.Equal("> FullName", NF_Main.ListView1.Columns(1).Text)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TreeShowsSevenLevelsAndNoSubfolderCanBeAddedAtTheSeventh()
        Dim path = NewDatabase()
        ' Folders L2 to L8 each take the previous id as Parent, which makes a chain of seven
        ' folders below root 1.
        For id = 2 To 8
            Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (?, ?, ?)", id, id - 1, "L" & id)
        Next
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   Dim node = NF_Main.tvFolders.Nodes(0)
                   ' Six steps down from the root reach L7, the seventh level counting the root.
                   ' L8 exists in the table but is not shown, as the empty Nodes assert proves.
                   For level = 1 To 6
                       node = node.Nodes.Cast(Of TreeNode).Single()
                   Next
                   Assert.Equal("L7", node.Text)
                   Assert.Empty(node.Nodes)
                   ' On the sixth level a subfolder can still be added, while on the seventh both
                   ' the AddFolder button and the menu item are disabled.
                   NF_Main.tvFolders.SelectedNode = node.Parent
                   Assert.True(NF_Main.AddFolder.Enabled)
                   NF_Main.tvFolders.SelectedNode = node
                   Assert.False(NF_Main.AddFolder.Enabled)
                   Assert.False(NF_Main.FolderToolStripMenuItem.Enabled)
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AFolderIsNotSavedWithoutAName()
        Dim path = NewDatabase()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.FolderToolStripMenuItem.PerformClick()
                   ' Only the name field is filled; tbTFolderName stays empty, which is what the
                   ' save must refuse.
                   NF_Template.tbTName.Text = "DOE JOHN"
                   Ui.Answer("OK")
                   NF_Template.cmdSave.PerformClick()
                   ' Contains accepts the message anywhere in Ui.Seen, not only as the last entry.
                   Assert.Contains("BELREBEX Error|Folder name is required", Ui.Seen)
                   Assert.True(NF_Template.Visible)
                   NF_Template.cmdCancel.PerformClick()
                   Assert.True(NF_Main.Visible)
                   NF_Main.Close()
               End Sub)
        ' The check runs after the UI has closed and finds only the root row, so the refused save
        ' wrote nothing.
        Assert.Equal({"1"}, Row(path, "SELECT count(*) FROM Folders"))
    End Sub

    <Fact>
    Public Sub TemplateValuesReachTheFolderRowComeBackOnEditAndSurviveASave()
        Dim path = NewDatabase()
        ' The controls are read as text in a fixed order, so the entered values and the values
        ' reloaded for editing can be compared as whole arrays.
        Dim fields As Func(Of String()) =
            Function() {NF_Template.tbTFolderName.Text, NF_Template.tbTName.Text, NF_Template.tbTSocSecNm.Text,
                        NF_Template.coTPromotionStatus.Text, NF_Template.dteTDateReported.Value.ToString("yyyy-MM-dd"),
                        NF_Template.dteTToDate.Value.ToString("yyyy-MM-dd"), NF_Template.coTBilletSubcat.Text,
                        NF_Template.coTDateCounseled.Text, NF_Template.tbTComments.Text, NF_Template.coTRSState.Text,
                        NF_Template.tbTSummaryMP.Text,
                        CStr(NF_Template.cbTTAR.Checked), CStr(NF_Template.cbTPeriodic.Checked), CStr(NF_Template.cbTOpsCdr.Checked),
                        CStr(NF_Template.cbTLead5.Checked), CStr(NF_Template.cbTTACNOB.Checked), CStr(NF_Template.cbTPromRecMP.Checked),
                        CStr(NF_Template.cbTRetentionYes.Checked), CStr(NF_Template.cbTStatementNo.Checked), CStr(NF_Template.cbTAutoSummary.Checked)}
        Dim saved As String() = Nothing
        Dim afterUpdate As String() = Nothing
        ' The columns are listed in the same order as fields(), so each index in saved matches the
        ' control read at that index.
        Const columns = "FolderName, FullName, SSN, PromotionStatus, DateReported, ToDate, BilletSubcat, DateCounseled, Comments, rsstate, SummaryMP, TAR, Periodic, OpsCdr, LEAD, TAC, PromotionRecom, RetentionYes, StatementNo, AutoSummary"
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.AddFolder.PerformClick()
                   NF_Template.tbTFolderName.Text = "Deck"
                   NF_Template.tbTName.Text = "DOE JOHN"
                   NF_Template.tbTSocSecNm.Text = "123456789"
                   NF_Template.coTPromotionStatus.Text = "FROCKED"
                   NF_Template.dteTDateReported.Value = #2024-03-05#
                   NF_Template.dteTToDate.Value = #2024-11-15#
                   NF_Template.coTBilletSubcat.Text = "CO AFLOAT"
                   NF_Template.coTDateCounseled.Text = "NOT PERF"
                   NF_Template.tbTComments.Text = "Comment line"
                   NF_Template.coTRSState.Text = "VA"
                   NF_Template.tbTSummaryMP.Text = "2"
                   NF_Template.cbTTAR.Checked = True
                   NF_Template.cbTPeriodic.Checked = True
                   NF_Template.cbTOpsCdr.Checked = True
                   NF_Template.cbTLead5.Checked = True
                   NF_Template.cbTTACNOB.Checked = True
                   NF_Template.cbTPromRecMP.Checked = True
                   NF_Template.cbTRetentionYes.Checked = True
                   NF_Template.cbTStatementNo.Checked = True
                   NF_Template.cbTAutoSummary.Checked = True
                   Dim entered = fields()
                   NF_Template.cmdSave.PerformClick()
                   ' The row is read right after the save. FolderID <> 1 skips the root, leaving
                   ' the single new folder.
                   saved = Row(path, "SELECT " & columns & " FROM Folders WHERE FolderID <> 1")

                   ' A double-click on the folder opens it for editing.
                   Dim node = NF_Main.tvFolders.Nodes(0).Nodes(0)
                   NF_Main.tvFolders.SelectedNode = node
                   ' Raise calls the protected OnNodeMouseDoubleClick, which raises the event as a
                   ' user's double click would. The click count of 2 marks it as a double click.
                   Raise(NF_Main.tvFolders, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0))
                   Assert.True(NF_Template.Visible)
                   ' Opening the folder for editing must load back every value exactly as it was
                   ' entered.
                   Assert.Equal(entered, fields())
                   NF_Template.cmdSave.PerformClick()
                   afterUpdate = Row(path, "SELECT " & columns & " FROM Folders WHERE FolderID <> 1")
                   NF_Main.Close()
               End Sub)
        ' Not every check box is stored as True. With the boxes checked, LEAD holds 5 and
        ' PromotionRecom holds 4, and TAC holds 0 even though cbTTACNOB is checked.
        Assert.Equal({"Deck", "DOE JOHN", "123456789", "FROCKED", "2024-03-05", "2024-11-15", "CO AFLOAT", "NOT PERF", "Comment line", "VA", "2",
                      "True", "True", "True", "5", "0", "4", "True", "True", "True"}, saved)
        ' Saving again without changes must write the same row, so the edit screen loses no value
        ' on the round trip.
        Assert.Equal(saved, afterUpdate)
    End Sub

    <Fact>
    Public Sub DeleteFolderRemovesItAndItsReportsOnly()
        Dim path = NewDatabase()
        ' Deck is id 2 and Admin id 3. Because the tree lists by name, Nodes(1) below is Deck.
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (2, 1, 'Deck'), (3, 1, 'Admin')")
        AddReport(path, 2, "Eval", "SMITH JOHN", "BM1")
        AddReport(path, 2, "FitRep", "ADAMS ANN", "LT")
        AddReport(path, 3, "Eval", "OTHER ONE", "YN2")
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0).Nodes(1)
                   Assert.Equal("Deck", NF_Main.tvFolders.SelectedNode.Text)
                   ' "OK" answers the delete confirmation that the click raises.
                   Ui.Answer("OK")
                   NF_Main.DeleteFolder.PerformClick()
                   Assert.Equal({"Admin"}, Texts(NF_Main.tvFolders.Nodes(0).Nodes))
                   ' With Deck gone, the selection falls back to the root, id 1.
                   Assert.Equal("1", NF_Main.tbFolderSelection.Text)
                   NF_Main.Close()
               End Sub)
        ' Two folders remain (the root and Admin) and one report, OTHER ONE from Admin, so only
        ' Deck's two reports were deleted.
        Assert.Equal({"2", "1", "OTHER ONE"}, Row(path, "SELECT (SELECT count(*) FROM Folders), count(*), max(FullName) FROM Reports"))
    End Sub

    <Fact>
    Public Sub DeleteFolderIsRefusedWhileItHasSubfoldersAndKeptOnCancel()
        Dim path = NewDatabase()
        ' Boats has Parent 2, so Deck has a subfolder and its delete must be refused.
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (2, 1, 'Deck'), (3, 2, 'Boats')")
        AddReport(path, 2, "Eval", "SMITH JOHN", "BM1")
        AddReport(path, 3, "Eval", "OTHER ONE", "YN2")
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0).Nodes(0)
                   Ui.Answer("OK")
                   ' The menu item gives the same refusal as the DeleteFolder button.
                   NF_Main.DeleteFolderToolStripMenuItem.PerformClick()
                   Assert.Contains("BELREBEX - Delete Folder|Before you can delete this folder, you must delete the associated subfolders.", Ui.Seen)
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0).Nodes(0).Nodes(0)
                   ' Boats has no subfolders, so the confirmation is reached. "Cancel" then keeps
                   ' the folder.
                   Ui.Answer("Cancel")
                   NF_Main.DeleteFolder.PerformClick()
                   Assert.Contains("BELREBEX - Delete Folder|Delete this folder and all of its contents?", Ui.Seen)
                   Assert.Equal({"Boats"}, Texts(NF_Main.tvFolders.Nodes(0).Nodes(0).Nodes))
                   NF_Main.Close()
               End Sub)
        ' Three folders and two reports remain, so neither the refusal nor the cancel deleted
        ' anything.
        Assert.Equal({"3", "2"}, Row(path, "SELECT (SELECT count(*) FROM Folders), (SELECT count(*) FROM Reports)"))
    End Sub

    <Fact>
    Public Sub DeleteReportRemovesTheSelectedChiefEvaluation()
        Dim path = NewDatabase()
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (2, 1, 'Deck')")
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0).Nodes(0)
                   ' AddChief opens NF_Chief for the selected Deck folder. After the save and
                   ' close, the list shows one Chief report.
                   NF_Main.AddChief.PerformClick()
                   NF_Chief.tbCLastName.Text = "BROWN"
                   NF_Chief.tbCFirstName.Text = "CARL"
                   NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                   NF_Chief.CloseToolStripMenuItem.PerformClick()
                   Assert.True(NF_Main.Visible)
                   Assert.Equal("Reports (0 Evals / 1 Chief Evals / 0 Fit Reps)", NF_Main.LblReports.Text)
                   ' Selecting the row fills tbRptType with its type and enables DeleteReport.
                   NF_Main.ListView1.Items(0).Selected = True
                   Assert.Equal("Chief", NF_Main.tbRptType.Text)
                   Assert.True(NF_Main.DeleteReport.Enabled)
                   ' "Yes" answers the confirmation for deleting the report.
                   Ui.Answer("Yes")
                   NF_Main.DeleteReport.PerformClick()
                   Assert.Empty(NF_Main.ListView1.Items)
                   Assert.Equal("Reports (0 Evals / 0 Chief Evals / 0 Fit Reps)", NF_Main.LblReports.Text)
                   NF_Main.Close()
               End Sub)
        ' Read after the UI closes, the count shows the row is gone from the file, not only from
        ' the list.
        Assert.Equal({"0"}, Row(path, "SELECT count(*) FROM Reports"))
    End Sub

    ' ---- helpers: the database read and written as the tests' own fixtures, and list/tree reading

    Private Shared Sub AddReport(path As String, folder As Integer, type As String, name As String, rate As String)
        ' The "?" marks take the values in order, and the Parent is "a " plus the folder id, as
        ' the list loader looks for it. Each report starts with IsValidated 0.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, Rate, IsValidated) VALUES (?, ?, ?, ?, 0)", "a " & folder, type, name, rate)
    End Sub

    Private Shared Function Texts(nodes As TreeNodeCollection) As String()
        ' The node texts come back in display order, so an assert on them also checks the tree's
        ' sorting.
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    Private Shared Function Column(index As Integer) As String()
        ' Reads one column from every row of the report list, in its current sorted order.
        Return NF_Main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(index).Text).ToArray()
    End Function

    ''' <summary>A click on a column header of the report list.</summary>
    Private Shared Sub ClickColumn(index As Integer)
        ' Raise calls ListView's protected OnColumnClick, as a click on that header would, so the
        ' form's sorting handler runs.
        Raise(NF_Main.ListView1, "OnColumnClick", New ColumnClickEventArgs(index))
    End Sub

End Class
