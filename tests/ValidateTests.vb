''' <summary>
''' Validate Report and Validate Folder (NF_Validate) and the rules they apply.
''' </summary>
Public Class ValidateTests

    ''' <summary>
    ''' Validation of one report that has a fault: the problems text is read before printing so the
    ''' same fault can be checked both on screen and in the printed file.
    ''' </summary>
    <Fact>
    Public Sub ValidateReportListsItsFaultsAndPrintsThem()
        ' Each test builds its own database and points My.Settings.DBPath at it inside Ui.Run, so
        ' the Query calls after the run read exactly what the screens saved there.
        Dim path = NewDatabase()
        ' Taken before Ui.Run, so files printed by earlier tests are not counted; the Single call
        ' at the end then requires the comparison to return exactly one file.
        Dim before = Printed.Snapshot()
        ' Every screen action runs on Ui's loop thread. None of these tests queue a dialog answer,
        ' so any message box shown in the run fails the test. Other framework dialogs, such as a
        ' print dialog, are still clicked through on OK, Print, No or Cancel.
        Dim found = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               ' Only the UIC is changed, to four characters, so Block 6's length
                               ' rule fails just as "uic 1234" does in
                               ' FieldRulesFlagBadValuesAndPassGoodOnes.
                               Screens.AddChief(Sub(c) c.tbCUIC.Text = "1234")
                               Screens.CloseChief()
                               ' The chief screen is closed first, then the new report is selected
                               ' in the main list so that ValidateReport has a report to act on.
                               NF_Main.ListView1.Items(0).Selected = True
                               NF_Main.ValidateReport.PerformClick()
                               NF_Validate.cmdStart.PerformClick()
                               ' Read before cmdPrint, so the asserted text is what the validation
                               ' itself produced.
                               Dim t = NF_Validate.tbProblems.Text
                               NF_Validate.cmdPrint.PerformClick()
                               NF_Validate.cmdDone.PerformClick()
                               NF_Main.Close()
                               ' Only the text leaves Ui.Run; the asserts run on the test thread
                               ' after the forms are closed.
                               Return t
                           End Function)
        Assert.Contains("Report - BMC SMITH, JOHN Q (123-45-6789)", found)
        Assert.Contains("Block 6: Failed - Must be 5 characters long", found)
        Assert.DoesNotContain("No errors found", found)
        ' One row holding "False": the single report failed validation and is not marked
        ' validated.
        Assert.Equal({"False"}, Screens.Query(path, "SELECT IsValidated FROM Reports"))
        Dim pdf = Printed.NewFiles(before, 1).Single()
        ' Reads the new file with Printed.Text, passing 1, and requires the Block 6 fault in that
        ' text as well.
        Assert.Contains("Block 6: Failed - Must be 5 characters long", Printed.Text(pdf, 1))
    End Sub

    <Fact>
    Public Sub ACompleteReportPassesAndIsMarkedValidated()
        Dim path = NewDatabase()
        Dim found = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               Screens.AddChief(Nothing)
                               ' Validation is started from the open chief screen's menu rather
                               ' than from the main list, so the chief screen is closed only after
                               ' cmdDone.
                               NF_Chief.ValidateReportToolStripMenuItem.PerformClick()
                               NF_Validate.cmdStart.PerformClick()
                               Dim t = NF_Validate.tbProblems.Text
                               NF_Validate.cmdDone.PerformClick()
                               Screens.CloseChief()
                               NF_Main.Close()
                               Return t
                           End Function)
        Assert.DoesNotContain("Failed", found)
        Assert.Contains("No errors found", found)
        ' A clean run flips IsValidated to "True", the counterpart of the "False" in
        ' ValidateReportListsItsFaultsAndPrintsThem.
        Assert.Equal({"True"}, Screens.Query(path, "SELECT IsValidated FROM Reports"))
    End Sub

    <Fact>
    Public Sub ValidateFolderNamesEachFaultyReportAndChecksTheGroup()
        Dim path = NewDatabase()
        Dim found = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               ' Selects the first folder before any report exists, so the first
                               ' run covers the empty folder.
                               NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                               NF_Main.ValidateFolder.PerformClick()
                               NF_Validate.cmdStart.PerformClick()
                               Dim empty = NF_Validate.tbProblems.Text
                               NF_Validate.cmdDone.PerformClick()
                               ' The default report is added first and so gets the lower id, which
                               ' makes it the datum for the group checks.
                               Screens.AddChief(Nothing)
                               Screens.CloseChief()
                               ' The second report differs in name, SSN, a blank ship station, a
                               ' different period and NOT PERF counseling, giving one fault each
                               ' for blocks 7, 15 and 31.
                               Screens.AddChief(Sub(c)
                                                    c.tbCLastName.Text = "ADAMS"
                                                    c.tbCFullName.Text = "ADAMS, JOHN Q"
                                                    c.mbCSocSecNm.Text = "111223333"
                                                    c.tbCShipStation.Text = ""
                                                    c.dteCFromDate.Value = New Date(2022, 2, 16)
                                                    c.dteCToDate.Value = New Date(2023, 2, 15)
                                                    c.coCDateCounseled.Text = "NOT PERF"
                                                End Sub)
                               Screens.CloseChief()
                               ' Same folder as before, since the selection at 170 was not
                               ' changed; this time it is started from the menu item.
                               NF_Main.ValidateFolderToolStripMenuItem.PerformClick()
                               NF_Validate.cmdStart.PerformClick()
                               Dim t = NF_Validate.tbProblems.Text
                               NF_Validate.cmdDone.PerformClick()
                               NF_Main.Close()
                               ' Both runs come back as one string, split on "#" at 194; this
                               ' relies on neither text containing "#".
                               Return empty & "#" & t
                           End Function)
        Dim parts = found.Split("#"c)
        Assert.Contains("No reports in folder", parts(0))
        Assert.Contains("Block 7: ADAMS, JOHN Q (111-22-3333) Failed - Not marked", parts(1))
        ' The default report must not share ADAMS's faults, so each fault belongs to one report
        ' only.
        Assert.DoesNotContain("Block 7: SMITH", parts(1))
        Assert.Contains("Block 31: ADAMS, JOHN Q (111-22-3333) Failed - Cannot be blank if Block 30 is 'NOT PERF'", parts(1))
        Assert.DoesNotContain("Block 31: SMITH", parts(1))
        ' The first report (by id) is the datum of the group checks.
        Assert.Contains("Block 15: ADAMS, JOHN Q (111-22-3333) Failed - Not consistent within group", parts(1))
        ' Only ADAMS is named, because the first report's values are the ones the group is
        ' compared against.
        Assert.DoesNotContain("Block 15: SMITH", parts(1))
    End Sub

    <Fact>
    Public Sub ReportRulesOnDatesTraitsCommentsAndRecommendation()
        Dim path = NewDatabase()
        Dim found = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               Screens.AddChief(Sub(c)
                                                    ' From Date is moved one day past To Date, for
                                                    ' example a To Date of 15 Feb gives a From Date of
                                                    ' 16 Feb, which trips Block 14-15.
                                                    c.dteCFromDate.Value = c.dteCToDate.Value.AddDays(1)
                                                    ' A trait of 1.0 with blank comments trips Block 40.
                                                    ' Together with the recommendation the report keeps
                                                    ' from AddChief, it also trips Block 41.
                                                    c.coCTACTraitGd.SelectedItem = "1.0"
                                                    c.tbCComments.Text = ""
                                                End Sub)
                               NF_Chief.ValidateReportToolStripMenuItem.PerformClick()
                               NF_Validate.cmdStart.PerformClick()
                               Dim t = NF_Validate.tbProblems.Text
                               NF_Validate.cmdDone.PerformClick()
                               Screens.CloseChief()
                               NF_Main.Close()
                               Return t
                           End Function)
        Assert.Contains("Block 14-15: Failed - To Date cannot be before the From Date", found)
        Assert.Contains("Block 40: Failed - Comments are required to justify any Performance Trait = 1.0", found)
        Assert.Contains("Block 41: Failed - Cannot mark individual as Promotable, Must or Early Promote with any trait graded as Significant Problems", found)
        Assert.Equal({"False"}, Screens.Query(path, "SELECT IsValidated FROM Reports"))
    End Sub

    <Fact>
    Public Sub FieldRulesFlagBadValuesAndPassGoodOnes()
        Dim path = NewDatabase()
        Dim found = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               ' The rules are run as in Validate Report mode; the expected texts
                               ' below have the single-report form, with no name or SSN.
                               NF_Validate.tbValidType.Text = "Report"
                               Dim check = Function(rule As Action) As String
                                               NF_Validate.tbProblems.Text = ""
                                               rule()
                                               ' Trim removes the line ending around a message, so
                                               ' a passing rule gives exactly "" in the asserts.
                                               Return NF_Validate.tbProblems.Text.Trim()
                                           End Function
                               ' The dictionary entries are evaluated in order, so each check runs
                               ' alone on a cleared box and its result is kept under its key.
                               Dim r As New Dictionary(Of String, String) From {
                                   {"uic 12345", check(Sub() ValidationModule.ReportCheckUic("12345"))},
                                   {"uic 1234", check(Sub() ValidationModule.ReportCheckUic("1234"))},
                                   {"uic A2345", check(Sub() ValidationModule.ReportCheckUic("A2345"))},
                                   {"uic 1234-", check(Sub() ValidationModule.ReportCheckUic("1234-"))},
                                   {"rate BMC chief", check(Sub() ValidationModule.ReportCheckRate("Chief", "BMC"))},
                                   {"rate BM1 chief", check(Sub() ValidationModule.ReportCheckRate("Chief", "BM1"))},
                                   {"rate bm1", check(Sub() ValidationModule.ReportCheckRate("Eval", "bm1"))},
                                   {"rate XY1", check(Sub() ValidationModule.ReportCheckRate("Eval", "XY1"))},
                                   {"desig SW/AW", check(Sub() ValidationModule.ReportCheckDesig("Eval", "SW/AW"))},
                                   {"desig SW/XX", check(Sub() ValidationModule.ReportCheckDesig("Eval", "SW/XX"))},
                                   {"desig SW/AW/SS", check(Sub() ValidationModule.ReportCheckDesig("Chief", "SW/AW/SS"))},
                                   {"desig fitrep 111A", check(Sub() ValidationModule.ReportCheckDesig("FitRep", "111A"))},
                                   {"desig fitrep blank", check(Sub() ValidationModule.ReportCheckDesig("FitRep", DBNull.Value))},
                                   {"desig chief blank", check(Sub() ValidationModule.ReportCheckDesig("Chief", DBNull.Value))},
                                   {"status SPOT", check(Sub() ValidationModule.ReportCheckPromotionStatus("SPOT"))},
                                   {"status REG", check(Sub() ValidationModule.ReportCheckPromotionStatus("REG"))},
                                   {"rater no rate", check(Sub() ValidationModule.ReportCheckRater("SMITH, J", "JONES, A, CDR"))}}
                               ' NF_Validate was used without being shown, so it is closed here
                               ' along with the main screen to leave nothing open for the next
                               ' test.
                               NF_Validate.Close()
                               NF_Main.Close()
                               Return r
                           End Function)
        Assert.Equal("", found("uic 12345"))
        Assert.Equal("Block 6: Failed - Must be 5 characters long", found("uic 1234"))
        Assert.Equal("Block 6: Failed - First 4 characters must be numeric", found("uic A2345"))
        Assert.Equal("Block 6: Failed - Fifth character is illegal", found("uic 1234-"))
        Assert.Equal("", found("rate BMC chief"))
        ' BM1 is a valid rate ("rate bm1" fails only on case) but is refused on a Chief report,
        ' while BMC passes.
        Assert.Equal("Block 2: Failed - Grade/Rate is not valid for the Report", found("rate BM1 chief"))
        ' Each illegal character is quoted and listed: "bm1" names 'b' and 'm' but not '1'.
        Assert.Equal("Block 2: Failed - Contains illegal characters: 'b', 'm'", found("rate bm1"))
        Assert.Equal("Block 2: Failed - Grade/Rate is not valid", found("rate XY1"))
        Assert.Equal("", found("desig SW/AW"))
        Assert.Equal("Block 3: Failed - Second Desig is invalid (SW/XX)", found("desig SW/XX"))
        ' Contains rather than Equal, since three designators may bring more messages than this
        ' one.
        Assert.Contains("Block 3: Failed - Only allowed to list 2 Desigs", found("desig SW/AW/SS"))
        Assert.Equal("Block 3: Failed - Contains illegal characters: 'A'", found("desig fitrep 111A"))
        Assert.Equal("Block 3: Failed - Not marked", found("desig fitrep blank"))
        Assert.Equal("", found("desig chief blank"))
        Assert.Equal("", found("status SPOT"))
        Assert.Equal("Block 8: Failed - Invalid value", found("status REG"))
        Assert.Equal("Block 42: Failed - Rater name must be followed by a comma and the rate/grade of the rater", found("rater no rate"))
    End Sub

    <Fact>
    Public Sub MarkingRulesNeedOneChoiceAndRefuseConflictingOnes()
        Dim path = NewDatabase()
        Dim found = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               NF_Validate.tbValidType.Text = "Report"
                               ' Same capture helper as in FieldRulesFlagBadValuesAndPassGoodOnes:
                               ' clear, run one rule, return the trimmed text.
                               Dim check = Function(rule As Action) As String
                                               NF_Validate.tbProblems.Text = ""
                                               rule()
                                               Return NF_Validate.tbProblems.Text.Trim()
                                           End Function
                               Dim r As New Dictionary(Of String, String) From {
                                   {"duty none", check(Sub() ValidationModule.ReportCheckDutyStatus(False, False, False, False))},
                                   {"occasion none", check(Sub() ValidationModule.ReportCheckOccasionForReport(False, False, False, False))},
                                   {"occasion special+periodic", check(Sub() ValidationModule.ReportCheckOccasionForReport(True, False, False, True))},
                                   {"occasion special", check(Sub() ValidationModule.ReportCheckOccasionForReport(False, False, False, True))},
                                   {"type eval opscdr", check(Sub() ValidationModule.ReportCheckTypeOfReport(False, False, True, "Eval"))},
                                   {"type fitrep opscdr", check(Sub() ValidationModule.ReportCheckTypeOfReport(False, False, True, "FitRep"))},
                                   {"type chief none", check(Sub() ValidationModule.ReportCheckTypeOfReport(False, False, False, "Chief"))},
                                   {"pfa date only", check(Sub() ValidationModule.ReportCheckPhysicalReadinessDT(New Date(2023, 10, 1), DBNull.Value))},
                                   {"career nob", check(Sub() ValidationModule.ReportCheckCareerRecommend(True, "CPO", DBNull.Value, "Eval"))},
                                   {"career b only chief", check(Sub() ValidationModule.ReportCheckCareerRecommend(False, DBNull.Value, "CMC", "Chief"))},
                                   {"career none fitrep", check(Sub() ValidationModule.ReportCheckCareerRecommend(False, DBNull.Value, DBNull.Value, "FitRep"))},
                                   {"retention both", check(Sub() ValidationModule.ReportCheckRetention(False, True, True))},
                                   {"retention nob", check(Sub() ValidationModule.ReportCheckRetention(True, False, False))}}
                               NF_Validate.Close()
                               NF_Main.Close()
                               Return r
                           End Function)
        Assert.Equal("Block 5: Failed - Must select one of Active, Inactive, FTS, or ATADSW/265", found("duty none"))
        Assert.Equal("Block 10-13: Failed - Not marked", found("occasion none"))
        Assert.Equal("Block 10-13: Failed - Cannot combine Special with any other Occasion for Report", found("occasion special+periodic"))
        Assert.Equal("", found("occasion special"))
        ' The same flags (only the third set) fail on an Eval but pass on a FitRep, and a Chief
        ' report with none set is labelled 17-19. So the block range in the message follows the
        ' report type.
        Assert.Equal("Block 17-18: Failed - Not marked", found("type eval opscdr"))
        Assert.Equal("", found("type fitrep opscdr"))
        Assert.Equal("Block 17-19: Failed - Not marked", found("type chief none"))
        ' A date with a DBNull second argument fails, so both values must be present.
        Assert.Equal("Block 20: Failed - Either Physical Readiness or PFT Date Not marked", found("pfa date only"))
        Assert.Equal("Block 41: Failed - Cannot list career recommendations on NOB report", found("career nob"))
        ' The second career recommendation alone, with the first one blank, is refused.
        Assert.Equal("Block 46-47: Failed - Marked when block 46 is not marked", found("career b only chief"))
        Assert.Equal("Block 40: Failed - Not marked", found("career none fitrep"))
        Assert.Equal("Block 47: Failed - Both Retention affirmations are Set", found("retention both"))
        Assert.Equal("", found("retention nob"))
    End Sub

End Class
