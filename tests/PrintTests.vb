Imports System.Text.RegularExpressions

''' <summary>
''' Printing: the blank forms, each kind of report from the main window and from its screen, a folder
''' and the summary letter. A printout goes to the cups-pdf printer and becomes a PDF file.
''' </summary>
Public Class PrintTests

    <Fact>
    Public Sub PrintBlankFormsGivesTwoPagesEach()
        Dim path = NewDatabase()
        Dim before = Printed.Snapshot()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.PrintBlankEvaluationToolStripMenuItem.PerformClick()
                   NF_Main.PrintBlankFitnessReportToolStripMenuItem.PerformClick()
                   NF_Main.PrintBlankChiefEvaluationToolStripMenuItem.PerformClick()
                   NF_Main.PrintSummaryLetterToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
        Dim pdfs = Printed.NewFiles(before, 4)
        Assert.Equal({2, 2, 2, 2}, pdfs.Select(Function(f) Printed.Pages(f)).ToArray())
        Assert.Contains("EVALUATION REPORT & COUNSELING RECORD (E1-E6)", Printed.Text(pdfs(0), 1))
        Assert.Contains("FITNESS REPORT & COUNSELING RECORD", Printed.Text(pdfs(1), 1))
        Assert.Contains("EVALUATION & COUNSELING RECORD (E7-E9)", Printed.Text(pdfs(2), 1))
        Assert.Contains("SUMMARY LETTER", Printed.Text(pdfs(3), 1))
        ' A label's word against the box the frame draws round it, in the code's hundredths of an
        ' inch: "4. SSN" at the top right of page 1, "Reporting Senior on Concurrent Report" at the
        ' foot of page 2 (so the second page is scaled as the first); on the Chief form, the last
        ' word of a trait description inside the trait column, left of its line at x 175, on each page.
        For Each label In {(pdfs(0), 1, "SSN", New RectangleF(633, 31, 152, 32)), (pdfs(0), 2, "Concurrent", New RectangleF(425, 954, 360, 81)),
                           (pdfs(2), 1, "example.", RectangleF.FromLTRB(50, 417, 175, 1035)), (pdfs(2), 2, "respect.", RectangleF.FromLTRB(50, 97, 175, 713))}
            Dim word = Regex.Match(Printed.Text(label.Item1, label.Item2, "-bbox"), $"xMin=""(.+?)"" yMin=""(.+?)"" xMax=""(.+?)"" yMax=""(.+?)"">{label.Item3}<")
            Dim at = word.Groups.Cast(Of Group).Skip(1).Select(Function(g) CSng(Val(g.Value)) / 0.72F).ToArray()
            Assert.True(word.Success AndAlso label.Item4.Contains(RectangleF.FromLTRB(at(0), at(1), at(2), at(3))), $"{label.Item3} at {String.Join(", ", at)}")
        Next
    End Sub

    <Fact>
    Public Sub PrintReportFromTheMainWindowPrintsTheWholeReportOrOnePage()
        Dim path = NewDatabase()
        Dim before = Printed.Snapshot()
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   Screens.AddChief(Nothing)
                   Screens.CloseChief()
                   Screens.AddEval()
                   NF_Eval.CloseToolStripMenuItem.PerformClick()
                   Screens.AddFitRep()
                   NF_FitRep.CloseToolStripMenuItem.PerformClick()
                   Dim pick = Sub(type As String) NF_Main.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(3).Text = type).Selected = True
                   pick("Chief")
                   NF_Main.PrintReport.PerformClick()
                   NF_Main.PrintReportFrontPageToolStripMenuItem.PerformClick()
                   NF_Main.PrintReportBackPageToolStripMenuItem.PerformClick()
                   For Each type In {"Eval", "FitRep"}
                       pick(type)
                       NF_Main.PrintReportToolStripMenuItem.PerformClick()
                       NF_Main.PrintReportFrontPageToolStripMenuItem.PerformClick()
                       NF_Main.PrintReportBackPageToolStripMenuItem.PerformClick()
                   Next
                   NF_Main.Close()
               End Sub)
        Dim pdfs = Printed.NewFiles(before, 9)
        Assert.Equal({2, 1, 1, 2, 1, 1, 2, 1, 1}, pdfs.Select(Function(f) Printed.Pages(f)).ToArray())
        Assert.Contains("SMITH, JOHN Q", Printed.Text(pdfs(0), 1))
        ' Page 2 shows each trait's own description for its grade: Character 3.0 is not Leadership 3.0.
        Dim back = Printed.Text(pdfs(2), 1)
        Assert.Contains("Treats all with", back)
        Assert.DoesNotContain("Guides and develops", back)
        Assert.Contains("EVALUATION REPORT & COUNSELING RECORD (E1-E6)", Printed.Text(pdfs(4), 1))
        Assert.Contains("DOE, JANE A", Printed.Text(pdfs(5), 1))
        Assert.Contains("FITNESS REPORT & COUNSELING RECORD", Printed.Text(pdfs(7), 1))
        Assert.Contains("ROE, RICHARD", Printed.Text(pdfs(8), 1))
    End Sub

    <Fact>
    Public Sub PrintFromTheReportScreensSavesFirstThenPrints()
        Dim path = NewDatabase()
        Dim before = Printed.Snapshot()
        Dim seen = Ui.Seen.Count
        Dim count = Ui.Run(Function()
                               My.Settings.DBPath = path
                               NF_Main.Show()
                               ' A draft: the summary line is still blank.
                               Screens.AddChief(Sub(c)
                                                    For Each b In {c.tbCSummarySP, c.tbCSummaryProg, c.tbCSummaryProm, c.tbCSummaryMP, c.tbCSummaryEP}
                                                        b.Text = ""
                                                    Next
                                                End Sub, save:=False)
                               Ui.Answer("OK")
                               NF_Chief.PrintToolStripMenuItem.PerformClick()
                               NF_Chief.PrintFrontPageToolStripMenuItem.PerformClick()
                               NF_Chief.PrintBackPageToolStripMenuItem.PerformClick()
                               Screens.CloseChief()
                               Screens.AddEval(save:=False)
                               Ui.Answer("OK")
                               NF_Eval.PrintToolStripMenuItem.PerformClick()
                               NF_Eval.PrintFrontPageToolStripMenuItem.PerformClick()
                               NF_Eval.PrintBackPageToolStripMenuItem.PerformClick()
                               ' Print Setup prints nothing; the copies chosen there are the next print's.
                               Dim setup = Ui.Seen.Count
                               Ui.Answer("Copies 2")
                               NF_Eval.PrintSetupToolStripMenuItem.PerformClick()
                               Assert.Equal({"Print|"}, Ui.Seen.Skip(setup))
                               NF_Eval.PrintFrontPageToolStripMenuItem.PerformClick()
                               Ui.Answer("Copies 1")
                               NF_Eval.PrintSetupToolStripMenuItem.PerformClick()
                               NF_Eval.CloseToolStripMenuItem.PerformClick()
                               Screens.AddFitRep()
                               NF_FitRep.PrintToolStripMenuItem.PerformClick()
                               NF_FitRep.PrintFrontPageToolStripMenuItem.PerformClick()
                               NF_FitRep.PrintBackPageToolStripMenuItem.PerformClick()
                               NF_FitRep.CloseToolStripMenuItem.PerformClick()
                               Dim n = NF_Main.ListView1.Items.Count
                               NF_Main.Close()
                               Return n
                           End Function)
        Assert.Equal(3, count)
        Assert.Equal(2, Ui.Seen.Skip(seen).Count(Function(m) m = "BELREBEX|Data has changed. You must save before you print."))
        Dim pdfs = Printed.NewFiles(before, 10)
        Assert.Equal({2, 1, 1, 2, 1, 1, 2, 2, 1, 1}, pdfs.Select(Function(f) Printed.Pages(f)).ToArray())
        Assert.Contains("SMITH, JOHN Q", Printed.Text(pdfs(1), 1))
        Assert.Contains("DOE, JANE A", Printed.Text(pdfs(4), 1))
        Assert.Contains("DOE, JANE A", Printed.Text(pdfs(6), 2))
        Assert.Contains("ROE, RICHARD", Printed.Text(pdfs(8), 1))
    End Sub

    <Fact>
    Public Sub PrintFolderPrintsEveryReportOrRefusesAnEmptyFolder()
        Dim path = NewDatabase()
        Dim before = Printed.Snapshot()
        Dim seen = Ui.Seen.Count
        Ui.Run(Sub()
                   My.Settings.DBPath = path
                   NF_Main.Show()
                   NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                   Ui.Answer("OK")
                   NF_Main.PrintFolder.PerformClick()
                   Screens.AddChief(Nothing)
                   Screens.CloseChief()
                   Screens.AddChief(Sub(c)
                                        c.tbCLastName.Text = "ADAMS"
                                        c.tbCFullName.Text = "ADAMS, JOHN Q"
                                    End Sub)
                   Screens.CloseChief()
                   NF_Main.PrintFolderToolStripMenuItem.PerformClick()
                   NF_Main.Close()
               End Sub)
        Assert.Contains("Print Folder|Folder has No Reports that have been Validated", Ui.Seen.Skip(seen))
        Dim pdf = Printed.NewFiles(before, 1).Single()
        Assert.Equal(4, Printed.Pages(pdf))
        ' Reports print in name order, two pages each.
        Assert.Contains("ADAMS, JOHN Q", Printed.Text(pdf, 1))
        Assert.Contains("SMITH, JOHN Q", Printed.Text(pdf, 3))
    End Sub

    <Fact>
    Public Sub SummaryLetterProfileIsSavedReloadedReplacedAndPrinted()
        Dim path = NewDatabase()
        Dim before = Printed.Snapshot()
        Dim seen = Ui.Seen.Count
        Dim loaded = Ui.Run(Function()
                                My.Settings.DBPath = path
                                NF_Main.Show()
                                Screens.AddChief(Sub(c) c.tbCRSAddress2.Text = "USS TESTSHIP")
                                Screens.CloseChief()
                                NF_Main.PrintSummary.PerformClick()
                                NF_Summary.CboSProfile.Text = "FIRST DIVISION"
                                NF_Summary.cbSOnTimeYes.Checked = True
                                NF_Summary.tbSAddress.Text = "COMMANDER NAVAL SURFACE FORCE"
                                NF_Summary.tbSEMail.Text = "ISIC@NAVY.MIL"
                                NF_Summary.tbSPhone.Text = "7575551212"
                                NF_Summary.cmdSSave.PerformClick()
                                NF_Summary.cmdSCancel.PerformClick()
                                NF_Main.PrintSummary.PerformClick()
                                NF_Summary.CboSProfile.SelectedItem = "FIRST DIVISION"
                                Dim shown = NF_Summary.tbSAddress.Text & "|" & NF_Summary.tbSEMail.Text & "|" & NF_Summary.cbSOnTimeYes.Checked
                                NF_Summary.tbSEMail.Text = "N1@NAVY.MIL"
                                Ui.Answer("OK")
                                NF_Summary.cmdSSave.PerformClick()
                                NF_Summary.CmdSPrint.PerformClick()
                                Exec(path, "UPDATE Reports SET rsaddress2 = NULL")
                                NF_Main.PrintSummary.PerformClick()
                                NF_Summary.CmdSPrint.PerformClick()
                                NF_Main.Close()
                                Return shown
                            End Function)
        Assert.Equal("COMMANDER NAVAL SURFACE FORCE|ISIC@NAVY.MIL|True", loaded)
        Assert.Contains("BELREBEX - Summary Letter Profile|Record already exists. Replace?", Ui.Seen.Skip(seen))
        Assert.Equal({"FIRST DIVISION|N1@NAVY.MIL"}, Screens.Query(path, "SELECT ProfileName || '|' || EMail FROM Summary"))
        ' Printed twice, each letter holds its reporting senior's city once; the second after the
        ' report's address line 2 was cleared, so it lacks that line.
        Dim pdfs = Printed.NewFiles(before, 2)
        For Each pdf In pdfs
            Assert.Equal(1, Printed.Pages(pdf))
            Assert.Contains("SMITH", Printed.Text(pdf, 1))
            Assert.Single(Regex.Matches(Printed.Text(pdf, 1), "NORFOLK VA 23511"))
        Next
        Assert.Contains("USS TESTSHIP", Printed.Text(pdfs(0), 1))
        Assert.DoesNotContain("USS TESTSHIP", Printed.Text(pdfs(1), 1))
    End Sub

End Class

''' <summary>The PDF files the cups-pdf printer writes.</summary>
Public Module Printed
    Private ReadOnly Folders As String() = {IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "/var/spool/cups-pdf/ANONYMOUS"}

    Private Function All() As IEnumerable(Of String)
        Return Folders.Where(Function(d) IO.Directory.Exists(d)).SelectMany(Function(d) IO.Directory.GetFiles(d, "*.pdf"))
    End Function

    ''' <summary>The PDF files there are once the printer has finished every job sent to it.</summary>
    Public Function Snapshot() As HashSet(Of String)
        WaitIdle()
        Return New HashSet(Of String)(All())
    End Function

    ''' <summary>
    ''' Waits for the printer to finish the jobs sent since the snapshot and returns the new PDF
    ''' files in the order they were printed; there must be <paramref name="count"/> of them.
    ''' </summary>
    Public Function NewFiles(before As HashSet(Of String), count As Integer) As String()
        WaitIdle()
        Dim found = All().Where(Function(f) Not before.Contains(f)).OrderBy(Function(f) IO.File.GetLastWriteTimeUtc(f)).ThenBy(Function(f) f).ToArray()
        Assert.Equal(count, found.Length)
        Return found
    End Function

    ''' <summary>Waits (up to a minute) until the print queue is empty.</summary>
    Private Sub WaitIdle()
        For i = 1 To 120
            Dim p = Process.Start(New ProcessStartInfo("lpstat", "-o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim jobs = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If jobs.Trim() = "" Then Exit Sub
            Threading.Thread.Sleep(500)
        Next
    End Sub

    Public Function Pages(pdf As String) As Integer
        Return Regex.Matches(IO.File.ReadAllText(pdf, System.Text.Encoding.GetEncoding(28591)), "/Type\s*/Page(?!s)").Count
    End Function

    ''' <summary>The text on one page, as pdftotext reads it (with "-bbox", each word with its place in points).</summary>
    Public Function Text(pdf As String, page As Integer, Optional options As String = "") As String
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", $"{options} -f {page} -l {page} ""{pdf}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim t = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return t
    End Function
End Module

''' <summary>Fills the program's screens as a user would.</summary>
Public Module Screens

    ''' <summary>
    ''' Opens a new Chief Evaluation from the main window's first folder, fills in a complete
    ''' report, lets <paramref name="change"/> alter it, and saves it with File > Save. The screen
    ''' stays open.
    ''' </summary>
    Public Sub AddChief(change As Action(Of NF_Chief), Optional save As Boolean = True)
        If NF_Main.tvFolders.SelectedNode Is Nothing Then NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
        NF_Main.AddChief.PerformClick()
        With NF_Chief
            .tbCLastName.Text = "SMITH"
            .tbCFirstName.Text = "JOHN"
            .tbCMI.Text = "Q"
            .tbCFullName.Text = "SMITH, JOHN Q"
            .coCRate.SelectedItem = "BMC"
            .tbCDesig1.Text = "SW"
            .mbCSocSecNm.Text = "123456789"
            .cbCActive.Checked = True
            .tbCUIC.Text = "12345"
            .tbCShipStation.Text = "USS NEVERSAIL"
            .coCPromotionStatus.SelectedItem = "REGULAR"
            .dteCDateReported.Value = New Date(2020, 1, 10)
            ' Ticked as a user does: the To Date is the rate's periodic date, a year after the From Date.
            Raise(.cbCPeriodic, "OnClick", EventArgs.Empty)
            .dteCFromDate.Value = .dteCToDate.Value.AddYears(-1).AddDays(1)
            .cbCRegular.Checked = True
            .coCPhysicalReadiness2.SelectedItem = "P"
            .dteCPhysicalReadiness.Value = New Date(2023, 10, 1)
            .coCBilletSubcat.SelectedItem = "NA"
            .tbCRSLastName.Text = "JONES"
            .tbCRSFI.Text = "A"
            .tbCRSMI.Text = "B"
            .coCRSGrade.SelectedItem = "CDR"
            .tbCRSDesig.Text = "1110"
            .tbCRSTitle.Text = "CO"
            .tbCRSUIC.Text = "12345"
            .tbCRSocSecNm.Text = "987654321"
            .tbCAchievements.Text = "SHIP COMPLETED DEPLOYMENT"
            .tbCPrimaryDuty.Text = "LCPO"
            .tbCDuties.Text = "LEADING CHIEF OF DECK DIVISION"
            .coCDateCounseled.Text = "NOT REQ"
            .coCLEADTraitGd.SelectedItem = "3.0"
            .coCTACTraitGd.SelectedItem = "3.0"
            .coCPROFTraitGd.SelectedItem = "3.0"
            .coCMISTraitGd.SelectedItem = "3.0"
            .coCEOTraitGd.SelectedItem = "3.0"
            .coCTEAMTraitGd.SelectedItem = "4.0"
            .coCMILTraitGd.SelectedItem = "5.0"
            .tbCRecommendA.Text = "SCPO"
            .tbCRecommendB.Text = "CMC"
            .tbCComments.Text = "OUTSTANDING CHIEF"
            .coCIndPromRecom.SelectedItem = "Must Promote"
            .mbCRSCA.Text = "3.50"
            .tbCRSAddress1.Text = "100 MAIN ST"
            .tbCRSCity.Text = "NORFOLK"
            .coCRSState.SelectedItem = "VA"
            .mbCRSZipCd.Text = "23511"
            .mbCRSPhone.Text = "7575551212"
            change?.Invoke(NF_Chief)
            If save Then .SaveChiefToolStripMenuItem.PerformClick()
        End With
    End Sub

    ''' <summary>
    ''' Opens a new Evaluation from the main window's selected folder, fills in the member and some
    ''' grades, and saves it with File > Save. The screen stays open.
    ''' </summary>
    Public Sub AddEval(Optional save As Boolean = True)
        NF_Main.AddEval.PerformClick()
        With NF_Eval
            .tbEName1.Text = "DOE, JANE A"
            .tbERate1.Text = "BM1"
            .tbESSN1.Text = "111223333"
            .cbEActive.Checked = True
            .cbEProf3.Checked = True
            .cbEEO4.Checked = True
            .cbEPromRecMP.Checked = True
            If save Then .SaveEvaluationToolStripMenuItem.PerformClick()
        End With
    End Sub

    ''' <summary>As AddEval, for a Fitness Report.</summary>
    Public Sub AddFitRep(Optional save As Boolean = True)
        NF_Main.AddFitRep.PerformClick()
        With NF_FitRep
            .tbFName1.Text = "ROE, RICHARD"
            .tbFRate1.Text = "LT"
            .tbFSSN1.Text = "444556666"
            .cbFActive.Checked = True
            .cbFProf3.Checked = True
            .cbFEO4.Checked = True
            If save Then .SaveFitRepToolStripMenuItem.PerformClick()
        End With
    End Sub

    ''' <summary>File > Close on the Chief screen, back to the main window.</summary>
    Public Sub CloseChief()
        NF_Chief.CloseToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>The first column of every row a query gives, as text.</summary>
    Public Function Query(path As String, sql As String) As String()
        Dim cn As New Data.OleDb.OleDbConnection("Data Source=" & path)
        cn.Open()
        Dim r = New Data.OleDb.OleDbCommand(sql, cn).ExecuteReader()
        Dim rows As New List(Of String)
        While r.Read()
            rows.Add(CStr(r(0)))
        End While
        cn.Close()
        Return rows.ToArray()
    End Function

End Module
