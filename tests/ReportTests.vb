''' <summary>
''' The Evaluation screen NF_Eval and the Fitness Report screen NF_FitRep, opened from NF_Main: a
''' report added from its folder's template, saved, listed, reopened, changed, New and Close; their
''' print and validate menus; the trait averages, promotion summary, Auto Summary, NOB and the
''' periodic To Date; the parser of a pasted address.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub EvalIsAddedFromTheTemplateSavedListedReopenedChangedAndSavedOnClose()
        Dim path = NewDatabase()
        ' Folder 2 sits under root folder 1. Its UIC, ShipStation, Active and PROF values are what
        ' the Eval template fills in, so PROF 3 shows as cbEProf3 checked.
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName, UIC, ShipStation, Active, PROF) VALUES (?, ?, ?, ?, ?, ?, ?)", 2, 1, "Deck", "N1234", "USS TEST", 1, 3)
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.EvaluationToolStripMenuItem.PerformClick()
                   Assert.True(NF_Eval.Visible)
                   Assert.Equal({"N1234", "USS TEST", "True", "True"}, {NF_Eval.tbEUIC.Text, NF_Eval.tbEShipStation.Text, CStr(NF_Eval.cbEActive.Checked), CStr(NF_Eval.cbEProf3.Checked)})
                   NF_Eval.tbEName1.Text = "DOE JOHN A"
                   NF_Eval.tbERate1.Text = "BM1"
                   Click(NF_Eval.cbETeam5)
                   Click(NF_Eval.cbEPromRecMP)
                   NF_Eval.SaveEvaluationToolStripMenuItem.PerformClick()
                   ' Saving splits DOE JOHN A into LastName DOE and FirstName JOHN. The clicked
                   ' Team5 and PromRecMP boxes become TEAM 5 and PromotionRecom 4. Reports in
                   ' folder 2 carry Parent "a 2", and a fresh save leaves IsValidated False.
                   Assert.Equal({"a 2", "Eval", "DOE JOHN A", "DOE", "JOHN", "BM1", "N1234", "True", "3", "5", "4", "False"},
                                Row(path, "SELECT Parent, ReportType, FullName, LastName, FirstName, Rate, UIC, Active, PROF, TEAM, PromotionRecom, IsValidated FROM Reports WHERE ReportID = ?", CInt(NF_Main.tbRptId.Text)))

                   ' After a save the screen holds no unsaved change, so closing asks nothing and
                   ' Ui.Seen stays empty.
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   Assert.Empty(Ui.Seen)
                   Assert.True(NF_Main.Visible)
                   Assert.Equal("Reports (1 Evals / 0 Chief Evals / 0 Fit Reps)", NF_Main.LblReports.Text)
                   NF_Main.ListView1.Items(0).Selected = True
                   ' A double-click on the selected row reopens the report, as EditReport does in
                   ' the Fit Rep test.
                   Raise(NF_Main.ListView1, "OnDoubleClick", EventArgs.Empty)
                   ' The name fills both name boxes. MP's count is 1 because this is the folder's
                   ' only Eval. The trait average is (3 + 5) / 2 = 4.00, from PROF 3 and TEAM 5.
                   Assert.Equal({"DOE JOHN A", "DOE JOHN A", "BM1", "True", "True", "True", "1", "4.00"},
                                {NF_Eval.tbEName1.Text, NF_Eval.tbEName2.Text, NF_Eval.tbERate1.Text, CStr(NF_Eval.cbEProf3.Checked), CStr(NF_Eval.cbETeam5.Checked),
                                 CStr(NF_Eval.cbEPromRecMP.Checked), NF_Eval.tbESummaryMP.Text, NF_Eval.tbEIndTraitAvg.Text})
                   NF_Eval.tbERate1.Text = "BM2"
                   ' This save updates the same ReportID; the final count of 2 shows that no copy
                   ' was added.
                   NF_Eval.SaveEvaluationToolStripMenuItem.PerformClick()

                   NF_Eval.NewEvaluationToolStripMenuItem.PerformClick()
                   ' New clears what the user typed or clicked but keeps the folder's template
                   ' values (UIC, Prof3). It resets tbRptId to 0, so the next save inserts a row.
                   Assert.Equal({"", "", "N1234", "True", "False", "0"}, {NF_Eval.tbEName1.Text, NF_Eval.tbERate1.Text, NF_Eval.tbEUIC.Text, CStr(NF_Eval.cbEProf3.Checked), CStr(NF_Eval.cbETeam5.Checked), NF_Main.tbRptId.Text})
                   NF_Eval.tbEName1.Text = "ROE RICHARD"
                   ' Typing a name marks the screen changed. The Yes given here answers the save
                   ' prompt that Close raises, so ROE RICHARD is saved as the folder's second
                   ' Eval.
                   Ui.Answer("Yes")
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   Assert.Equal({"BELREBEX|Data has changed. Do you want to save before you exit?"}, Ui.Seen)
                   Assert.Equal("Reports (2 Evals / 0 Chief Evals / 0 Fit Reps)", NF_Main.LblReports.Text)
                   NF_Main.Close()
               End Sub)
        ' In ReportID order, BM2 is the changed first report. ROE RICHARD's empty rate leaves the
        ' trailing comma.
        Assert.Equal({"2", "BM2,", "DOE JOHN A,ROE RICHARD"}, Row(path, "SELECT count(*), group_concat(Rate), group_concat(FullName) FROM (SELECT * FROM Reports ORDER BY ReportID)"))
    End Sub

    <Fact>
    Public Sub FitRepIsAddedFromTheTemplateSavedListedReopenedChangedAndSavedOnClose()
        Dim path = NewDatabase()
        ' The FitRep template takes OpsCdr 1 and TAC 4 from the folder, shown as cbFOpsCdr and
        ' cbFTAC4 checked.
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName, UIC, OpsCdr, TAC) VALUES (?, ?, ?, ?, ?, ?)", 2, 1, "Deck", "N1234", 1, 4)
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.AddFitRep.PerformClick()
                   Assert.True(NF_FitRep.Visible)
                   Assert.Equal({"N1234", "True", "True"}, {NF_FitRep.tbFUIC.Text, CStr(NF_FitRep.cbFOpsCdr.Checked), CStr(NF_FitRep.cbFTAC4.Checked)})
                   NF_FitRep.tbFName1.Text = "SMITH ANN"
                   NF_FitRep.tbFRate1.Text = "LT"
                   NF_FitRep.mbFRSDSN.Text = "1234567"
                   Click(NF_FitRep.cbFMIS5)
                   NF_FitRep.SaveFitRepToolStripMenuItem.PerformClick()
                   ' The template's TAC 4 and the clicked MIS 5 are saved as trait values, and the
                   ' masked box's seven digits as rsdsn.
                   Assert.Equal({"a 2", "FitRep", "SMITH ANN", "LT", "True", "4", "5", "1234567", "False"},
                                Row(path, "SELECT Parent, ReportType, FullName, Rate, OpsCdr, TAC, MIS, rsdsn, IsValidated FROM Reports WHERE ReportID = ?", CInt(NF_Main.tbRptId.Text)))

                   NF_FitRep.CloseToolStripMenuItem.PerformClick()
                   Assert.Empty(Ui.Seen)
                   Assert.Equal("Reports (0 Evals / 0 Chief Evals / 1 Fit Reps)", NF_Main.LblReports.Text)
                   NF_Main.ListView1.Items(0).Selected = True
                   NF_Main.EditReport.PerformClick()
                   ' The trait average is (4 + 5) / 2 = 4.50 from TAC 4 and MIS 5; the checked
                   ' OpsCdr box is not counted as a grade.
                   Assert.Equal({"SMITH ANN", "SMITH ANN", "LT", "True", "True", "1234567", "4.50"},
                                {NF_FitRep.tbFName1.Text, NF_FitRep.tbFName2.Text, NF_FitRep.tbFRate1.Text, CStr(NF_FitRep.cbFOpsCdr.Checked), CStr(NF_FitRep.cbFMIS5.Checked),
                                 NF_FitRep.mbFRSDSN.Text, NF_FitRep.tbFIndTraitAvg.Text})
                   NF_FitRep.tbFRate1.Text = "LCDR"
                   NF_FitRep.SaveFitRepToolStripMenuItem.PerformClick()

                   NF_FitRep.NewFitRepToolStripMenuItem.PerformClick()
                   ' New keeps the template's UIC but clears the name, the masked rsdsn and the
                   ' clicked MIS box.
                   Assert.Equal({"", "", "N1234", "False", "0"}, {NF_FitRep.tbFName1.Text, NF_FitRep.mbFRSDSN.Text, NF_FitRep.tbFUIC.Text, CStr(NF_FitRep.cbFMIS5.Checked), NF_Main.tbRptId.Text})
                   NF_FitRep.tbFName1.Text = "JONES BOB"
                   Ui.Answer("Yes")
                   NF_FitRep.CloseToolStripMenuItem.PerformClick()
                   Assert.Equal({"BELREBEX|Data has changed. Do you want to save before you exit?"}, Ui.Seen)
                   Assert.Equal("Reports (0 Evals / 0 Chief Evals / 2 Fit Reps)", NF_Main.LblReports.Text)
                   NF_Main.Close()
               End Sub)
        ' As in the Eval test, the first row carries the changed rate LCDR, and JONES BOB's empty
        ' rate leaves the trailing comma.
        Assert.Equal({"2", "LCDR,", "SMITH ANN,JONES BOB"}, Row(path, "SELECT count(*), group_concat(Rate), group_concat(FullName) FROM (SELECT * FROM Reports ORDER BY ReportID)"))
    End Sub

    <Fact>
    Public Sub TraitAverageCountsGradedTraitsAndTheGroupAverageAddsTheFolderOtherReportsOfTheSameType()
        Dim path = NewDatabase()
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (?, ?, ?)", 2, 1, "Deck")
        ' Folder 2 gets one Eval with PROF 5 and QUAL 5, and one FitRep with PROF 1 and a null
        ' QUAL. The null grade is left out of the FitRep group below.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, PROF, QUAL, NOB, IsValidated) VALUES (?, ?, ?, ?, ?, ?), (?, ?, ?, ?, ?, ?)", "a 2", "Eval", 5, 5, 0, 0, "a 2", "FitRep", 1, DBNull.Value, 0, 0)
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.AddEval.PerformClick()
                   Click(NF_Eval.cbEProf3)
                   Click(NF_Eval.cbEQual4)
                   Click(NF_Eval.cbEEONOB)
                   ' 7 / 2 traits; NOB is not a grade. The group: (5 + 5 + 3 + 4) / 4 traits.
                   Assert.Equal({"3.50", "4.25"}, {NF_Eval.tbEIndTraitAvg.Text, NF_Eval.tbESumGrpAvg.Text})
                   Click(NF_Eval.cbEQual4)
                   ' Unchecking Qual4 leaves 3 / 1 = 3.00, and the group drops to (5 + 5 + 3) / 3
                   ' = 4.33.
                   Assert.Equal({"3.00", "4.33"}, {NF_Eval.tbEIndTraitAvg.Text, NF_Eval.tbESumGrpAvg.Text})
                   NF_Eval.SaveEvaluationToolStripMenuItem.PerformClick()
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   ' Reopened, the report's own saved traits are not counted twice.
                   NF_Main.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(3).Text = "Eval" AndAlso i.SubItems(5).Text <> "1").Selected = True
                   NF_Main.EditReport.PerformClick()
                   Assert.Equal({"3.00", "4.33"}, {NF_Eval.tbEIndTraitAvg.Text, NF_Eval.tbESumGrpAvg.Text})
                   NF_Eval.CloseToolStripMenuItem.PerformClick()

                   NF_Main.AddFitRep.PerformClick()
                   Click(NF_FitRep.cbFProf4)
                   Click(NF_FitRep.cbFTAC5)
                   ' This FitRep averages (4 + 5) / 2 = 4.50. The group takes only the other
                   ' FitRep's PROF 1 with neither Eval, so (1 + 4 + 5) / 3 = 3.33.
                   Assert.Equal({"4.50", "3.33"}, {NF_FitRep.tbFIndTraitAvg.Text, NF_FitRep.tbFSumGrpAvg.Text})
                   ' No answers the save prompt, so this FitRep is dropped on close.
                   Ui.Answer("No")
                   NF_FitRep.CloseToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PromotionSummaryCountsTheFolderAndThisReportAndAutoSummaryCopiesItToTheFolder()
        Dim path = NewDatabase()
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (?, ?, ?)", 2, 1, "Deck")
        ' The folder's other Eval has PromotionRecom 4, the value the MP box saves as, so a new
        ' report starts with MP at 1.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, PromotionRecom, NOB, IsValidated) VALUES (?, ?, ?, ?, ?, ?)", "a 2", "Eval", "ONE", 4, 0, 0)
        ' Joins the five count boxes in SP, Prog, Prom, MP, EP order, the same order in which the
        ' SQL below joins the Summary columns.
        Dim summary = Function() String.Join(",", {NF_Eval.tbESummarySP, NF_Eval.tbESummaryProg, NF_Eval.tbESummaryProm, NF_Eval.tbESummaryMP, NF_Eval.tbESummaryEP}.Select(Function(t) t.Text))
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.AddEval.PerformClick()
                   Assert.Equal("0,0,0,1,0", summary())
                   Click(NF_Eval.cbEPromRecMP)
                   ' The counts add this report's choice to the folder's, so MP becomes 1 + 1 = 2.
                   Assert.Equal("0,0,0,2,0", summary())
                   Click(NF_Eval.cbEPromRecEP)
                   ' Checking EP clears MP, so the promotion boxes act as one choice. MP falls
                   ' back to ONE's 1, and EP is 1 from this report.
                   Assert.Equal("0,0,0,1,1", summary())
                   Assert.False(NF_Eval.AutoSummaryToolStripMenuItem.Checked)
                   ' Auto Summary is turned on before the save. That save writes AutoSummary True
                   ' to the folder and copies this report's counts into ONE's Summary columns.
                   NF_Eval.AutoSummaryToolStripMenuItem.PerformClick()
                   NF_Eval.tbEName1.Text = "TWO"
                   NF_Eval.SaveEvaluationToolStripMenuItem.PerformClick()
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   Assert.Equal({"True", "0,0,0,1,1"}, Row(path, "SELECT (SELECT AutoSummary FROM Folders WHERE FolderID = ?), SummarySP || ',' || SummaryProg || ',' || SummaryProm || ',' || SummaryMP || ',' || SummaryEP FROM Reports WHERE FullName = ?", 2, "ONE"))
                   ' Reopened in a folder with Auto Summary on: the menu shows it, the counts are the
                   ' other report's plus this one's.
                   NF_Main.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "TWO").Selected = True
                   NF_Main.EditReport.PerformClick()
                   Assert.True(NF_Eval.AutoSummaryToolStripMenuItem.Checked)
                   Assert.Equal("0,0,0,1,1", summary())
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NobMarksEveryTraitNobZeroesTheSummaryAndStaysOnReopen()
        Dim path = NewDatabase()
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (?, ?, ?)", 2, 1, "Deck")
        ' The folder holds an Eval and a FitRep, each with PROF 4 and PromotionRecom 4. The Eval
        ' puts the new Eval's MP count at 1 before NOB is set.
        Exec(path, "INSERT INTO Reports (Parent, ReportType, FullName, PROF, PromotionRecom, NOB, IsValidated) VALUES (?, ?, ?, ?, ?, ?, ?), (?, ?, ?, ?, ?, ?, ?)", "a 2", "Eval", "ONE", 4, 4, 0, 0, "a 2", "FitRep", "TWO", 4, 4, 0, 0)
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.AddEval.PerformClick()
                   Click(NF_Eval.cbEProf3)
                   ' Checking NOB asks for confirmation. Cancel leaves NOB unchecked and the
                   ' clicked Prof3 still checked.
                   Ui.Answer("Cancel")
                   Click(NF_Eval.cbENOB)
                   Assert.Equal({"False", "True"}, {CStr(NF_Eval.cbENOB.Checked), CStr(NF_Eval.cbEProf3.Checked)})
                   Ui.Answer("OK")
                   ' On OK, each trait's NOB box is checked and the graded boxes are cleared. With
                   ' no graded trait the average shows 0.00, the group shows NOB, and the folder's
                   ' MP count of 1 drops to 0.
                   Click(NF_Eval.cbENOB)
                   Assert.True({NF_Eval.cbEProfNOB, NF_Eval.cbEQualNOB, NF_Eval.cbEEONOB, NF_Eval.cbEMilNOB, NF_Eval.cbEPANOB, NF_Eval.cbETeamNOB, NF_Eval.cbELeadNOB, NF_Eval.cbEPromRecNOB}.All(Function(b) b.Checked))
                   Assert.Equal({"False", "0.00", "NOB", "0"}, {CStr(NF_Eval.cbEProf3.Checked), NF_Eval.tbEIndTraitAvg.Text, NF_Eval.tbESumGrpAvg.Text, NF_Eval.tbESummaryMP.Text})
                   NF_Eval.tbEName1.Text = "NEW"
                   NF_Eval.SaveEvaluationToolStripMenuItem.PerformClick()
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   Assert.Equal({"True", "0", "0", "0"}, Row(path, "SELECT NOB, PROF, LEAD, PromotionRecom FROM Reports WHERE FullName = ?", "NEW"))
                   NF_Main.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "NEW").Selected = True
                   NF_Main.EditReport.PerformClick()
                   ' A NOB report keeps its zero counts instead of the folder's.
                   Assert.Equal({"True", "NOB", "0"}, {CStr(NF_Eval.cbENOB.Checked), NF_Eval.tbESumGrpAvg.Text, NF_Eval.tbESummaryMP.Text})
                   NF_Eval.CloseToolStripMenuItem.PerformClick()

                   NF_Main.AddFitRep.PerformClick()
                   Ui.Answer("OK")
                   Click(NF_FitRep.cbFNOB)
                   ' The FitRep screen does the same with its own set of NOB boxes, MIS and TAC
                   ' among them.
                   Assert.True({NF_FitRep.cbFProfNOB, NF_FitRep.cbFEONOB, NF_FitRep.cbFMILNOB, NF_FitRep.cbFTeamNOB, NF_FitRep.cbFMISNOB, NF_FitRep.cbFLeadNOB, NF_FitRep.cbFTACNOB, NF_FitRep.cbFPromRecNOB}.All(Function(b) b.Checked))
                   Assert.Equal({"NOB", "0"}, {NF_FitRep.tbFSumGrpAvg.Text, NF_FitRep.tbFSummaryMP.Text})
                   Ui.Answer("No")
                   NF_FitRep.CloseToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PeriodicToDateNeedsTheRateAndADutyStatusAndSaysSoWhenOneIsMissing()
        Dim path = NewDatabase()
        ' The folder's Periodic 1 reaches new reports through the template. Checking a status box
        ' on them then tries to work out the To Date.
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName, Periodic) VALUES (?, ?, ?, ?)", 2, 1, "Deck", 1)
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.AddEval.PerformClick()
                   Ui.Answer("OK")
                   ' Active is checked with no rate yet, so no To Date can be found. OK answers
                   ' the error, and the picker stays blank through a CustomFormat of one space.
                   Click(NF_Eval.cbEActive)
                   Assert.Equal({"BELREBEX Error|Grade/Rate is required to determine the ToDate of the Periodic Report "}, Ui.Seen)
                   Assert.Equal(" ", NF_Eval.dteEToDate.CustomFormat)
                   NF_Eval.tbERate1.Text = "BM1"
                   ' With BM1 as the rate, checking TAR gives a To Date, and the picker switches
                   ' to the yyMMMdd format.
                   Click(NF_Eval.cbETAR)
                   Assert.Equal("yyMMMdd", NF_Eval.dteEToDate.CustomFormat)
                   Click(NF_Eval.cbETAR)
                   Click(NF_Eval.cbEPeriodic)
                   Ui.Answer("OK")
                   ' Periodic is unchecked and then checked again while the rate is set but TAR is
                   ' cleared. This time the message about blocks 2 and 5 is shown.
                   Click(NF_Eval.cbEPeriodic)
                   Assert.Equal("BELREBEX Error|Blocks 2 and 5 are required to determine the ToDate of the Periodic Report ", Ui.Seen.Last())
                   Ui.Answer("No")
                   NF_Eval.CloseToolStripMenuItem.PerformClick()

                   Ui.Seen.Clear()
                   NF_Main.AddFitRep.PerformClick()
                   Ui.Answer("OK")
                   ' The FitRep screen gives the same rate message, and the same date format once
                   ' LT and TAR are set.
                   Click(NF_FitRep.cbFActive)
                   Assert.Equal({"BELREBEX Error|Grade/Rate is required to determine the ToDate of the Periodic Report "}, Ui.Seen)
                   NF_FitRep.tbFRate1.Text = "LT"
                   Click(NF_FitRep.cbFTAR)
                   Assert.Equal("yyMMMdd", NF_FitRep.dteFToDate.CustomFormat)
                   Ui.Answer("No")
                   NF_FitRep.CloseToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TextsAreSavedTrimmedAndCutAnSsnOnlyWithNineDigitsAndAnUnsetDateAsNull()
        Dim path = NewDatabase()
        Exec(path, "INSERT INTO Folders (FolderID, Parent, FolderName) VALUES (?, ?, ?)", 2, 1, "Deck")
        Ui.Run(Sub()
                   OpenFolder(path)
                   NF_Main.AddEval.PerformClick()
                   ' The full name is trimmed and then cut to 27 characters. SMITHERSON-JOHNSTONE
                   ' JOHN A is exactly 27, so ALEXANDER keeps only its first letter. RSTitle is
                   ' cut to 14, COMMANDING OFF.
                   NF_Eval.tbEName1.Text = "  SMITHERSON-JOHNSTONE JOHN ALEXANDER"
                   NF_Eval.tbERSTitle.Text = "COMMANDING OFFICER"
                   ' A five-digit SSN is saved as empty, while the nine digits in tbERSSocSecNm
                   ' are kept as RSSSN.
                   NF_Eval.tbESSN1.Text = "12345"
                   NF_Eval.tbERSSocSecNm.Text = "987654321"
                   ' Duties lose their 21 leading spaces when saved, and reopening puts the 21
                   ' spaces back in the box. Comments keep the leading spaces on every line.
                   NF_Eval.tbEDuties.Text = Space(21) & "DECK WATCH"
                   NF_Eval.tbEComments.Text = "  Line one" & vbCrLf & "  Line two"
                   ' Only the From date is set. The untouched To date is saved as null, read here
                   ' as empty, and shows blank again when reopened.
                   NF_Eval.dteEFromDate.Value = #2024-03-05#
                   NF_Eval.SaveEvaluationToolStripMenuItem.PerformClick()
                   Assert.Equal({"SMITHERSON-JOHNSTONE JOHN A", "COMMANDING OFF", "", "987654321", "DECK WATCH", "  Line one" & vbCrLf & "  Line two", "2024-03-05", ""},
                                Row(path, "SELECT FullName, RSTitle, SSN, RSSSN, Duties, Comments, FromDate, ToDate FROM Reports"))
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   NF_Main.ListView1.Items(0).Selected = True
                   NF_Main.EditReport.PerformClick()
                   Assert.Equal({Space(21) & "DECK WATCH", "yyMMMdd", " "}, {NF_Eval.tbEDuties.Text, NF_Eval.dteEFromDate.CustomFormat, NF_Eval.dteEToDate.CustomFormat})
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressLinesGiveStreetCityStateZipPhoneAndDsn()
        ' A two-capital word on a street line does not make it the city/state line.
        Dim address As New AddressParserCRLF("100 NE MAIN ST" & vbCrLf & "PO BOX 7" & vbCrLf & "NORFOLK, VA 23511-1234" & vbCrLf & "757-555-1234 DSN 555-1234")
        ' The last line splits at DSN: the number before it is Phone and the one after it is DSN.
        ' The city line splits at the comma, then into state and ZIP at the space.
        Assert.Equal({"100 NE MAIN ST", "PO BOX 7", "NORFOLK", "VA", "23511-1234", "757-555-1234", "555-1234"},
                     {address.Address1, address.Address2, address.City, address.State, address.ZipCd, address.Phone, address.DSN})
    End Sub

    ' ---- helpers: the main screen on a folder, a user's click on a box

    ''' <summary>Opens the database in NF_Main and selects the folder under the root.</summary>
    Private Shared Sub OpenFolder(path As String)
        ' Clearing Seen first lets each test check only the messages its own steps raise.
        Ui.Seen.Clear()
        ' DBPath is set before Show, since showing NF_Main opens the database that this setting
        ' names.
        My.Settings.DBPath = path
        NF_Main.Show()
        ' Nodes(0) is the root folder, and its first child is folder 2, which each test inserts
        ' with Parent 1.
        NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0).Nodes(0)
    End Sub

    ''' <summary>A mouse click on a check box: it toggles, then its Click handler runs.</summary>
    Private Shared Sub Click(box As CheckBox)
        ' OnClick toggles Checked and then raises Click, as a real click does. Setting Checked
        ' alone would not run the Click handlers.
        Raise(box, "OnClick", EventArgs.Empty)
    End Sub

End Class
