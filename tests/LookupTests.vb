Imports System.Data.OleDb

''' <summary>
''' The lookup table screens (Edit > Lookup Tables): Periodic Dates and Rate/Rank, which change the
''' reference tables in the user's data folder. Each test puts that file back as it was.
''' </summary>
Public Class LookupTests

    <Fact>
    Public Sub PeriodicDateEditSetsEveryDateOfTheClassAndGradeAndDeleteTakesTheChosenRowAfterAYes()
        ' OnReferenceTables with Nothing opens the main window with no database path. Only the
        ' reference tables are used here.
        OnReferenceTables(Nothing,
            Sub()
                NF_Main.PeriodicDatesToolStripMenuItem.PerformClick()
                Dim f = NF_PerDate
                ' With no row chosen, Edit and Delete do nothing: the edit panel stays hidden and
                ' no message is added to Seen.
                f.DataGridView1.ClearSelection()
                Dim seen = Ui.Seen.Count
                f.cmdEdit.PerformClick()
                f.cmdDelete.PerformClick()
                Assert.False(f.EditPanel.Visible)
                Assert.Equal(seen, Ui.Seen.Count)

                ' A second date for Active E5, typed in lower case: an edit sets both, a delete takes only the row chosen.
                AddDate("Active", "e5", "sep15")
                ' SelectRow matches the row whose cells begin "A|E5|MAR15". Editing it rewrites
                ' every Active E5 date, including the SEP15 row just added.
                SelectRow(f.DataGridView1, "A", "E5", "MAR15")
                f.cmdEdit.PerformClick()
                f.tbPDate.Text = "OCT15"
                f.cmdSaveEdit.PerformClick()
                ' Results are ordered by PerCLASS then PerDATE: both Active rows now read OCT15,
                ' while the Inactive and other rows keep MAR15.
                Dim e5 = {"A|OCT15", "A|OCT15", "I|MAR15", "T|MAR15"}
                Dim sql = "Select PerCLASS, PerDATE from PerDates where PerGRADE = 'E5' order by PerCLASS, PerDATE"
                Assert.Equal(e5, Table(sql))

                AddDate("Active", "E5", "DEC15")
                SelectRow(f.DataGridView1, "A", "E5", "DEC15")
                ' Answering "No" keeps the DEC15 row, so the four E5 rows plus DEC15 make five.
                ' Answering "Yes" then removes only DEC15.
                Ui.Answer("No")
                f.cmdDelete.PerformClick()
                Assert.Equal(5, Table(sql).Count)
                Ui.Answer("Yes")
                f.cmdDelete.PerformClick()
                Assert.Equal(e5, Table(sql))
                Assert.Equal(64, f.DataGridView1.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub RateRankAddSavesAnEnlistedRateWithItsGradeAndDeleteRemovesIt()
        OnReferenceTables(Nothing,
            Sub()
                NF_Main.RateRankToolStripMenuItem.PerformClick()
                Dim f = NF_RankRate
                ' The grid must match the enlisted rows row by row, in RankRate order, with the
                ' columns OffEnlCd, RankRate, Grade.
                Dim enlisted = Table("Select OffEnlCd, RankRate, Grade from RankRating where OffEnlCd = 'E' order by RankRate")
                Assert.Equal(enlisted, Shown(f.DataGridView1))

                f.cmdAdd.PerformClick()
                ' PH (Photographer's Mate) is a rating no longer, so the table lacks it.
                TypeRate("ph3")
                Assert.True(f.cmdSave.Enabled)
                f.cmdSave.PerformClick()
                Assert.Equal({"E|PH3|E4"}, Table("Select OffEnlCd, RankRate, Grade from RankRating where RankRate = 'PH3'"))
                Assert.Contains("E|PH3|E4", Shown(f.DataGridView1))
                Assert.False(f.AddPanel.Visible)

                ' After the delete, the grid must again equal the enlisted list read before the
                ' add.
                SelectRow(f.DataGridView1, "E", "PH3")
                Ui.Answer("Yes")
                f.cmdDelete.PerformClick()
                Assert.Empty(Table("Select * from RankRating where RankRate = 'PH3'"))
                Assert.Equal(enlisted, Shown(f.DataGridView1))
            End Sub)
    End Sub

    <Fact>
    Public Sub RateRankRefusesRatesInTheTableOrWithoutAGradeAndWarnsBeforeDeletingAnAssignedOne()
        ' A report with Rate BM3 is inserted into a fresh database first, so BM3 counts as
        ' assigned when its delete is tried.
        Dim path = NewDatabase()
        Dim cn As New OleDbConnection("Data Source=" & path)
        cn.Open()
        Dim cmd As New OleDbCommand("INSERT INTO Reports (Parent, ReportType, Rate) VALUES ('a 1', 'Eval', 'BM3')", cn)
        cmd.ExecuteNonQuery()
        cn.Close()
        OnReferenceTables(path,
            Sub()
                NF_Main.RateRankToolStripMenuItem.PerformClick()
                Dim f = NF_RankRate
                f.cmdAdd.PerformClick()
                ' BMAS is an E8 of the rate BM, which BMCS already is.
                For Each refused In {({"bm3", """BM3"" already exists in the Lookup Table"}),
                                     ({"BMAS", "The Rate ""BM"" already has an ""E8"" assigned"}),
                                     ({"GM4", """GM4"" is not a valid Enlisted Rating"}),
                                     ({"R", """R"" is not a valid Enlisted Rating"})}
                    ' Each refused code raises one message, answered OK. Only the last entry in
                    ' Seen is compared, and Save must stay disabled.
                    Ui.Answer("OK")
                    TypeRate(refused(0))
                    Assert.False(f.cmdSave.Enabled)
                    Assert.Equal("BELREBEX - Add Rank/Rating|" & refused(1), Ui.Seen.Last)
                Next
                ' The MID codes count down from E4; others take the grade of their last letter.
                For Each graded In {({"MIDN1", "E1"}), ({"MIDN4", "E4"}), ({"PH1", "E6"})}
                    ' Worked grades: MIDN1 gives E1 and MIDN4 gives E4; PH1 gives E6, as PH3 gave
                    ' E4 earlier.
                    TypeRate(graded(0))
                    Assert.True(f.cmdSave.Enabled)
                    Assert.Equal(graded(1), f.tbRRGrade.Text)
                Next

                SelectRow(f.DataGridView1, "E", "BM3")
                ' Answering "No" to the assigned warning leaves exactly one BM3 row.
                Ui.Answer("No")
                f.cmdDelete.PerformClick()
                Assert.StartsWith("BELREBEX - Add Rank/Rating|""BM3"" is currently Assigned to a member;", Ui.Seen.Last)
                Assert.Single(Table("Select * from RankRating where RankRate = 'BM3'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadRankRatingPicksTheRanksOfEachReportAndTheRateOfEachEnlistedCode()
        Ui.Run(Sub()
                   ' Four selectors are read from the same date file. Chief and Eval together must
                   ' make up the whole rate list, split at E7 by string comparison.
                   Dim cn As New OleDbConnection("Data Source=" & IO.Path.Combine("Data", "NF98A_Dte.accdb"))
                   cn.Open()
                   Dim chief = LoadRankRating("Chief", cn)
                   Dim eval = LoadRankRating("Eval", cn)
                   Dim fitrep = LoadRankRating("FitRep", cn)
                   Dim rates = LoadRankRating("RRRankRate", cn)
                   cn.Close()
                   Assert.All(chief, Sub(r) Assert.True(r.OffEnlCd = "E" AndAlso r.Grade >= "E7"))
                   Assert.All(eval, Sub(r) Assert.True(r.OffEnlCd = "E" AndAlso r.Grade < "E7"))
                   Assert.Equal(rates.Count, chief.Count + eval.Count)
                   Assert.Equal(rates.Select(Function(r) r.RankRate).OrderBy(Function(s) s, StringComparer.Ordinal), rates.Select(Function(r) r.RankRate))
                   Assert.All(fitrep, Sub(r) Assert.Equal("O", r.OffEnlCd))
                   Assert.Equal(fitrep.OrderBy(Function(r) r.ID), fitrep)
                   ' Only the rate table gets a RateAbv: E4 to E7 codes lose one letter, the others two.
                   Assert.All(chief.Concat(eval).Concat(fitrep), Sub(r) Assert.Equal("", r.RateAbv))
                   Dim abv = rates.ToDictionary(Function(r) r.RankRate, Function(r) r.RateAbv)
                   ' Worked abbreviations: BM3 and BMC lose one letter, giving "BM". BMCS and BMCM
                   ' lose two, also giving "BM". CMDCS becomes "CMD". SN, losing two, becomes
                   ' empty.
                   Assert.Equal({"BM", "BM", "BM", "BM", "CMD", ""}, {abv("BM3"), abv("BMC"), abv("BMCS"), abv("BMCM"), abv("CMDCS"), abv("SN")})
               End Sub)
    End Sub

    <Fact>
    Public Sub PeriodicToDateTakesTheRatesGradeAndAGradeWithoutADateIsInvalid()
        OnReferenceTables(NewDatabase(),
            Sub()
                NF_Main.PeriodicDatesToolStripMenuItem.PerformClick()
                ' Deleting the Active E4 periodic date leaves E4 with no date, while E5 keeps
                ' MAR15.
                SelectRow(NF_PerDate.DataGridView1, "A", "E4")
                Ui.Answer("Yes")
                NF_PerDate.cmdDelete.PerformClick()
                NF_PerDate.Close()
                NF_Main.tvFolders.SelectedNode = NF_Main.tvFolders.Nodes(0)
                NF_Main.AddEval.PerformClick()
                NF_Eval.cbEPeriodic.Checked = True
                ' ABH2 is an E5 rate, so ticking Active sets the To Date to March 15. BM3 is an E4
                ' rate, which now has no date and raises the only error.
                For Each code In {"ABH2", "BM3"}
                    NF_Eval.tbERate1.Text = code
                    NF_Eval.cbEActive.Checked = False
                    ' Seen is cleared on each pass, so the final assertion holds only what the BM3
                    ' pass produced.
                    Ui.Seen.Clear()
                    If code = "BM3" Then Ui.Answer("OK")
                    ' A mouse click on Active: it checks the box, then its Click handler runs.
                    Raise(NF_Eval.cbEActive, "OnClick", EventArgs.Empty)
                    If code = "ABH2" Then Assert.Equal({3, 15}, {NF_Eval.dteEToDate.Value.Month, NF_Eval.dteEToDate.Value.Day})
                Next
                Assert.Equal({"BELREBEX Error|Grade/Rate invalid"}, Ui.Seen)
                NF_Eval.Close()
            End Sub)
    End Sub

    ''' <summary>Opens NF_Main on dbPath (Nothing for none), runs work, then closes the screens and puts the reference tables back.</summary>
    Private Shared Sub OnReferenceTables(dbPath As String, work As Action)
        Ui.Run(Sub()
                   My.Settings.DBPath = dbPath
                   NF_Main.Show()
               End Sub)
        ' The two settings joined give the reference file path. It is copied to ".saved",
        ' overwriting any earlier copy.
        Dim reference = My.Settings.DBACCDBPathRef & My.Settings.DBACCDBPathDte
        IO.File.Copy(reference, reference & ".saved", True)
        Try
            ' The work runs in its own Ui.Run. Finally closes the screens and then copies the
            ' saved file back, even after a failed assertion.
            Ui.Run(work)
        Finally
            Ui.Run(Sub()
                       NF_PerDate.Close()
                       NF_RankRate.Close()
                       NF_Main.Close()
                   End Sub)
            IO.File.Copy(reference & ".saved", reference, True)
            IO.File.Delete(reference & ".saved")
        End Try
    End Sub

    Private Shared Sub AddDate(pClass As String, pGrade As String, pDate As String)
        ' The three combo boxes are set through Text, so values typed in lower case reach the save
        ' as typed.
        NF_PerDate.cmdAdd.PerformClick()
        NF_PerDate.cboPClass.Text = pClass
        NF_PerDate.cboPGrade.Text = pGrade
        NF_PerDate.cboPDate.Text = pDate
        NF_PerDate.cmdSave.PerformClick()
    End Sub

    ''' <summary>Rows of a query on the reference tables, each as its values joined with "|".</summary>
    Private Shared Function Table(sql As String) As List(Of String)
        ' The connection comes from AddDataSourceDBPathDte. Fields are joined in select-list
        ' order, giving rows such as "A|OCT15" that compare directly with Shown.
        Dim builder = AddDataSourceDBPathDte
        Dim cn As New OleDbConnection(builder.ConnectionString)
        cn.Open()
        Dim rdr = New OleDbCommand(sql, cn).ExecuteReader()
        Dim rows As New List(Of String)
        While rdr.Read()
            rows.Add(String.Join("|", Enumerable.Range(0, rdr.FieldCount).Select(Function(i) CStr(rdr(i)))))
        End While
        rdr.Close()
        cn.Close()
        Return rows
    End Function

    Private Shared Function Shown(grid As DataGridView) As List(Of String)
        ' Every cell goes through CStr and is joined with "|" in column order, matching the shape
        ' Table returns.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToList()
    End Function

    Private Shared Sub SelectRow(grid As DataGridView, ParamArray cells() As String)
        ' This is a prefix match on the joined cells, so fewer cells than columns are enough, and
        ' the first matching row wins. Setting CurrentCell makes that row the one Edit and Delete
        ' act on.
        Dim row = Shown(grid).FindIndex(Function(r) r.StartsWith(String.Join("|", cells)))
        grid.CurrentCell = grid(0, row)
    End Sub

    ''' <summary>Types a code in the Add box and leaves it, as the user tabs away.</summary>
    Private Shared Sub TypeRate(code As String)
        ' The box is focused, filled, and then left by focusing Cancel. Leaving the box is what
        ' sets the grade, enables Save or shows a refusal.
        NF_RankRate.tbRRankRate.Focus()
        NF_RankRate.tbRRankRate.Text = code
        NF_RankRate.cmdCancel.Focus()
    End Sub

End Class
