''' <summary>
''' Tests drive the Chief report screen from the main folder screen, each against its own new
''' database from NewDatabase, seeded with rows through Exec and checked through Row. Every test
''' runs inside RunScreens, which runs it on the UI thread and closes NF_Chief, NF_Summary and
''' NF_Main afterward, even when an assertion fails, so the next test starts from closed forms. A
''' test calls Ui.Answer before the click that raises a question, and reads the questions asked from
''' Ui.Seen after it. The seeded grades are chosen so that averages, folder totals and summary
''' counts can be checked as exact text.
''' </summary>
Public Class ChiefTests

    ''' <summary>
    ''' The exact entry Ui.Seen holds after Close is clicked on a changed report; both
    ''' close-with-changes checks compare the last entry with it.
    ''' </summary>
    Private Const SavePrompt As String = "BELREBEX|Data has changed. Do you want to save before you exit?"

    ''' <summary>A folder under the root whose template fills a Chief report; returns its FolderID.</summary>
    Private Shared Function TemplateFolder(path As String) As Integer
        ' The folder hangs under the root (Parent 1) and carries the grades LEAD 3, TAC 5 and PROF
        ' 4 and promotion recommendation 3, with AutoSummary off. The tests rely on these numbers:
        ' a new report starts with an average of (3 + 5 + 4) / 3 = 4.00, shows "Promotable", and
        ' counts once under Promotable.
        Exec(path, "INSERT INTO Folders (Parent, FolderName, FullName, Rate, UIC, ShipStation, PromotionStatus, Active, " &
             "ReportingSenior, RSGrade, LEAD, TAC, PROF, PromotionRecom, AutoSummary) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", 1, "Deck Chiefs", "DOE, JOHN A",
             "BMC", "12345", "USS NEVERSAIL", "REGULAR", 1, "SMITH, J R", "CDR", 3, 5, 4, 3, 0)
        ' The insert just above ran last, so the largest FolderID is taken as the new folder's.
        Return CInt(Row(path, "SELECT max(FolderID) FROM Folders")(0))
    End Function

    Private Shared Sub OpenFolder(path As String, folder As Integer)
        ' Set before NF_Main is shown, so the main screen opens this test's database file.
        My.Settings.DBPath = path
        NF_Main.Show()
        Dim root = NF_Main.tvFolders.Nodes(0)
        ' Only the root and its direct children are searched, so the folder must be one of them;
        ' any other ID makes First throw InvalidOperationException.
        NF_Main.tvFolders.SelectedNode = If(CInt(root.Tag) = folder, root, root.Nodes.Cast(Of TreeNode).First(Function(n) CInt(n.Tag) = folder))
    End Sub

    ''' <summary>Selects the listed report whose name starts with the given text and opens it with Edit Report.</summary>
    Private Shared Sub EditReport(name As String)
        ' The second column holds the name. The first match is taken, so a prefix shared by two
        ' reports picks the earlier one, and no match throws. Selecting the item first matters
        ' because Edit Report acts on the selection.
        NF_Main.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text.StartsWith(name)).Selected = True
        NF_Main.EditReport.PerformClick()
    End Sub

    ''' <summary>A mouse click on a check box: it toggles and raises Click.</summary>
    Private Shared Sub ClickBox(box As CheckBox)
        ' OnClick is called rather than setting Checked, so the form's Click handler runs and can
        ' ask first; the NOB test cancels that question and expects the box to stay unchecked.
        Raise(box, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Runs a test on the UI thread and closes the screens it used, after a failure too.</summary>
    Private Shared Sub RunScreens(work As Action)
        Ui.Run(Sub()
                   Try
                       work()
                   Finally
                       NF_Chief.Close()
                       NF_Summary.Close()
                       NF_Main.Close()
                   End Try
               End Sub)
    End Sub

    Private Shared Function Counts() As String
        ' The five summary count boxes, joined in the order SP/Prog/Prom/MP/EP. For example,
        ' "0/0/1/1/1" means one report each for recommendations 3, 4 and 5.
        Return String.Join("/", NF_Chief.tbCSummarySP.Text, NF_Chief.tbCSummaryProg.Text, NF_Chief.tbCSummaryProm.Text,
                           NF_Chief.tbCSummaryMP.Text, NF_Chief.tbCSummaryEP.Text)
    End Function

    <Fact>
    Public Sub ChiefIsAddedFromTheFolderTemplateSavedListedReopenedChangedAndClosed()
        Dim path = NewDatabase()
        Dim folder = TemplateFolder(path)
        RunScreens(Sub()
                       OpenFolder(path, folder)
                       ' The new report is filled from the folder template, and its last name
                       ' "DOE" comes from the template's full name "DOE, JOHN A".
                       NF_Main.AddChief.PerformClick()
                       Assert.True(NF_Chief.Visible)
                       Assert.Equal("DOE", NF_Chief.tbCLastName.Text)
                       Assert.Equal("BMC", NF_Chief.coCRate.Text)
                       Assert.Equal("Recognized expert. Solves the hardest technical problems.", NF_Chief.tbCTacTraitDn.Text)
                       Assert.Equal("Promotable", NF_Chief.coCIndPromRecom.Text)
                       NF_Chief.tbCAchievements.Text = "LED THE DECK DEPARTMENT."
                       NF_Chief.coCEOTraitGd.SelectedItem = "3.0"
                       Assert.Equal("Treats all with fairness and respect.", NF_Chief.tbCEOTraitDn.Text)
                       NF_Chief.cbCEODN1.Text = "FAIR TO ALL"
                       NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                       Dim id = NF_Main.tbRptId.Text
                       ' The grade chosen as "3.0" is stored as 3, and the template's
                       ' recommendation 3, shown as "Promotable", is stored unchanged.
                       Assert.Equal("3", Row(path, "SELECT EO FROM Reports WHERE ReportID = ?", id)(0))
                       Assert.Equal("3", Row(path, "SELECT PromotionRecom FROM Reports WHERE ReportID = ?", id)(0))
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                       Assert.True(NF_Main.Visible)
                       Dim listed = NF_Main.ListView1.Items.Cast(Of ListViewItem).Single()
                       ' Columns 1, 3 and 5 of the list item hold the full name (padded, hence
                       ' Trim), the report type and the report ID.
                       Assert.Equal({"DOE, JOHN A", "Chief", id}, {listed.SubItems(1).Text.Trim(), listed.SubItems(3).Text, listed.SubItems(5).Text})

                       EditReport("DOE")
                       Assert.Equal("LED THE DECK DEPARTMENT.", NF_Chief.tbCAchievements.Text)
                       Assert.Equal("FAIR TO ALL", NF_Chief.cbCEODN1.Text)
                       Assert.Equal("Recognized expert. Solves the hardest technical problems.", NF_Chief.tbCTacTraitDn.Text)
                       Assert.Equal("Treats all with fairness and respect.", NF_Chief.tbCEOTraitDn.Text)
                       Assert.Equal("Promotable", NF_Chief.coCIndPromRecom.Text)
                       NF_Chief.coCPROFTraitGd.SelectedItem = "5.0"
                       NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                       Assert.Equal("5", Row(path, "SELECT PROF FROM Reports WHERE ReportID = ?", id)(0))

                       NF_Chief.NewChiefToolStripMenuItem.PerformClick()
                       ' New Chief blanks the entered text but fills the template's values in
                       ' again, so the last name is still "DOE".
                       Assert.Equal({"", "", "DOE"}, {NF_Chief.tbCAchievements.Text, NF_Chief.cbCEODN1.Text, NF_Chief.tbCLastName.Text})
                       Assert.Equal({"NOB", "1.0", "2.0", "3.0", "4.0", "5.0"}, NF_Chief.coCTEAMTraitGd.Items.Cast(Of String))
                       NF_Chief.tbCAchievements.Text = "NOT TO BE SAVED"
                       ' Answering No to the save question discards the new text. The list still
                       ' holds only the saved report.
                       Ui.Answer("No")
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                       Assert.Equal(SavePrompt, Ui.Seen.Last())
                       Assert.Equal(1, NF_Main.ListView1.Items.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub TraitAveragesAndSummaryCountsTakeTheOtherChiefReportsOfTheFolder()
        Dim path = NewDatabase()
        Dim folder = TemplateFolder(path)
        ' The three rows are ONE, with all seven traits at 5 (sum 35), TWO, with LEAD 2, TAC 3, EO
        ' 4, TEAM 4 and MIL 4 (5 graded traits, sum 17), and an Eval report. The Eval report must
        ' be left out of the Chief totals. Their recommendations are 5 and 4.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, LastName, Rate, LEAD, TAC, PROF, MIS, EO, TEAM, MIL, PromotionRecom, IsValidated) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?), (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?), (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
             "a " & folder, "Chief", "ONE", "ONE", "BMC", 5, 5, 5, 5, 5, 5, 5, 5, 0, "a " & folder, "Chief", "TWO", "TWO", "BMCS", 2, 3, DBNull.Value, 0, 4, 4, 4, 4, 0,
             "a " & folder, "Eval", "EVAL", DBNull.Value, "BM1", 1, 1, 1, 1, 1, 1, 1, 1, 0)
        RunScreens(Sub()
                       OpenFolder(path, folder)
                       NF_Main.AddChief.PerformClick()
                       ' Graded traits of the other Chief reports: 7 of ONE and 5 of TWO (NULL and 0 are not counted).
                       Assert.Equal({"12", "52"}, {NF_Main.tbFolderTraitCnt.Text, NF_Main.tbFolderTraitSum.Text})
                       ' The group average adds the open report to the folder totals: (52 + 12) /
                       ' (12 + 3) = 64 / 15, shown as 4.27.
                       Assert.Equal({"4.00", "4.27"}, {NF_Chief.mbCIndTraitAvg.Text, NF_Chief.tbCSumGrpAvg.Text})
                       Assert.Equal("0/0/1/1/1", Counts())
                       NF_Chief.coCTACTraitGd.SelectedItem = "1.0"
                       NF_Chief.coCLEADTraitGd.SelectedItem = "2.0"
                       ' With TAC 1, LEAD 2 and PROF 4, the report's own average is 7 / 3, shown
                       ' as 2.33. The group average is (52 + 7) / 15, shown as 3.93.
                       Assert.Equal({"2.33", "3.93"}, {NF_Chief.mbCIndTraitAvg.Text, NF_Chief.tbCSumGrpAvg.Text})
                       NF_Chief.coCIndPromRecom.SelectedItem = "Early Promote"
                       ' Early Promote moves this report's count from Prom to EP, which joins
                       ' ONE's 5 already counted there.
                       Assert.Equal("0/0/0/1/2", Counts())
                       ' The new report is not saved, so when ONE is reopened below, only ONE and
                       ' TWO exist.
                       Ui.Answer("No")
                       NF_Chief.CloseToolStripMenuItem.PerformClick()

                       ' An open report is left out of the folder totals and counts itself once.
                       EditReport("ONE")
                       Assert.Equal({"5", "17"}, {NF_Main.tbFolderTraitCnt.Text, NF_Main.tbFolderTraitSum.Text})
                       ' ONE's own seven 5s give 5.00. The group average is (17 + 35) / (5 + 7) =
                       ' 52 / 12, shown as 4.33.
                       Assert.Equal({"5.00", "4.33"}, {NF_Chief.mbCIndTraitAvg.Text, NF_Chief.tbCSumGrpAvg.Text})
                       Assert.Equal("0/0/0/1/1", Counts())
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub NotObservedMarksEveryTraitNobAndTheReportReopensAsNob()
        Dim path = NewDatabase()
        Dim folder = TemplateFolder(path)
        RunScreens(Sub()
                       OpenFolder(path, folder)
                       NF_Main.AddChief.PerformClick()
                       ' Cancel answers the question raised by checking NOB, so the box and every
                       ' grade stay as they were.
                       Ui.Answer("Cancel")
                       ClickBox(NF_Chief.cbCNOB)
                       Assert.False(NF_Chief.cbCNOB.Checked)
                       Assert.Equal({"3.0", "Promotable"}, {NF_Chief.coCLEADTraitGd.Text, NF_Chief.coCIndPromRecom.Text})
                       Ui.Answer("OK")
                       ClickBox(NF_Chief.cbCNOB)
                       Assert.True(NF_Chief.cbCNOB.Checked)
                       Assert.Equal({"NOB", "NOB", "NOB"}, {NF_Chief.coCLEADTraitGd.Text, NF_Chief.coCMILTraitGd.Text, NF_Chief.coCIndPromRecom.Text})
                       Assert.Equal("0/0/0/0/0", Counts())
                       Assert.Equal({"0.00", "0.00"}, {NF_Chief.mbCIndTraitAvg.Text, NF_Chief.tbCSumGrpAvg.Text})
                       NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                       Dim id = NF_Main.tbRptId.Text
                       ' A NOB report is stored with its grades and recommendation as 0 and
                       ' BilletSubcat as "NA". The NOB column is compared as a 0/1 test so that
                       ' any nonzero value passes.
                       Assert.Equal({"1", "0", "0", "0", "NA"}, Row(path, "SELECT NOB <> 0, LEAD, MIL, PromotionRecom, BilletSubcat FROM Reports WHERE ReportID = ?", id))
                       NF_Chief.CloseToolStripMenuItem.PerformClick()

                       EditReport("DOE")
                       Assert.True(NF_Chief.Visible)
                       Assert.True(NF_Chief.cbCNOB.Checked)
                       ' On reopening, the stored NOB flag brings back "NOB" in the grade boxes
                       ' and "Not observed." as the trait text.
                       Assert.Equal({"NOB", "Not observed.", "NOB"}, {NF_Chief.coCLEADTraitGd.Text, NF_Chief.tbCLeadTraitDn.Text, NF_Chief.coCIndPromRecom.Text})
                       Assert.Equal("0.00", NF_Chief.tbCSumGrpAvg.Text)
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub AutoSummaryCopiesTheSummaryCountsToEveryReportOfTheFolderWhileOn()
        Dim path = NewDatabase()
        Dim folder = TemplateFolder(path)
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, LastName, Rate, PromotionRecom, IsValidated) VALUES (?, ?, ?, ?, ?, ?, ?)", "a " & folder, "Chief", "ONE", "ONE", "BMC", 5, 0)
        Const other As String = "SELECT SummarySP || SummaryProg || SummaryProm || SummaryMP || SummaryEP FROM Reports WHERE LastName = ?"
        RunScreens(Sub()
                       OpenFolder(path, folder)
                       NF_Main.AddChief.PerformClick()
                       Assert.False(NF_Chief.AutoSummaryToolStripMenuItem.Checked)
                       NF_Chief.AutoSummaryToolStripMenuItem.PerformClick()
                       Assert.True(NF_Chief.AutoSummaryToolStripMenuItem.Checked)
                       ' Switching Auto Summary writes the folder's flag at once, before any save.
                       Assert.NotEqual("0", Row(path, "SELECT AutoSummary <> 0 FROM Folders WHERE FolderID = ?", folder)(0))
                       NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                       ' While the flag is on, saving copies this report's counts (Prom 1 from
                       ' recommendation 3, EP 1 from ONE's 5) into ONE's row.
                       Assert.Equal("00101", Row(path, other, "ONE")(0))

                       NF_Chief.AutoSummaryToolStripMenuItem.PerformClick()
                       Assert.False(NF_Chief.AutoSummaryToolStripMenuItem.Checked)
                       Assert.Equal("0", Row(path, "SELECT AutoSummary <> 0 FROM Folders WHERE FolderID = ?", folder)(0))
                       NF_Chief.coCIndPromRecom.SelectedItem = "Must Promote"
                       NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                       ' With the flag off, the saved report gets its own counts "00011" (Must
                       ' Promote plus ONE's Early Promote), while ONE keeps the "00101" it was
                       ' given earlier.
                       Assert.Equal("00011", Row(path, "SELECT SummarySP || SummaryProg || SummaryProm || SummaryMP || SummaryEP FROM Reports WHERE ReportID = ?", CInt(NF_Main.tbRptId.Text))(0))
                       Assert.Equal("00101", Row(path, other, "ONE")(0))
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub CloseAndNewAskToSaveChangedDataAndNewBlanksThePreviousReport()
        Dim path = NewDatabase()
        ' The report lies directly under the root folder ("a 1"), and every field that New must
        ' blank is filled in.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, LastName, FirstName, Rate, ReportingSenior, RSLastName, RSFI, RSMI, " &
             "Counseler, CounselerLN, CounselerFI, LEAD, EO, EODN1, MIL, PromotionRecom, RSCA, SummaryRank, Achievements, IsValidated) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
             "a 1", "Chief", "DOE, JOHN", "DOE", "JOHN", "BMC", "SMITH, J R", "SMITH", "J", "R", "BROWN, T", "BROWN", "T", 3, 4, "E1", 5, 4, 3.5, 2, "OLD", 0)
        Const achievements As String = "SELECT Achievements FROM Reports WHERE LastName = ?"
        RunScreens(Sub()
                       OpenFolder(path, 1)
                       Dim asked = Ui.Seen.Count
                       EditReport("DOE")
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                       ' Closing an unchanged report asks nothing, so the number of questions seen
                       ' stays the same.
                       Assert.Equal(asked, Ui.Seen.Count)

                       EditReport("DOE")
                       NF_Chief.tbCAchievements.Text = "DISCARDED"
                       Ui.Answer("No")
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                       Assert.Equal(SavePrompt, Ui.Seen.Last())
                       ' No on close leaves the stored text as it was.
                       Assert.Equal("OLD", Row(path, achievements, "DOE")(0))

                       EditReport("DOE")
                       NF_Chief.tbCAchievements.Text = "KEPT"
                       Ui.Answer("Yes")
                       NF_Chief.NewChiefToolStripMenuItem.PerformClick()
                       ' Yes on New saves the changed report first, then blanks the form for the
                       ' next one.
                       Assert.Equal("BELREBEX|Do you want to save before creating a new Chief Eval?", Ui.Seen.Last())
                       Assert.Equal("KEPT", Row(path, achievements, "DOE")(0))
                       Dim f = NF_Chief
                       Assert.All(New Control() {f.tbCFullName, f.tbCRSFI, f.tbCCounselerFI, f.coCLEADTraitGd, f.cbCEO, f.cbCEODN1, f.coCMILTraitGd,
                                                 f.coCIndPromRecom, f.mbCSummaryRank}, Sub(c) Assert.Equal("", c.Text.Trim()))
                       ' The blanked RSCA box still shows its mask's "." and the average shows
                       ' "0.00", not an empty string.
                       Assert.Equal({".", "0.00"}, {f.mbCRSCA.Text.Trim(), f.mbCIndTraitAvg.Text})

                       f.tbCLastName.Text = "ROE"
                       Ui.Answer("Yes")
                       f.CloseToolStripMenuItem.PerformClick()
                       ' Yes on close saves the report begun by New as a second Chief row, and the
                       ' main list shows both.
                       Assert.Equal("2", Row(path, "SELECT count(*) FROM Reports WHERE ReportType = ?", "Chief")(0))
                       Assert.Equal(2, NF_Main.ListView1.Items.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SummaryRankIsStoredOnTheFirstSave()
        Dim path = NewDatabase()
        Dim folder = TemplateFolder(path)
        RunScreens(Sub()
                       OpenFolder(path, folder)
                       NF_Main.AddChief.PerformClick()
                       NF_Chief.mbCSummaryRank.Text = "1"
                       NF_Chief.SaveChiefToolStripMenuItem.PerformClick()
                       Assert.Equal("1", Row(path, "SELECT SummaryRank FROM Reports WHERE ReportID = ?", CInt(NF_Main.tbRptId.Text))(0))
                       NF_Chief.CloseToolStripMenuItem.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ReopenedCommentIsCountedByItsBoxWidthForTheLineLimitWarning()
        Dim path = NewDatabase()
        ' Seven lines joined by CrLf, so TWO's comment has at least seven lines from its line
        ' breaks alone. ONE's comment is a single sentence whose line count depends only on
        ' wrapping to the box's width.
        Dim over = String.Join(vbCrLf, Enumerable.Range(1, 7).Select(Function(i) "LINE " & i))
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, LastName, Rate, Comments, IsValidated) VALUES (?, ?, ?, ?, ?, ?, ?), (?, ?, ?, ?, ?, ?, ?)",
             "a 1", "Chief", "ONE", "ONE", "BMC", "SAILOR OF THE QUARTER. RECOMMENDED FOR ADVANCEMENT.", 0, "a 1", "Chief", "TWO", "TWO", "BMC", over, 0)
        RunScreens(Sub()
                       OpenFolder(path, 1)
                       For Each name In {"ONE", "TWO"}
                           EditReport(name)
                           ' The back page is selected before the warning label is read, for both
                           ' reports alike.
                           NF_Chief.tabChief.SelectedTab = NF_Chief.tabCBack
                           Assert.Equal(name = "TWO", NF_Chief.lblBlock40LineLimit.Visible)
                           ' Leaving the name box on the front page rebuilds the full name from its parts.
                           Ui.Answer("No")
                           NF_Chief.CloseToolStripMenuItem.PerformClick()
                       Next
                   End Sub)
    End Sub

End Class
