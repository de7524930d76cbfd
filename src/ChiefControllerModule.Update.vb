' Saves the contents of the NF_Chief form into one row of the Reports table through OLE DB,
' choosing the row by the report id shown on NF_Main. UpdateChief reads each control, trims and
' truncates its text, and turns blank dates, blank scores and short social security numbers into
' nulls or zeros. The results are bound as positional parameters to a single UPDATE. When the
' form's auto-summary option is checked, a second UPDATE on the same connection copies the five
' summary fields to every row whose Parent matches the selected folder. The connection is opened
' and closed within the one call, so nothing is kept between saves.
Imports System.Data.OleDb

Partial Module ChiefControllerModule

    ''' <summary>
    ''' Writes the whole chief form to the Reports row keyed by NF_Main.tbRptId. It assumes both
    ''' forms hold a loaded report. Every value is converted before the first ExecuteNonQuery, so a
    ''' failed conversion leaves the row unchanged.
    ''' </summary>
    Public Sub UpdateChief()

        Dim InDteReported As Date
        Dim InFromDate As Date
        Dim InToDate As Date
        Dim InPhysDate As Date
        ' Held as text rather than a Date because the counselled date comes from a combo box's
        ' free text and is stored as at most 8 characters.
        Dim InDateCounseled As String

        Dim paramStringSSN As String
        Dim paramStringRSSSN As String
        Dim PromRecomVal As Integer

        ' With no database path configured, the sub returns silently without touching the form or
        ' any database.
        If Len(My.Settings.DBPath) <= 0 Then
            Exit Sub
        End If

        Dim connBuilder As OleDbConnectionStringBuilder
        connBuilder = AddDataSourceDBPath()
        AddDBProvider(connBuilder)

        Dim ChiefDBConnection As OleDbConnection = New OleDbConnection(connBuilder.ConnectionString)
        ' Open sits inside the Try so the Finally block still closes and disposes the connection
        ' if opening or any later step throws. The exception itself is not caught here and reaches
        ' the caller.
        Try
        ChiefDBConnection.Open()

        ' OLE DB binds "?" placeholders strictly by position and ignores parameter names. Each
        ' AddWithValue below must therefore come in exactly this column order, with ReportId added
        ' last for the WHERE clause. Inserting a column means inserting its parameter at the
        ' matching spot.
        Dim ChiefDBCommand As OleDbCommand = New OleDbCommand(
        "UPDATE Reports SET " &
             "FullName = ?, " &
             "LastName=?, FirstName=?, MI=?, Suffix=?, Rate=?, Desig=?, " &
             "SSN=?, Active=?, TAR=?, " &
             "Inactive=?, ATADSW=?, " &
             "UIC=?, ShipStation=?, PromotionStatus=?, DateReported=?, " &
             "Periodic=?, DetInd=?, " &
             "Frocking=?, Special=?, " &
             "FromDate=?, ToDate=?, " &
             "NOB=?, Regular=?, " &
             "Concurrent=?, OpsCdr=?, " &
             "PhysicalReadinessDt=?, PhysicalReadiness2=?, " &
             "BilletSubcat=?, ReportingSenior=?, " &
             "RSLastName=?, RSFI=?, RSMI=?, RSGrade=?, " &
             "RSDesig=?, RSTitle=?, RSUIC=?, RSSSN=?, " &
             "Achievements=?, PrimaryDuty=?, " &
             "Duties=?, DateCounseled=?, " &
             "Counseler=?, CounselerLN=?, CounselerFI=?, CounselerMI=?, " &
             "PROF=?, PROFDN1=?, PROFDN2=?, PROFDN3=?, " &
             "EO=?, EODN1=?, EODN2=?, EODN3=?, " &
             "MIL=?, MILDN1=?, MILDN2=?, MILDN3=?, " &
             "TEAM=?, TEAMDN1=?, TEAMDN2=?, TEAMDN3=?, " &
             "LEAD=?, LEADDN1=?, LEADDN2=?, LEADDN3=?, " &
             "TAC=?, TACDN1=?, TACDN2=?, TACDN3=?, " &
             "MIS=?, MISDN1=?, MISDN2=?, MISDN3=?, " &
             "RecommendA=?, RecommendB=?, Comments=?, " &
             "PromotionRecom=?, RSCA=?, SummaryRank=?, " &
             "StatementYes=?, StatementNo=?, " &
             "RSInfo=?, SummarySP=?, " &
             "SummaryProg=?, SummaryProm=?, " &
             "SummaryMP=?, SummaryEP=?, " &
             "RRSLastName=?," &
             "RRSFI=?, RRSMI=?, " &
             "RRSGrade=?, " &
             "RRSCommand=?, " &
             "rrsuic=?, rsaddress1=?, rsaddress2=?, " &
             "rscity=?, rsstate=?, rszipcd=?, " &
             "rsphone=?, rsdsn=?, rsaddress=?, " &
             "IsValidated=? " &
        "WHERE ReportId = ? ",
           ChiefDBConnection)
        ChiefDBCommand.Parameters.Clear()

        'THESE NEED TO STAY IN SAME ORDER AS ABOVE

        ChiefDBCommand.Parameters.AddWithValue("FullName", Left(Trim(NF_Chief.tbCFullName.Text), 27))
        ChiefDBCommand.Parameters.AddWithValue("LastName", Left(Trim(NF_Chief.tbCLastName.Text), 27))
        ChiefDBCommand.Parameters.AddWithValue("FirstName", Left(Trim(NF_Chief.tbCFirstName.Text), 27))
        ChiefDBCommand.Parameters.AddWithValue("MI", Trim(NF_Chief.tbCMI.Text))
        ChiefDBCommand.Parameters.AddWithValue("Suffix", Trim(NF_Chief.tbCSuffix.Text))
        ChiefDBCommand.Parameters.AddWithValue("Rate", Trim(NF_Chief.coCRate.Text))
        ChiefDBCommand.Parameters.AddWithValue("Desig", Trim(NF_Chief.tbCDesig1.Text))

        ' FillSocSecNmb shapes the masked SSN text. Only a result of exactly 9 characters is
        ' stored; any other length, such as a partly filled mask, writes null instead.
        paramStringSSN = FillSocSecNmb(NF_Chief.mbCSocSecNm.Text, 9, False)

        If Len(paramStringSSN) = 9 Then
            ChiefDBCommand.Parameters.AddWithValue("SSN", paramStringSSN)
        Else
            ChiefDBCommand.Parameters.AddWithValue("SSN", System.DBNull.Value)
        End If
        ChiefDBCommand.Parameters.AddWithValue("Active", NF_Chief.cbCActive.Checked)
        ChiefDBCommand.Parameters.AddWithValue("TAR", NF_Chief.cbCTAR.Checked)
        ChiefDBCommand.Parameters.AddWithValue("Inactive", NF_Chief.cbCInactive.Checked)
        ChiefDBCommand.Parameters.AddWithValue("ATADSW", NF_Chief.cbCATADSW.Checked)
        ChiefDBCommand.Parameters.AddWithValue("UIC", Trim(NF_Chief.tbCUIC.Text))

        ChiefDBCommand.Parameters.AddWithValue("ShipStation", Trim(NF_Chief.tbCShipStation.Text))
        ' A promotion status is written only when an item is actually selected and it is
        ' non-empty. No selection, or an empty item, stores null rather than an empty string.
        If Not IsDBNull(NF_Chief.coCPromotionStatus.SelectedItem) Then
            If NF_Chief.coCPromotionStatus.SelectedItem IsNot Nothing Then
                If Len(NF_Chief.coCPromotionStatus.SelectedItem) > 0 Then
                    ChiefDBCommand.Parameters.AddWithValue("PromotionStatus", Trim(NF_Chief.coCPromotionStatus.SelectedItem.ToString))
                Else
                    ChiefDBCommand.Parameters.AddWithValue("PromotionStatus", System.DBNull.Value)
                End If
            Else
                ChiefDBCommand.Parameters.AddWithValue("PromotionStatus", System.DBNull.Value)
            End If
        Else
            ChiefDBCommand.Parameters.AddWithValue("PromotionStatus", System.DBNull.Value)
        End If

        ' A blank CustomFormat on the date picker marks the date as unset. Trim of an empty or
        ' all-space format compares equal to Nothing in VB, so that case stores null. Otherwise
        ' the picker's Value is stored, including its time part.
        If Trim(NF_Chief.dteCDateReported.CustomFormat) = Nothing Then
            ChiefDBCommand.Parameters.AddWithValue("DateReported", System.DBNull.Value)
        Else
            InDteReported = NF_Chief.dteCDateReported.Value
            ChiefDBCommand.Parameters.AddWithValue("DateReported", InDteReported)
        End If

        ChiefDBCommand.Parameters.AddWithValue("Periodic", NF_Chief.cbCPeriodic.Checked)
        ChiefDBCommand.Parameters.AddWithValue("DetInd", NF_Chief.cbCDetInd.Checked)
        ChiefDBCommand.Parameters.AddWithValue("Frocking", NF_Chief.cbCFrocking.Checked)
        ChiefDBCommand.Parameters.AddWithValue("Special", NF_Chief.cbCSpecial.Checked)

        ' The report period start follows the same blank-format-means-null rule as DateReported.
        If Trim(NF_Chief.dteCFromDate.CustomFormat) = Nothing Then
            ChiefDBCommand.Parameters.AddWithValue("FromDate", System.DBNull.Value)
        Else
            InFromDate = NF_Chief.dteCFromDate.Value
            ChiefDBCommand.Parameters.AddWithValue("FromDate", InFromDate)
        End If

        ' The report period end is handled the same way, independently of FromDate, so either end
        ' may be null while the other is set.
        If Trim(NF_Chief.dteCToDate.CustomFormat) = Nothing Then
            ChiefDBCommand.Parameters.AddWithValue("ToDate", System.DBNull.Value)
        Else
            InToDate = NF_Chief.dteCToDate.Value
            ChiefDBCommand.Parameters.AddWithValue("ToDate", InToDate)
        End If
        ChiefDBCommand.Parameters.AddWithValue("NOB", NF_Chief.cbCNOB.Checked)
        ChiefDBCommand.Parameters.AddWithValue("Regular", NF_Chief.cbCRegular.Checked)
        ChiefDBCommand.Parameters.AddWithValue("Concurrent", NF_Chief.cbCConcurrent.Checked)
        ChiefDBCommand.Parameters.AddWithValue("OpsCdr", NF_Chief.cbCOpsCdr.Checked)

        If Trim(NF_Chief.dteCPhysicalReadiness.CustomFormat) = Nothing Then
            ChiefDBCommand.Parameters.AddWithValue("PhysicalReadinessDt", System.DBNull.Value)
        Else
            InPhysDate = NF_Chief.dteCPhysicalReadiness.Value
            ChiefDBCommand.Parameters.AddWithValue("PhysicalReadinessDt", InPhysDate)
        End If

        ChiefDBCommand.Parameters.AddWithValue("PhysicalReadiness2", Trim(NF_Chief.coCPhysicalReadiness2.Text))
        ' Unlike its neighbours, this value is stored untrimmed.
        ChiefDBCommand.Parameters.AddWithValue("BilletSubcat", NF_Chief.coCBilletSubcat.Text)
        ChiefDBCommand.Parameters.AddWithValue("ReportingSenior", Trim(NF_Chief.tbCReportingSenior.Text))
        ' Reporting senior fields are cut to different widths: last name 18 and title 14.
        ' Initials, grade, designator and UIC are only trimmed.
        ChiefDBCommand.Parameters.AddWithValue("RSLastName", Left(Trim(NF_Chief.tbCRSLastName.Text), 18))
        ChiefDBCommand.Parameters.AddWithValue("RSFI", Trim(NF_Chief.tbCRSFI.Text))
        ChiefDBCommand.Parameters.AddWithValue("RSMI", Trim(NF_Chief.tbCRSMI.Text))
        ChiefDBCommand.Parameters.AddWithValue("RSGrade", Trim(NF_Chief.coCRSGrade.Text))
        ChiefDBCommand.Parameters.AddWithValue("RSDesig", Trim(NF_Chief.tbCRSDesig.Text))
        ChiefDBCommand.Parameters.AddWithValue("RSTitle", Left(Trim(NF_Chief.tbCRSTitle.Text), 14))
        ChiefDBCommand.Parameters.AddWithValue("RSUIC", Trim(NF_Chief.tbCRSUIC.Text))

        ' Same 9-character rule as the member SSN: anything FillSocSecNmb returns at another
        ' length becomes null.
        paramStringRSSSN = FillSocSecNmb(NF_Chief.tbCRSocSecNm.Text, 9, False)
        If Len(paramStringRSSSN) = 9 Then
            ChiefDBCommand.Parameters.AddWithValue("RSSSN", paramStringRSSSN)
        Else
            ChiefDBCommand.Parameters.AddWithValue("RSSSN", System.DBNull.Value)
        End If

        ' Achievements and, further down, Comments are stored exactly as typed, with no trimming
        ' or truncation, so their whitespace and line layout survive.
        ChiefDBCommand.Parameters.AddWithValue("Achievements", NF_Chief.tbCAchievements.Text)
        ChiefDBCommand.Parameters.AddWithValue("PrimaryDuty", Trim(NF_Chief.tbCPrimaryDuty.Text))
        ChiefDBCommand.Parameters.AddWithValue("Duties", Trim(NF_Chief.tbCDuties.Text))

        ' Trimmed then cut to 8 characters. For example, " 20240115 " trims to "20240115" and fits
        ' exactly, while a longer entry is shortened.
        InDateCounseled = Left(Trim(NF_Chief.coCDateCounseled.Text), 8)
        ChiefDBCommand.Parameters.AddWithValue("DateCounseled", InDateCounseled)

        ' Counseler is limited to 20 characters; the separate last name and initials are only
        ' trimmed.
        ChiefDBCommand.Parameters.AddWithValue("Counseler", Left(Trim(NF_Chief.tbCCounseler.Text), 20))
        ChiefDBCommand.Parameters.AddWithValue("CounselerLN", Trim(NF_Chief.tbCCounselerLN.Text))
        ChiefDBCommand.Parameters.AddWithValue("CounselerFI", Trim(NF_Chief.tbCCounselerFI.Text))
        ChiefDBCommand.Parameters.AddWithValue("CounselerMI", Trim(NF_Chief.tbCCounselerMI.Text))

        ' Each trait score is converted with CInt when the box is non-blank, so "4" is stored as 4
        ' and a blank box as null. Non-numeric text throws here, before any UPDATE runs. The same
        ' pattern repeats for EO, MIL, TEAM, LEAD, TAC and MIS.
        If Len(Trim(NF_Chief.cbCProf.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("Prof", CInt(NF_Chief.cbCProf.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("Prof", System.DBNull.Value)
        End If
        ' The three companion text fields for each trait are stored trimmed. An empty box
        ' therefore stores an empty string, not null, unlike the score above it.
        If Not IsDBNull(NF_Chief.cbCPROFDN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("ProfDN1", Trim(NF_Chief.cbCPROFDN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("ProfDN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCPROFDN2.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("ProfDN2", Trim(NF_Chief.cbCPROFDN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("ProfDN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCPROFDN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("ProfDN3", Trim(NF_Chief.cbCPROFDN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("ProfDN3", System.DBNull.Value)
        End If

        If Len(Trim(NF_Chief.cbCEO.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("EO", CInt(NF_Chief.cbCEO.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("EO", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCEODN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("EODN1", Trim(NF_Chief.cbCEODN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("EODN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCEODN2.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("EODN2", Trim(NF_Chief.cbCEODN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("EODN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCEODN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("EODN3", Trim(NF_Chief.cbCEODN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("EODN3", System.DBNull.Value)
        End If

        If Len(Trim(NF_Chief.cbCMil.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("MIL", CInt(NF_Chief.cbCMil.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MIL", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCMILDN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("MILDN1", Trim(NF_Chief.cbCMILDN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MILDN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCMILDN2.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("MILDN2", Trim(NF_Chief.cbCMILDN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MILDN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCMILDN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("MILDN3", Trim(NF_Chief.cbCMILDN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MILDN3", System.DBNull.Value)
        End If

        If Len(Trim(NF_Chief.cbCTeam.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("TEAM", CInt(NF_Chief.cbCTeam.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TEAM", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCTEAMDN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("TEAMDN1", Trim(NF_Chief.cbCTEAMDN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TEAMDN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCTEAMDN2.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("TEAMDN2", Trim(NF_Chief.cbCTEAMDN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TEAMDN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCTEAMDN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("TEAMDN3", Trim(NF_Chief.cbCTEAMDN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TEAMDN3", System.DBNull.Value)
        End If

        If Len(Trim(NF_Chief.cbCLead.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("LEAD", CInt(NF_Chief.cbCLead.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("LEAD", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCLEADDN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("LEADDN1", Trim(NF_Chief.cbCLEADDN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("LEADDN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCLEADDN2.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("LEADDN2", Trim(NF_Chief.cbCLEADDN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("LEADDN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCLEADDN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("LEADDN3", Trim(NF_Chief.cbCLEADDN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("LEADDN3", System.DBNull.Value)
        End If

        If Len(Trim(NF_Chief.cbCTac.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("TAC", CInt(NF_Chief.cbCTac.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TAC", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCTACDN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("TACDN1", Trim(NF_Chief.cbCTACDN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TACDN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCTACDN2.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("TACDN2", Trim(NF_Chief.cbCTACDN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TACDN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCTACDN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("TACDN3", Trim(NF_Chief.cbCTACDN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("TACDN3", System.DBNull.Value)
        End If

        If Len(Trim(NF_Chief.cbCMis.Text)) > 0 Then
            ChiefDBCommand.Parameters.AddWithValue("MIS", CInt(NF_Chief.cbCMis.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MIS", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCMISDN1.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("MISDN1", Trim(NF_Chief.cbCMISDN1.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MISDN1", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCMISDN2.Text) Then
            ' Because OLE DB matches placeholders by position, the differing case in this
            ' parameter's name has no effect on which column receives it.
            ChiefDBCommand.Parameters.AddWithValue("MisDN2", Trim(NF_Chief.cbCMISDN2.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MISDN2", System.DBNull.Value)
        End If
        If Not IsDBNull(NF_Chief.cbCMISDN3.Text) Then
            ChiefDBCommand.Parameters.AddWithValue("MISDN3", Trim(NF_Chief.cbCMISDN3.Text))
        Else
            ChiefDBCommand.Parameters.AddWithValue("MISDN3", System.DBNull.Value)
        End If

        ' Mid from position 1 for 20 characters is the same as Left(…, 20): both recommendation
        ' lines are capped at 20 characters after trimming.
        ChiefDBCommand.Parameters.AddWithValue("RecommendA", Mid(Trim(NF_Chief.tbCRecommendA.Text), 1, 20))
        ChiefDBCommand.Parameters.AddWithValue("RecommendB", Mid(Trim(NF_Chief.tbCRecommendB.Text), 1, 20))
        ChiefDBCommand.Parameters.AddWithValue("Comments", NF_Chief.tbCComments.Text)

        ' The selected description is looked up in promRecomArray by PromotionDn, and its
        ' PromotionVal is stored as the number. With no selection, or an empty one, 0 is stored
        ' rather than null.
        If Not IsDBNull(NF_Chief.coCIndPromRecom.SelectedItem) Then
            If NF_Chief.coCIndPromRecom.SelectedItem IsNot Nothing Then
                If Len(NF_Chief.coCIndPromRecom.SelectedItem) > 0 Then
                    PromRecomVal = promRecomArray.Find(Function(d) d.PromotionDn = NF_Chief.coCIndPromRecom.SelectedItem.ToString).PromotionVal
                    ChiefDBCommand.Parameters.AddWithValue("PromotionRecom", PromRecomVal)
                Else
                    ChiefDBCommand.Parameters.AddWithValue("PromotionRecom", 0)
                End If
            Else
                ChiefDBCommand.Parameters.AddWithValue("PromotionRecom", 0)
            End If
        Else
            ChiefDBCommand.Parameters.AddWithValue("PromotionRecom", 0)
        End If

        ' A masked box left empty shows only its literal ".", which is stored as 0. Any other text
        ' goes through CDbl, so "3.50" is stored as 3.5, while a partly filled mask that cannot be
        ' parsed throws before the update.
        ChiefDBCommand.Parameters.AddWithValue("RSCA", If(Trim(NF_Chief.mbCRSCA.Text) = ".", 0, CDbl(NF_Chief.mbCRSCA.Text)))
        ' An empty rank box stores 0; otherwise CInt converts the text, so "2" becomes 2.
        ChiefDBCommand.Parameters.AddWithValue("SummaryRank",
                                               If(Trim(NF_Chief.mbCSummaryRank.Text) = "", 0, CInt(NF_Chief.mbCSummaryRank.Text)))
        ' The yes and no statement boxes are stored as two independent booleans; nothing here
        ' keeps them mutually exclusive.
        ChiefDBCommand.Parameters.AddWithValue("StatementYes", NF_Chief.cbCStatementYes.Checked)
        ChiefDBCommand.Parameters.AddWithValue("StatementNo", NF_Chief.cbCStatementNo.Checked)
        ChiefDBCommand.Parameters.AddWithValue("RSInfo", Left(Trim(NF_Chief.tbCRSInfo.Text), 18))
        ChiefDBCommand.Parameters.AddWithValue("SummarySP", Trim(NF_Chief.tbCSummarySP.Text))
        ChiefDBCommand.Parameters.AddWithValue("SummaryProg", Trim(NF_Chief.tbCSummaryProg.Text))
        ChiefDBCommand.Parameters.AddWithValue("SummaryProm", Trim(NF_Chief.tbCSummaryProm.Text))
        ChiefDBCommand.Parameters.AddWithValue("SummaryMP", Trim(NF_Chief.tbCSummaryMP.Text))
        ChiefDBCommand.Parameters.AddWithValue("SummaryEP", Trim(NF_Chief.tbCSummaryEP.Text))

        ' Reviewing senior widths: last name 25 and command 30 characters. Initials, grade and UIC
        ' are only trimmed.
        ChiefDBCommand.Parameters.AddWithValue("RRSLastName", Left(Trim(NF_Chief.tbCRRSLastName.Text), 25))
        ChiefDBCommand.Parameters.AddWithValue("RRSFI", Trim(NF_Chief.tbCRRSFI.Text))
        ChiefDBCommand.Parameters.AddWithValue("RRSMI", Trim(NF_Chief.tbCRRSMI.Text))

        ChiefDBCommand.Parameters.AddWithValue("RRSGrade", Trim(NF_Chief.coCRRSGrade.Text))

        ChiefDBCommand.Parameters.AddWithValue("RRSCommand", Left(Trim(NF_Chief.tbCRRSCommand.Text), 30))
        ChiefDBCommand.Parameters.AddWithValue("rrsuic", Trim(NF_Chief.tbCRRSUIC.Text))

        ' Address lines are capped at 30 characters and the city at 15. State, zip, phone and DSN
        ' come from combo or masked boxes and are only trimmed.
        ChiefDBCommand.Parameters.AddWithValue("rsaddress1", Mid(Trim(NF_Chief.tbCRSAddress1.Text), 1, 30))
        ChiefDBCommand.Parameters.AddWithValue("rsaddress2", Mid(Trim(NF_Chief.tbCRSAddress2.Text), 1, 30))
        ChiefDBCommand.Parameters.AddWithValue("rscity", Mid(Trim(NF_Chief.tbCRSCity.Text), 1, 15))
        ChiefDBCommand.Parameters.AddWithValue("rsstate", Trim(NF_Chief.coCRSState.Text))
        ChiefDBCommand.Parameters.AddWithValue("rszipcd", Trim(NF_Chief.mbCRSZipCd.Text))
        ChiefDBCommand.Parameters.AddWithValue("rsphone", Trim(NF_Chief.mbCRSPhone.Text))
        ChiefDBCommand.Parameters.AddWithValue("rsdsn", Trim(NF_Chief.mbCRSDSN.Text))
        ChiefDBCommand.Parameters.AddWithValue("rsaddress", Trim(NF_Chief.tbCRSAddress.Text))

        ' Every save writes 0 here, clearing any earlier validation mark, whatever the form
        ' contains.
        ChiefDBCommand.Parameters.AddWithValue("IsValidated", 0)
        ' The key comes from the main form, not the chief form, and must parse as an integer. A
        ' non-numeric id throws before the update runs.
        ChiefDBCommand.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
        ' If no row has this ReportId, zero rows change and no error is raised; the returned row
        ' count is not checked.
        ChiefDBCommand.ExecuteNonQuery()

        ' The summary copy runs only after the main update has succeeded, on the same open
        ' connection and without a transaction. A failure here leaves the main row already saved.
        If NF_Chief.AutoSummaryToolStripMenuItem.Checked Then
            ' Writes the same five summary strings as the main update, so child rows end up with
            ' identical summary values to the saved report.
            Dim ChiefDBChildCommand As OleDbCommand = New OleDbCommand(
                       "UPDATE Reports SET " &
                       "SummarySP=?, SummaryProg=?, " &
                       "SummaryProm=?, SummaryMP=?, SummaryEP=? " &
                       "WHERE Parent = ? ", ChiefDBConnection)
            ChiefDBChildCommand.Parameters.Clear()
            ChiefDBChildCommand.Parameters.AddWithValue("SummarySP", Trim(NF_Chief.tbCSummarySP.Text))
            ChiefDBChildCommand.Parameters.AddWithValue("SummaryProg", Trim(NF_Chief.tbCSummaryProg.Text))
            ChiefDBChildCommand.Parameters.AddWithValue("SummaryProm", Trim(NF_Chief.tbCSummaryProm.Text))
            ChiefDBChildCommand.Parameters.AddWithValue("SummaryMP", Trim(NF_Chief.tbCSummaryMP.Text))
            ChiefDBChildCommand.Parameters.AddWithValue("SummaryEP", Trim(NF_Chief.tbCSummaryEP.Text))
            ' Rows are matched by the text "a " followed by the folder selection. For example, a
            ' folder shown as "Dept1" updates rows whose Parent is "a Dept1".
            ChiefDBChildCommand.Parameters.AddWithValue("Parent", "a " & NF_Main.tbFolderSelection.Text)
            ChiefDBChildCommand.ExecuteNonQuery()

        End If

        Finally
        ' Reached whether or not both updates succeed.
        ChiefDBConnection.Close()
        ' Dispose follows Close so the connection's resources are released on every path out of
        ' the Try, including when an exception is propagating.
        ChiefDBConnection.Dispose()
        End Try

    End Sub

End Module
