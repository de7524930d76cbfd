Imports System.Data.OleDb

''' <summary>
''' Load, save and clear for NF_FitRep, the Fitness Report screen, done as ChiefControllerModule
''' does them for NF_Chief. A FitRep is a Reports row with ReportType "FitRep" and Parent "a "
''' followed by the folder id. Its template is the folder's Folders row, which uses the same
''' column names.
''' </summary>
Module FitRepControllerModule

    ''' <summary>
    ''' Text columns, their boxes and the most characters kept: 0 keeps all, -1 keeps all
    ''' untrimmed (Achievements and Comments keep their spacing and line breaks, as in Chief).
    ''' rsaddress follows its parts, because loading the state combo rebuilds tbFRSAddress from
    ''' the parts. CommentsPitch is last and only in Reports; Folders has no such column.
    ''' </summary>
    Private Function TextFields() As List(Of Tuple(Of String, Control, Integer))
        Dim f As New List(Of Tuple(Of String, Control, Integer))
        Dim a = Sub(col As String, box As Control, max As Integer) f.Add(Tuple.Create(col, box, max))
        With NF_FitRep
            a("FullName", .tbFName1, 27)
            a("Rate", .tbFRate1, 0)
            a("Desig", .tbFDesig1, 0)
            a("UIC", .tbFUIC, 0)
            a("ShipStation", .tbFShipStation, 0)
            a("PromotionStatus", .coFPromotionStatus, 0)
            a("PhysicalReadiness", .tbFPhysicalReadiness, 0)
            a("BilletSubcat", .coFBilletSubcat, 0)
            a("ReportingSenior", .tbFReportingSenior, 0)
            a("RSGrade", .tbFRSGrade, 0)
            a("RSDesig", .tbFRSDesig, 0)
            a("RSTitle", .tbFRSTitle, 14)
            a("RSUIC", .tbFRSUIC, 0)
            a("Achievements", .tbFAchievements, -1)
            a("PrimaryDuty", .tbFPrimaryDuty, 0)
            a("Duties", .tbFDuties, 0)
            a("DateCounseled", .coFDateCounseled, 8)
            a("Counseler", .tbFCounseler, 20)
            a("RecommendA", .tbFRecommendA, 20)
            a("RecommendB", .tbFRecommendB, 20)
            a("Comments", .tbFComments, -1)
            a("SummarySP", .tbFSummarySP, 0)
            a("SummaryProg", .tbFSummaryProg, 0)
            a("SummaryProm", .tbFSummaryProm, 0)
            a("SummaryMP", .tbFSummaryMP, 0)
            a("SummaryEP", .tbFSummaryEP, 0)
            a("RSInfo", .tbFRSInfo, 0)
            a("rsaddress1", .tbFRSAddress1, 30)
            a("rsaddress2", .tbFRSAddress2, 30)
            a("rscity", .tbFRSCity, 15)
            a("rsstate", .coFRSState, 0)
            a("rszipcd", .mbFRSZipCd, 0)
            a("rsphone", .mbFRSPhone, 0)
            a("rsdsn", .mbFRSDSN, 0)
            a("rsaddress", .tbFRSAddress, 0)
            a("CommentsPitch", .coFCommentsPitch, 0)
        End With
        Return f
    End Function

    Private Function BitFields() As Dictionary(Of String, CheckBox)
        With NF_FitRep
            Return New Dictionary(Of String, CheckBox) From {
                {"Active", .cbFActive}, {"TAR", .cbFTAR}, {"Inactive", .cbFInactive}, {"ATADSW", .cbFATADSW},
                {"Periodic", .cbFPeriodic}, {"DetInd", .cbFDetInd}, {"Frocking", .cbFFrocking}, {"Special", .cbFSpecial},
                {"NOB", .cbFNOB}, {"Regular", .cbFRegular}, {"Concurrent", .cbFConcurrent}, {"OpsCdr", .cbFOpsCdr},
                {"StatementYes", .cbFStatementYes}, {"StatementNo", .cbFStatementNo}}
        End With
    End Function

    ''' <summary>
    ''' A picker counts as set only while its CustomFormat is not blank, as in Chief.
    ''' </summary>
    Private Function DateFields() As Dictionary(Of String, DateTimePicker)
        With NF_FitRep
            Return New Dictionary(Of String, DateTimePicker) From {
                {"DateReported", .dteFDateReported}, {"FromDate", .dteFFromDate}, {"ToDate", .dteFToDate}}
        End With
    End Function

    ''' <summary>
    ''' Each trait row and the promotion recommendation row is six boxes: NOB, then 1 to 5 (SP,
    ''' Prog, Prom, MP, EP for the recommendation). The column holds the index of the checked box,
    ''' 0 to 5, or NULL when none is checked, as the print pages and validation read it.
    ''' </summary>
    Private Function GradeRows() As Dictionary(Of String, CheckBox())
        With NF_FitRep
            Return New Dictionary(Of String, CheckBox()) From {
                {"PROF", {.cbFProfNOB, .cbFProf1, .cbFProf2, .cbFProf3, .cbFProf4, .cbFProf5}},
                {"EO", {.cbFEONOB, .cbFEO1, .cbFEO2, .cbFEO3, .cbFEO4, .cbFEO5}},
                {"MIL", {.cbFMILNOB, .cbFMIL1, .cbFMIL2, .cbFMIL3, .cbFMIL4, .cbFMIL5}},
                {"TEAM", {.cbFTeamNOB, .cbFTeam1, .cbFTeam2, .cbFTeam3, .cbFTeam4, .cbFTeam5}},
                {"MIS", {.cbFMISNOB, .cbFMIS1, .cbFMIS2, .cbFMIS3, .cbFMIS4, .cbFMIS5}},
                {"LEAD", {.cbFLeadNOB, .cbFLead1, .cbFLead2, .cbFLead3, .cbFLead4, .cbFLead5}},
                {"TAC", {.cbFTACNOB, .cbFTAC1, .cbFTAC2, .cbFTAC3, .cbFTAC4, .cbFTAC5}},
                {"PromotionRecom", {.cbFPromRecNOB, .cbFPromRecSP, .cbFPromRecProg, .cbFPromRecProm, .cbFPromRecMP, .cbFPromRecEP}}}
        End With
    End Function

    ''' <summary>
    ''' Every Reports column the screen fills, in one order for the insert and the update. Blank
    ''' text is written as "", an unset date or an SSN that is not 9 digits as NULL, and
    ''' IsValidated as 0, so any save leaves the report unvalidated. The name parts are split from
    ''' the full name with GetNameField.
    ''' </summary>
    Private Function FitRepValues() As List(Of KeyValuePair(Of String, Object))
        Dim v As New List(Of KeyValuePair(Of String, Object))
        Dim a = Sub(col As String, val As Object) v.Add(New KeyValuePair(Of String, Object)(col, val))
        For Each t In TextFields()
            Dim s = If(t.Item3 < 0, t.Item2.Text, Trim(t.Item2.Text))
            a(t.Item1, If(t.Item3 > 0, Left(s, t.Item3), s))
        Next
        For Each part In {"LastName", "FirstName", "MI", "Suffix"}
            a(part, If(GetNameField(part, Left(Trim(NF_FitRep.tbFName1.Text), 27)), ""))
        Next
        Dim ssn = FillSocSecNmb(NF_FitRep.tbFSSN1.Text, 9, False)
        a("SSN", If(Len(ssn) = 9, ssn, CObj(DBNull.Value)))
        ssn = FillSocSecNmb(NF_FitRep.tbFRSSocSecNm.Text, 9, False)
        a("RSSSN", If(Len(ssn) = 9, ssn, CObj(DBNull.Value)))
        For Each b In BitFields()
            a(b.Key, b.Value.Checked)
        Next
        For Each d In DateFields()
            a(d.Key, If(Trim(d.Value.CustomFormat) = "", CObj(DBNull.Value), d.Value.Value))
        Next
        For Each g In GradeRows()
            Dim i = Array.FindIndex(g.Value, Function(c) c.Checked)
            a(g.Key, If(i < 0, CObj(DBNull.Value), i))
        Next
        a("IsValidated", 0)
        Return v
    End Function

    Private Function OpenDb() As OleDbConnection
        Dim cs = AddDataSourceDBPath()
        AddDBProvider(cs)
        Dim cn As New OleDbConnection(cs.ConnectionString)
        cn.Open()
        Return cn
    End Function

    Private Function SummaryBoxes() As TextBox()
        With NF_FitRep
            Return {.tbFSummarySP, .tbFSummaryProg, .tbFSummaryProm, .tbFSummaryMP, .tbFSummaryEP}
        End With
    End Function

    ''' <summary>
    ''' With Auto Summary checked, the five summary counts are copied to every report in the
    ''' folder, as InsertChief and UpdateChief do.
    ''' </summary>
    Private Sub CopySummaryToFolder(cn As OleDbConnection, parent As String)
        If Not NF_FitRep.AutoSummaryToolStripMenuItem.Checked Then Exit Sub
        Dim cmd As New OleDbCommand("UPDATE Reports SET SummarySP=?, SummaryProg=?, SummaryProm=?, SummaryMP=?, SummaryEP=? WHERE Parent = ? ", cn)
        For Each b In SummaryBoxes()
            cmd.Parameters.AddWithValue(b.Name, Trim(b.Text))
        Next
        cmd.Parameters.AddWithValue("Parent", parent)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Saves the screen as a new Reports row in the selected folder, then hands its ReportId and
    ''' type to NF_Main and switches to "Update", as InsertChief does. Runs only in "Create" mode.
    ''' </summary>
    Public Sub InsertFitRep()
        If My.Settings.ScreenAction <> "Create" OrElse Len(My.Settings.DBPath) <= 0 Then Exit Sub
        Dim parent = "a " & Trim(NF_Main.tbFolderSelection.Text)
        Dim v = FitRepValues()
        v.Insert(0, New KeyValuePair(Of String, Object)("Parent", parent))
        v.Insert(1, New KeyValuePair(Of String, Object)("ReportType", "FitRep"))
        Dim cn = OpenDb()
        Dim cmd As New OleDbCommand("INSERT into Reports (" & String.Join(", ", v.Select(Function(p) p.Key)) &
                                    ") values(" & String.Join(", ", v.Select(Function(p) "?")) & ")", cn)
        For Each p In v
            cmd.Parameters.AddWithValue(p.Key, p.Value)
        Next
        cmd.ExecuteNonQuery()
        ' The new report is the highest ReportId with this Parent.
        cmd = New OleDbCommand("Select max(ReportId) from Reports where parent = ? ", cn)
        cmd.Parameters.AddWithValue("parent", parent)
        NF_Main.tbRptId.Text = CStr(cmd.ExecuteScalar()) & ""
        NF_Main.tbRptType.Text = "FitRep"
        CopySummaryToFolder(cn, parent)
        My.Settings.ScreenAction = "Update"
        cn.Close()
        cn.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the screen to the Reports row whose id is in NF_Main.tbRptId.
    ''' </summary>
    Public Sub UpdateFitRep()
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub
        Dim v = FitRepValues()
        Dim cn = OpenDb()
        Dim cmd As New OleDbCommand("UPDATE Reports SET " & String.Join(", ", v.Select(Function(p) p.Key & "=?")) & " WHERE ReportId = ? ", cn)
        For Each p In v
            cmd.Parameters.AddWithValue(p.Key, p.Value)
        Next
        cmd.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
        cmd.ExecuteNonQuery()
        CopySummaryToFolder(cn, "a " & Trim(NF_Main.tbFolderSelection.Text))
        cn.Close()
        cn.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the screen from the Reports row rptId and switches to "Update", as LoadChiefForm does.
    ''' </summary>
    Public Sub LoadFitRepForm(rptId As String)
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub
        ReadIntoFitRep("Select * from Reports where reportid = ? ", CInt(Trim(rptId)), True)
        My.Settings.ScreenAction = "Update"
    End Sub

    ''' <summary>
    ''' Fills the screen from the Folders row of folderId, the folder's template.
    ''' </summary>
    Public Sub LoadFitRepFromTemplate(folderId As String)
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub
        ReadIntoFitRep("Select * from Folders where FolderID = ? ", CInt(Trim(folderId)), False)
    End Sub

    Private Sub ReadIntoFitRep(sql As String, id As Integer, isReport As Boolean)
        Dim cn = OpenDb()
        Dim cmd As New OleDbCommand(sql, cn)
        cmd.Parameters.AddWithValue("id", id)
        Dim rdr = cmd.ExecuteReader()
        If rdr.Read() Then
            With NF_FitRep
                For Each t In TextFields()
                    If isReport OrElse t.Item1 <> "CommentsPitch" Then t.Item2.Text = If(IsDBNull(rdr(t.Item1)), "", CStr(rdr(t.Item1)))
                Next
                ' A report without FullName takes it from its name parts, as LoadChiefForm does.
                If isReport AndAlso Trim(.tbFName1.Text) = "" Then .tbFName1.Text = Left(CombineNameFields(rdr("FirstName"), rdr("MI"), rdr("LastName"), rdr("Suffix")), 27)
                .tbFName2.Text = .tbFName1.Text
                .tbFRate2.Text = .tbFRate1.Text
                .tbFDesig2.Text = .tbFDesig1.Text
                .tbFSSN1.Text = If(IsDBNull(rdr("SSN")), "", CStr(rdr("SSN")))
                .tbFSSN2.Text = .tbFSSN1.Text
                .tbFRSSocSecNm.Text = If(IsDBNull(rdr("RSSSN")), "", CStr(rdr("RSSSN")))
                ' Duties shows after 21 spaces with the caret inside them, as in Chief.
                If .tbFDuties.Text <> "" Then
                    .tbFDuties.Text = Space(21) & Trim(.tbFDuties.Text)
                    .tbFDuties.SelectionStart = 20
                End If
                For Each b In BitFields()
                    b.Value.Checked = CBool(rdr(b.Key))
                Next
                For Each d In DateFields()
                    d.Value.CustomFormat = If(IsDBNull(rdr(d.Key)), " ", "yyMMMdd")
                    If Not IsDBNull(rdr(d.Key)) Then d.Value.Value = CDate(rdr(d.Key))
                Next
                For Each g In GradeRows()
                    For i = 0 To 5
                        g.Value(i).Checked = Not IsDBNull(rdr(g.Key)) AndAlso CInt(rdr(g.Key)) = i
                    Next
                Next
                ' As in LoadChiefForm, a NOB report keeps its stored counts and any other takes the
                ' folder's counts from NF_Main, which leave this report out. This report's own
                ' recommendation adds one, as the promotion boxes' Click handlers count it.
                If isReport AndAlso Not .cbFNOB.Checked Then
                    Dim folderCounts = {NF_Main.tbPromSP, NF_Main.tbPromPG, NF_Main.tbPromPM, NF_Main.tbPromMP, NF_Main.tbPromEP}
                    Dim rec = GradeRows()("PromotionRecom")
                    For i = 0 To 4
                        SummaryBoxes()(i).Text = CStr(Val(folderCounts(i).Text) + If(rec(i + 1).Checked, 1, 0))
                    Next
                End If
            End With
        End If
        rdr.Close()
        cn.Close()
        cn.Dispose()
    End Sub

    ''' <summary>
    ''' Blanks every field on NF_FitRep for a new report. Date pickers get a blank CustomFormat,
    ''' which marks them unset. The combo lists stay; the Load handler fills them again.
    ''' </summary>
    Public Sub ClearFitRep()
        With NF_FitRep
            For Each t In TextFields()
                t.Item2.Text = Nothing
            Next
            For Each c As Control In New Control() {.tbFName2, .tbFRate2, .tbFDesig2, .tbFSSN1, .tbFSSN2, .tbFRSSocSecNm, .tbFIndTraitAvg, .tbFSumGrpAvg}
                c.Text = Nothing
            Next
            For Each b In BitFields().Values
                b.Checked = False
            Next
            For Each row In GradeRows().Values
                For Each c In row
                    c.Checked = False
                Next
            Next
            For Each d In DateFields().Values
                d.CustomFormat = " "
            Next
        End With
    End Sub

End Module
