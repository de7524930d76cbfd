Imports System.Data.OleDb

''' <summary>
''' Moves a report screen to and from its Reports row (ReportType, Parent "a " and the folder id),
''' and fills a new report from its folder's template row in Folders, as ChiefControllerModule does
''' for NF_Chief. The Friend Subs take the screen and its field table: the Public Subs here pass
''' NF_Eval's, FitRepControllerModule passes NF_FitRep's. Nothing happens while DBPath is empty.
''' </summary>
Module EvalControllerModule

    ''' <summary>
    ''' Every NF_Eval field by its column. The order is the save and load order: the address parts
    ''' come before rsaddress, because loading a part rebuilds the combined address on the screen.
    ''' A CheckBox() is one INT: the index of its checked box, NOB = 0 and grades 1 to 5 (for the
    ''' promotion recommendation SP 1 to EP 5), NULL when none is checked.
    ''' </summary>
    Private Function Fields() As Dictionary(Of String, Object)
        With NF_Eval
            Return New Dictionary(Of String, Object) From {
                {"FullName", .tbEName1}, {"Rate", .tbERate1}, {"Desig", .tbEDesig1}, {"SSN", .tbESSN1},
                {"Active", .cbEActive}, {"TAR", .cbETAR}, {"Inactive", .cbEInactive}, {"ATADSW", .cbEATADSW},
                {"UIC", .tbEUIC}, {"ShipStation", .tbEShipStation}, {"PromotionStatus", .coEPromotionStatus},
                {"DateReported", .dteEDateReported}, {"Periodic", .cbEPeriodic}, {"DetInd", .cbEDetInd},
                {"Frocking", .cbEFrocking}, {"Special", .cbESpecial}, {"FromDate", .dteEFromDate}, {"ToDate", .dteEToDate},
                {"NOB", .cbENOB}, {"Regular", .cbERegular}, {"Concurrent", .cbEConcurrent},
                {"PhysicalReadiness", .tbEPhysicalReadiness}, {"BilletSubcat", .coEBilletSubcat},
                {"ReportingSenior", .tbEReportingSenior}, {"RSGrade", .tbERSGrade}, {"RSDesig", .tbERSDesig},
                {"RSTitle", .tbERSTitle}, {"RSUIC", .tbERSUIC}, {"RSSSN", .tbERSSocSecNm},
                {"Achievements", .tbEAchievements}, {"PrimaryDuty", .tbEPrimaryDuty}, {"Duties", .tbEDuties},
                {"DateCounseled", .coEDateCounseled}, {"Counseler", .tbECounseler},
                {"PROF", {.cbEProfNOB, .cbEProf1, .cbEProf2, .cbEProf3, .cbEProf4, .cbEProf5}},
                {"QUAL", {.cbEQualNOB, .cbEQual1, .cbEQual2, .cbEQual3, .cbEQual4, .cbEQual5}},
                {"EO", {.cbEEONOB, .cbEEO1, .cbEEO2, .cbEEO3, .cbEEO4, .cbEEO5}},
                {"MIL", {.cbEMilNOB, .cbEMil1, .cbEMil2, .cbEMil3, .cbEMil4, .cbEMil5}},
                {"PA", {.cbEPANOB, .cbEPA1, .cbEPA2, .cbEPA3, .cbEPA4, .cbEPA5}},
                {"TEAM", {.cbETeamNOB, .cbETeam1, .cbETeam2, .cbETeam3, .cbETeam4, .cbETeam5}},
                {"LEAD", {.cbELeadNOB, .cbELead1, .cbELead2, .cbELead3, .cbELead4, .cbELead5}},
                {"RecommendA", .tbERecommendA}, {"RecommendB", .tbERecommendB},
                {"Rater", .tbERater}, {"RaterDate", .dteERaterDate},
                {"CommentsPitch", .coECommentsPitch}, {"Comments", .tbEComments}, {"Qualifications", .tbEQualifications},
                {"PromotionRecom", {.cbEPromRecNOB, .cbEPromRecSP, .cbEPromRecProg, .cbEPromRecProm, .cbEPromRecMP, .cbEPromRecEP}},
                {"RetentionYes", .cbERetentionYes}, {"RetentionNo", .cbERetentionNo},
                {"StatementYes", .cbEStatementYes}, {"StatementNo", .cbEStatementNo}, {"RSInfo", .tbERSInfo},
                {"SummarySP", .tbESummarySP}, {"SummaryProg", .tbESummaryProg}, {"SummaryProm", .tbESummaryProm},
                {"SummaryMP", .tbESummaryMP}, {"SummaryEP", .tbESummaryEP},
                {"rsaddress1", .tbERSAddress1}, {"rsaddress2", .tbERSAddress2}, {"rscity", .tbERSCity},
                {"rsstate", .coERSState}, {"rszipcd", .mbERSZipCd}, {"rsphone", .mbERSPhone}, {"rsaddress", .tbERSAddress},
                {"SeniorRater", .tbESeniorRater}, {"SeniorRaterDate", .dteESeniorRaterDate}}
        End With
    End Function

    ' Texts are saved trimmed and cut to these lengths (the same for every report type); the
    ' multi-line blocks in AsTyped are saved as typed.
    Private ReadOnly Cut As New Dictionary(Of String, Integer) From {{"FullName", 27}, {"RSTitle", 14}, {"DateCounseled", 8}, {"Counseler", 20}, {"RecommendA", 20}, {"RecommendB", 20}, {"rsaddress1", 30}, {"rsaddress2", 30}, {"rscity", 15}}
    Private ReadOnly AsTyped As String() = {"Achievements", "Comments", "Qualifications"}

    ''' <summary>The value a screen field is saved as.</summary>
    Private Function Value(col As String, c As Object) As Object
        If TypeOf c Is CheckBox() Then
            Dim i = Array.FindIndex(CType(c, CheckBox()), Function(b) b.Checked)
            Return If(i < 0, DBNull.Value, CObj(i))
        ElseIf TypeOf c Is CheckBox Then
            Return c.Checked
        ElseIf TypeOf c Is DateTimePicker Then
            ' A blank CustomFormat marks a picker that holds no date.
            Return If(Trim(c.CustomFormat) = "", DBNull.Value, c.Value)
        ElseIf col.EndsWith("SSN") Then
            ' SSN and RSSSN: only 9 digits are kept, anything else is saved as NULL.
            Dim s = FillSocSecNmb(c.Text, 9, False)
            Return If(Len(s) = 9, CObj(s), DBNull.Value)
        End If
        Dim t As String = If(AsTyped.Contains(col), c.Text, Trim(c.Text))
        Return If(Cut.ContainsKey(col), Left(t, Cut(col)), t)
    End Function

    ''' <summary>Shows a stored value in its screen field; DBNull blanks the field.</summary>
    Private Sub Show(c As Object, v As Object)
        Dim isNull = IsDBNull(v)
        If TypeOf c Is CheckBox() Then
            Dim boxes = CType(c, CheckBox())
            For i = 0 To 5
                boxes(i).Checked = Not isNull AndAlso i = CInt(v)
            Next
        ElseIf TypeOf c Is CheckBox Then
            c.Checked = Not isNull AndAlso CBool(v)
        ElseIf TypeOf c Is DateTimePicker Then
            ' The format goes first, so the date shows as yyMMMdd; a single space shows a blank box.
            c.CustomFormat = If(isNull, " ", "yyMMMdd")
            If Not isNull Then c.Value = CDate(v)
        Else
            c.Text = If(isNull, "", CStr(v))
        End If
    End Sub

    ''' <summary>
    ''' Fills the screen from a Reports or Folders row. Columns a template row lacks (CommentsPitch,
    ''' the name parts) leave their fields as they are.
    ''' </summary>
    Private Sub Fill(form As Form, table As Dictionary(Of String, Object), r As OleDbDataReader)
        Dim cols As New List(Of String)
        For i = 0 To r.FieldCount - 1
            cols.Add(r.GetName(i).ToUpper)
        Next
        For Each f In table
            If cols.Contains(f.Key.ToUpper) Then Show(f.Value, r(f.Key))
        Next
        Dim name = table("FullName"), duties = table("Duties")
        ' As in LoadChiefForm, a blank FullName is rebuilt from the name parts.
        If Trim(name.Text) = "" AndAlso cols.Contains("LASTNAME") Then name.Text = Left(CombineNameFields(r("FirstName"), r("MI"), r("LastName"), r("Suffix")), 27)
        ' The duties text starts after 21 spaces, where the primary duty is shown.
        If Trim(duties.Text) <> "" Then duties.Text = Space(21) & Trim(duties.Text) : duties.SelectionStart = 20
        Mirror(form, table)
    End Sub

    ''' <summary>
    ''' The back page repeats name, rate, designator and SSN, as their Leave handlers copy them: each
    ''' front box's name ends in 1, its back page box has the same name ending in 2.
    ''' </summary>
    Private Sub Mirror(form As Form, table As Dictionary(Of String, Object))
        For Each col In {"FullName", "Rate", "Desig", "SSN"}
            form.Controls.Find(table(col).Name.TrimEnd("1"c) & "2", True)(0).Text = table(col).Text
        Next
    End Sub

    Private Function OpenDb() As OleDbConnection
        Dim b = AddDataSourceDBPath()
        AddDBProvider(b)
        Dim cn As New OleDbConnection(b.ConnectionString)
        cn.Open()
        Return cn
    End Function

    ''' <summary>A command whose "?" marks take vals in order.</summary>
    Private Function Cmd(cn As OleDbConnection, sql As String, ParamArray vals() As Object) As OleDbCommand
        Dim c As New OleDbCommand(sql, cn)
        For Each x In vals
            c.Parameters.AddWithValue("?", x)
        Next
        Return c
    End Function

    ''' <summary>
    ''' The screen as column values added to v. The Chief name parts are split from the full name.
    ''' Every save sets IsValidated to 0, so a changed report must be validated again.
    ''' </summary>
    Private Function Saved(table As Dictionary(Of String, Object), v As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
        For Each f In table
            v(f.Key) = Value(f.Key, f.Value)
        Next
        For Each p In {"LastName", "FirstName", "MI", "Suffix"}
            v(p) = GetNameField(p, v("FullName")) & ""
        Next
        v("IsValidated") = False
        Return v
    End Function

    ''' <summary>
    ''' With Auto Summary on, every report of the folder gets the five summary counts just saved,
    ''' as InsertChief and UpdateChief do.
    ''' </summary>
    Private Sub AutoSummary(cn As OleDbConnection, v As Dictionary(Of String, Object), autoSummaryOn As Boolean)
        If autoSummaryOn Then Cmd(cn, "UPDATE Reports SET SummarySP=?, SummaryProg=?, SummaryProm=?, SummaryMP=?, SummaryEP=? WHERE Parent = ? ", v("SummarySP"), v("SummaryProg"), v("SummaryProm"), v("SummaryMP"), v("SummaryEP"), "a " & NF_Main.tbFolderSelection.Text).ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Fills the screen from the Reports row rptId and sets ScreenAction to "Update". Unless the
    ''' report is NOB, the summary counts are the folder's current ones from NF_Main (the other
    ''' reports, as LoadChiefForm takes them) plus this report's own recommendation, as the Block 45
    ''' boxes add it.
    ''' </summary>
    Friend Sub LoadReport(form As Form, table As Dictionary(Of String, Object), rptId As String)
        If Len(My.Settings.DBPath) = 0 Then Return
        Dim cn = OpenDb()
        Dim r = Cmd(cn, "Select * from Reports where reportid = ? ", CInt(Trim(rptId))).ExecuteReader
        If r.HasRows Then
            r.Read()
            Fill(form, table, r)
            If Not table("NOB").Checked Then
                Dim rec = If(IsDBNull(r("PromotionRecom")), 0, CInt(r("PromotionRecom")))
                Dim s = {"SummarySP", "SummaryProg", "SummaryProm", "SummaryMP", "SummaryEP"}
                Dim m = {NF_Main.tbPromSP, NF_Main.tbPromPG, NF_Main.tbPromPM, NF_Main.tbPromMP, NF_Main.tbPromEP}
                For i = 0 To 4
                    table(s(i)).Text = CStr(CInt(m(i).Text) + If(rec = i + 1, 1, 0))
                Next
            End If
        End If
        r.Close()
        cn.Close()
        My.Settings.ScreenAction = "Update"
    End Sub

    ''' <summary>Fills a new report from the template values of the Folders row folderId.</summary>
    Friend Sub LoadTemplate(form As Form, table As Dictionary(Of String, Object), folderId As String)
        If Len(My.Settings.DBPath) = 0 Then Return
        Dim cn = OpenDb()
        Dim r = Cmd(cn, "Select * from Folders where FolderID = ? ", CInt(Trim(folderId))).ExecuteReader
        If r.HasRows Then r.Read() : Fill(form, table, r)
        r.Close()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Saves the screen as a new Reports row of reportType, only in "Create" mode, and then shows
    ''' its ReportId and type on NF_Main and sets ScreenAction to "Update", as InsertChief does.
    ''' </summary>
    Friend Sub InsertReport(table As Dictionary(Of String, Object), reportType As String, autoSummaryOn As Boolean)
        If My.Settings.ScreenAction <> "Create" OrElse Len(My.Settings.DBPath) = 0 Then Return
        Dim parent = "a " & Trim(NF_Main.tbFolderSelection.Text)
        Dim v = Saved(table, New Dictionary(Of String, Object) From {{"Parent", parent}, {"ReportType", reportType}})
        Dim cn = OpenDb()
        Cmd(cn, "INSERT into Reports (" & String.Join(", ", v.Keys) & ") values(" & String.Join(", ", v.Keys.Select(Function(k) "?")) & ")", v.Values.ToArray).ExecuteNonQuery()
        ' The new report is the highest ReportId of the folder.
        NF_Main.tbRptId.Text = CStr(Cmd(cn, "Select max(ReportId) from Reports where parent = ? ", parent).ExecuteScalar())
        NF_Main.tbRptType.Text = reportType
        AutoSummary(cn, v, autoSummaryOn)
        My.Settings.ScreenAction = "Update"
        cn.Close()
    End Sub

    ''' <summary>Saves the screen to the Reports row whose ReportId is in NF_Main.tbRptId.</summary>
    Friend Sub UpdateReport(table As Dictionary(Of String, Object), autoSummaryOn As Boolean)
        If Len(My.Settings.DBPath) = 0 Then Return
        Dim v = Saved(table, New Dictionary(Of String, Object))
        Dim cn = OpenDb()
        Cmd(cn, "UPDATE Reports SET " & String.Join("=?, ", v.Keys) & "=? WHERE ReportId = ? ", v.Values.Concat({CObj(CInt(NF_Main.tbRptId.Text))}).ToArray).ExecuteNonQuery()
        AutoSummary(cn, v, autoSummaryOn)
        cn.Close()
    End Sub

    ''' <summary>Blanks every field of the screen for a new report; pickers show no date.</summary>
    Friend Sub ClearReport(form As Form, table As Dictionary(Of String, Object))
        For Each f In table
            Show(f.Value, DBNull.Value)
        Next
        Mirror(form, table)
    End Sub

    Public Sub LoadEvaluationForm(rptId As String)
        LoadReport(NF_Eval, Fields(), rptId)
    End Sub

    Public Sub LoadEvalFromTemplate(folderId As String)
        LoadTemplate(NF_Eval, Fields(), folderId)
    End Sub

    Public Sub InsertEvaluation()
        InsertReport(Fields(), "Eval", NF_Eval.AutoSummaryToolStripMenuItem.Checked)
    End Sub

    Public Sub UpdateEvaluation()
        UpdateReport(Fields(), NF_Eval.AutoSummaryToolStripMenuItem.Checked)
    End Sub

    Public Sub ClearEval()
        ClearReport(NF_Eval, Fields())
    End Sub

End Module
