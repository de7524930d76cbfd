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
    Private ReadOnly Cut As New Dictionary(Of String, Integer) From {{"FullName", 27}, {"ReportingSenior", 18}, {"RSTitle", 14}, {"DateCounseled", 8}, {"Counseler", 20}, {"RecommendA", 20}, {"RecommendB", 20}, {"RSInfo", 18}, {"rsaddress1", 30}, {"rsaddress2", 30}, {"rscity", 15}}
    Private ReadOnly AsTyped As String() = {"Achievements", "Comments", "Qualifications"}

    ''' <summary>The value a screen field is saved as.</summary>
    Private Function Value(columnName As String, theControl As Object) As Object
        If TypeOf theControl Is CheckBox() Then
            Dim index = Array.FindIndex(CType(theControl, CheckBox()), Function(b) b.Checked)
            Return If(index < 0, DBNull.Value, CObj(index))
        ElseIf TypeOf theControl Is CheckBox Then
            Return theControl.Checked
        ElseIf TypeOf theControl Is DateTimePicker Then
            ' A blank CustomFormat marks a picker that holds no date.
            Return If(Trim(theControl.CustomFormat) = "", DBNull.Value, theControl.Value)
        ElseIf columnName.EndsWith("SSN") Then
            ' SSN and RSSSN: only 9 digits are kept, anything else is saved as NULL.
            Dim ssn = FillSocSecNmb(theControl.Text, 9, False)
            Return If(Len(ssn) = 9, CObj(ssn), DBNull.Value)
        End If
        Dim theText As String = If(AsTyped.Contains(columnName), theControl.Text, Trim(theControl.Text))
        Return If(Cut.ContainsKey(columnName), Left(theText, Cut(columnName)), theText)
    End Function

    ''' <summary>Shows a stored value in its screen field; DBNull blanks the field.</summary>
    Private Sub Show(theControl As Object, theValue As Object)
        Dim isNull = IsDBNull(theValue)
        If TypeOf theControl Is CheckBox() Then
            Dim checkBoxes = CType(theControl, CheckBox())
            For i = 0 To 5
                checkBoxes(i).Checked = Not isNull AndAlso i = CInt(theValue)
            Next
        ElseIf TypeOf theControl Is CheckBox Then
            theControl.Checked = Not isNull AndAlso CBool(theValue)
        ElseIf TypeOf theControl Is DateTimePicker Then
            ' The format goes first, so the date shows as yyMMMdd; a single space shows a blank box.
            theControl.CustomFormat = If(isNull, " ", "yyMMMdd")
            If Not isNull Then theControl.Value = CDate(theValue)
        Else
            theControl.Text = If(isNull, "", CStr(theValue))
        End If
    End Sub

    ''' <summary>
    ''' Fills the screen from a Reports or Folders row. Columns a template row lacks (CommentsPitch,
    ''' the name parts) leave their fields as they are.
    ''' </summary>
    Private Sub Fill(form As Form, table As Dictionary(Of String, Object), myReader As OleDbDataReader)
        Dim columnNames As New List(Of String)
        For i = 0 To myReader.FieldCount - 1
            columnNames.Add(myReader.GetName(i).ToUpper)
        Next
        For Each field In table
            If columnNames.Contains(field.Key.ToUpper) Then Show(field.Value, myReader(field.Key))
        Next
        Dim name = table("FullName"), duties = table("Duties")
        ' As in LoadChiefForm, a blank FullName is rebuilt from the name parts.
        If Trim(name.Text) = "" AndAlso columnNames.Contains("LASTNAME") Then name.Text = Left(CombineNameFields(myReader("FirstName"), myReader("MI"), myReader("LastName"), myReader("Suffix")), 27)
        ' The duties text starts after 21 spaces, where the primary duty is shown.
        If Trim(duties.Text) <> "" Then duties.Text = Space(21) & Trim(duties.Text) : duties.SelectionStart = 20
        Mirror(form, table)
    End Sub

    ''' <summary>
    ''' The back page repeats name, rate, designator and SSN, as their Leave handlers copy them: each
    ''' front box's name ends in 1, its back page box has the same name ending in 2.
    ''' </summary>
    Private Sub Mirror(form As Form, table As Dictionary(Of String, Object))
        For Each columnName In {"FullName", "Rate", "Desig", "SSN"}
            form.Controls.Find(table(columnName).Name.TrimEnd("1"c) & "2", True)(0).Text = table(columnName).Text
        Next
    End Sub

    Private Function OpenDb() As OleDbConnection
        Dim dbConnectionString = AddDataSourceDBPath()
        AddDBProvider(dbConnectionString)
        Dim dbconn As New OleDbConnection(dbConnectionString.ConnectionString)
        dbconn.Open()
        Return dbconn
    End Function

    ''' <summary>A command whose "?" marks take theValues in order.</summary>
    Private Function Cmd(dbconn As OleDbConnection, sqlString As String, ParamArray theValues() As Object) As OleDbCommand
        Dim myCommand As New OleDbCommand(sqlString, dbconn)
        For Each theValue In theValues
            myCommand.Parameters.AddWithValue("?", theValue)
        Next
        Return myCommand
    End Function

    ''' <summary>
    ''' The screen as column values added to columnValues. The Chief name parts are split from the full name.
    ''' Every save sets IsValidated to 0, so a changed report must be validated again.
    ''' </summary>
    Private Function Saved(table As Dictionary(Of String, Object), columnValues As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
        For Each field In table
            columnValues(field.Key) = Value(field.Key, field.Value)
        Next
        For Each namePart In {"LastName", "FirstName", "MI", "Suffix"}
            columnValues(namePart) = GetNameField(namePart, columnValues("FullName")) & ""
        Next
        columnValues("IsValidated") = False
        Return columnValues
    End Function

    ''' <summary>
    ''' With Auto Summary on, every report of the folder gets the five summary counts just saved,
    ''' as InsertChief and UpdateChief do.
    ''' </summary>
    Private Sub AutoSummary(dbconn As OleDbConnection, columnValues As Dictionary(Of String, Object), autoSummaryOn As Boolean)
        If autoSummaryOn Then Cmd(dbconn, "UPDATE Reports SET SummarySP=?, SummaryProg=?, SummaryProm=?, SummaryMP=?, SummaryEP=? WHERE Parent = ? ", columnValues("SummarySP"), columnValues("SummaryProg"), columnValues("SummaryProm"), columnValues("SummaryMP"), columnValues("SummaryEP"), "a " & NF_Main.tbFolderSelection.Text).ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Fills the screen from the Reports row rptId and sets ScreenAction to "Update". Unless the
    ''' report is NOB, the summary counts are the folder's current ones from NF_Main (the other
    ''' reports, as LoadChiefForm takes them) plus this report's own recommendation, as the Block 45
    ''' boxes add it.
    ''' </summary>
    Friend Sub LoadReport(form As Form, table As Dictionary(Of String, Object), rptId As String)
        If Len(My.Settings.DBPath) = 0 Then Return
        Dim dbconn = OpenDb()
        Dim myReader = Cmd(dbconn, "Select * from Reports where reportid = ? ", CInt(Trim(rptId))).ExecuteReader
        If myReader.HasRows Then
            myReader.Read()
            Fill(form, table, myReader)
            If Not table("NOB").Checked Then
                Dim promotionRecom = If(IsDBNull(myReader("PromotionRecom")), 0, CInt(myReader("PromotionRecom")))
                Dim summaryColumns = {"SummarySP", "SummaryProg", "SummaryProm", "SummaryMP", "SummaryEP"}
                Dim folderCounts = {NF_Main.tbPromSP, NF_Main.tbPromPG, NF_Main.tbPromPM, NF_Main.tbPromMP, NF_Main.tbPromEP}
                For i = 0 To 4
                    table(summaryColumns(i)).Text = CStr(CInt(folderCounts(i).Text) + If(promotionRecom = i + 1, 1, 0))
                Next
            End If
        End If
        myReader.Close()
        dbconn.Close()
        My.Settings.ScreenAction = "Update"
    End Sub

    ''' <summary>Fills a new report from the template values of the Folders row folderId.</summary>
    Friend Sub LoadTemplate(form As Form, table As Dictionary(Of String, Object), folderId As String)
        If Len(My.Settings.DBPath) = 0 Then Return
        Dim dbconn = OpenDb()
        Dim myReader = Cmd(dbconn, "Select * from Folders where FolderID = ? ", CInt(Trim(folderId))).ExecuteReader
        If myReader.HasRows Then myReader.Read() : Fill(form, table, myReader)
        myReader.Close()
        dbconn.Close()
    End Sub

    ''' <summary>
    ''' Saves the screen as a new Reports row of reportType, only in "Create" mode, and then shows
    ''' its ReportId and type on NF_Main and sets ScreenAction to "Update", as InsertChief does.
    ''' </summary>
    Friend Sub InsertReport(table As Dictionary(Of String, Object), reportType As String, autoSummaryOn As Boolean)
        If My.Settings.ScreenAction <> "Create" OrElse Len(My.Settings.DBPath) = 0 Then Return
        Dim parent = "a " & Trim(NF_Main.tbFolderSelection.Text)
        Dim columnValues = Saved(table, New Dictionary(Of String, Object) From {{"Parent", parent}, {"ReportType", reportType}})
        Dim dbconn = OpenDb()
        Cmd(dbconn, "INSERT into Reports (" & String.Join(", ", columnValues.Keys) & ") values(" & String.Join(", ", columnValues.Keys.Select(Function(k) "?")) & ")", columnValues.Values.ToArray).ExecuteNonQuery()
        ' The new report is the highest ReportId of the folder.
        NF_Main.tbRptId.Text = CStr(Cmd(dbconn, "Select max(ReportId) from Reports where parent = ? ", parent).ExecuteScalar())
        NF_Main.tbRptType.Text = reportType
        AutoSummary(dbconn, columnValues, autoSummaryOn)
        My.Settings.ScreenAction = "Update"
        dbconn.Close()
    End Sub

    ''' <summary>Saves the screen to the Reports row whose ReportId is in NF_Main.tbRptId.</summary>
    Friend Sub UpdateReport(table As Dictionary(Of String, Object), autoSummaryOn As Boolean)
        If Len(My.Settings.DBPath) = 0 Then Return
        Dim columnValues = Saved(table, New Dictionary(Of String, Object))
        Dim dbconn = OpenDb()
        Cmd(dbconn, "UPDATE Reports SET " & String.Join("=?, ", columnValues.Keys) & "=? WHERE ReportId = ? ", columnValues.Values.Concat({CObj(CInt(NF_Main.tbRptId.Text))}).ToArray).ExecuteNonQuery()
        AutoSummary(dbconn, columnValues, autoSummaryOn)
        dbconn.Close()
    End Sub

    ''' <summary>Blanks every field of the screen for a new report; pickers show no date.</summary>
    Friend Sub ClearReport(form As Form, table As Dictionary(Of String, Object))
        For Each field In table
            Show(field.Value, DBNull.Value)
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
