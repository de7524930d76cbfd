''' <summary>
''' Load, save and clear for NF_FitRep, the Fitness Report screen (ReportType "FitRep"), done by the
''' Friend Subs of EvalControllerModule with this screen's field table.
''' </summary>
Module FitRepControllerModule

    ''' <summary>
    ''' Every NF_FitRep field by its column, as EvalControllerModule keeps NF_Eval's: rsaddress
    ''' follows its parts. A FitRep has OpsCdr, the senior's DSN and the trait rows MIS and TAC in
    ''' place of QUAL and PA, and no rater, senior rater, qualifications or retention.
    ''' </summary>
    Private Function Fields() As Dictionary(Of String, Object)
        ' Each call builds a new dictionary over NF_FitRep's controls as they are at that moment,
        ' so callers get the current control references and nothing is kept between calls.
        With NF_FitRep
            ' Each value is either one control or, for the seven trait rows and PromotionRecom, an
            ' array of six check boxes with the NOB box first. Keys are case-sensitive under the
            ' default comparer, and a repeated key would make this initializer throw an
            ' ArgumentException.
            Return New Dictionary(Of String, Object) From {
                {"FullName", .tbFName1}, {"Rate", .tbFRate1}, {"Desig", .tbFDesig1}, {"SSN", .tbFSSN1},
                {"Active", .cbFActive}, {"TAR", .cbFTAR}, {"Inactive", .cbFInactive}, {"ATADSW", .cbFATADSW},
                {"UIC", .tbFUIC}, {"ShipStation", .tbFShipStation}, {"PromotionStatus", .coFPromotionStatus},
                {"DateReported", .dteFDateReported}, {"Periodic", .cbFPeriodic}, {"DetInd", .cbFDetInd},
                {"Frocking", .cbFFrocking}, {"Special", .cbFSpecial}, {"FromDate", .dteFFromDate}, {"ToDate", .dteFToDate},
                {"NOB", .cbFNOB}, {"Regular", .cbFRegular}, {"Concurrent", .cbFConcurrent}, {"OpsCdr", .cbFOpsCdr},
                {"PhysicalReadiness", .tbFPhysicalReadiness}, {"BilletSubcat", .coFBilletSubcat},
                {"ReportingSenior", .tbFReportingSenior}, {"RSGrade", .tbFRSGrade}, {"RSDesig", .tbFRSDesig},
                {"RSTitle", .tbFRSTitle}, {"RSUIC", .tbFRSUIC}, {"RSSSN", .tbFRSSocSecNm},
                {"Achievements", .tbFAchievements}, {"PrimaryDuty", .tbFPrimaryDuty}, {"Duties", .tbFDuties},
                {"DateCounseled", .coFDateCounseled}, {"Counseler", .tbFCounseler},
                {"PROF", {.cbFProfNOB, .cbFProf1, .cbFProf2, .cbFProf3, .cbFProf4, .cbFProf5}},
                {"EO", {.cbFEONOB, .cbFEO1, .cbFEO2, .cbFEO3, .cbFEO4, .cbFEO5}},
                {"MIL", {.cbFMILNOB, .cbFMIL1, .cbFMIL2, .cbFMIL3, .cbFMIL4, .cbFMIL5}},
                {"TEAM", {.cbFTeamNOB, .cbFTeam1, .cbFTeam2, .cbFTeam3, .cbFTeam4, .cbFTeam5}},
                {"MIS", {.cbFMISNOB, .cbFMIS1, .cbFMIS2, .cbFMIS3, .cbFMIS4, .cbFMIS5}},
                {"LEAD", {.cbFLeadNOB, .cbFLead1, .cbFLead2, .cbFLead3, .cbFLead4, .cbFLead5}},
                {"TAC", {.cbFTACNOB, .cbFTAC1, .cbFTAC2, .cbFTAC3, .cbFTAC4, .cbFTAC5}},
                {"RecommendA", .tbFRecommendA}, {"RecommendB", .tbFRecommendB},
                {"CommentsPitch", .coFCommentsPitch}, {"Comments", .tbFComments},
                {"PromotionRecom", {.cbFPromRecNOB, .cbFPromRecSP, .cbFPromRecProg, .cbFPromRecProm, .cbFPromRecMP, .cbFPromRecEP}},
                {"StatementYes", .cbFStatementYes}, {"StatementNo", .cbFStatementNo}, {"RSInfo", .tbFRSInfo},
                {"SummarySP", .tbFSummarySP}, {"SummaryProg", .tbFSummaryProg}, {"SummaryProm", .tbFSummaryProm},
                {"SummaryMP", .tbFSummaryMP}, {"SummaryEP", .tbFSummaryEP},
                {"rsaddress1", .tbFRSAddress1}, {"rsaddress2", .tbFRSAddress2}, {"rscity", .tbFRSCity},
                {"rsstate", .coFRSState}, {"rszipcd", .mbFRSZipCd}, {"rsphone", .mbFRSPhone}, {"rsdsn", .mbFRSDSN},
                {"rsaddress", .tbFRSAddress}}
        End With
    End Function

    Public Sub LoadFitRepForm(rptId As String)
        ' The form goes along with its field table, so the shared loader has these controls for
        ' the report named by rptId.
        LoadReport(NF_FitRep, Fields(), rptId)
    End Sub

    Public Sub LoadFitRepFromTemplate(folderId As String)
        ' This uses the same field table as LoadFitRepForm, so a template and a saved report
        ' involve the same controls.
        LoadTemplate(NF_FitRep, Fields(), folderId)
    End Sub

    Public Sub InsertFitRep()
        ' Only the insert names the report type "FitRep". The auto-summary flag is whatever the
        ' menu item shows when this runs, so toggling the menu before saving changes what is
        ' passed.
        InsertReport(Fields(), "FitRep", NF_FitRep.AutoSummaryToolStripMenuItem.Checked)
    End Sub

    Public Sub UpdateFitRep()
        ' No form or report type is passed here, only the current field table and the same menu
        ' check state as the insert.
        UpdateReport(Fields(), NF_FitRep.AutoSummaryToolStripMenuItem.Checked)
    End Sub

    Public Sub ClearFitRep()
        ' Like the two load routines, this takes the form as well as the table, while the save
        ' routines take only the table.
        ClearReport(NF_FitRep, Fields())
    End Sub

End Module
