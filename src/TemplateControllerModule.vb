Imports BELREBEX.IdentifySettings
Imports System.Data.OleDb

''' <summary>
''' Moves data between the template form NF_Template and the Folders table of the Access database at
''' My.Settings.DBPath. All three routines read or write the form controls directly, and each does
''' nothing when DBPath is empty.
''' </summary>
Module TemplateControllerModule
    ''' <summary>
    ''' Adds a new Folders row built from NF_Template. It runs only while ScreenAction is "Create".
    ''' After a successful insert it sets ScreenAction to "Update", so a repeated call inserts
    ''' nothing until something sets "Create" again.
    ''' </summary>
    Public Sub InsertTemplate()
        ' Both tests must pass before anything is opened. Len returns 0 for Nothing as well as for
        ' an empty string, so an unset DBPath skips the insert just like an empty one. Any
        ' ScreenAction other than "Create", such as the "Update" left by an earlier successful
        ' call or by LoadTemplateForm, makes the whole routine return without touching the
        ' database or the form.
        If My.Settings.ScreenAction = "Create" AndAlso Len(My.Settings.DBPath) > 0 Then
            ' The provider is added to the builder before its ConnectionString is read on the next
            ' step, so the connection string includes it.
            Dim olecnstr1 As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(olecnstr1)

            ' A new connection is built on every call and nothing outside this routine holds it,
            ' so each insert opens the database file, runs one command and releases the connection
            ' in the Finally below.
            Dim olecn As New OleDbConnection(olecnstr1.ConnectionString)
            ' Open is called before the Try. If the file cannot be opened, the exception leaves
            ' the routine at once, nothing is inserted, and ScreenAction stays "Create" so a later
            ' call tries again.
            olecn.Open()
            ' The Try has a Finally but no Catch. Any exception while reading the form, converting
            ' the Parent text or running the command reaches the caller, but only after the
            ' connection has been closed and disposed.
            Try
            ' OLE DB binds ? placeholders by position, not by name. The names given to
            ' AddWithValue are only labels. The parameters below must be added in exactly the
            ' order of this 72-column list. Moving or skipping one shifts every later value into
            ' the wrong column.
            Dim olecmd1 As New Data.OleDb.OleDbCommand("INSERT into Folders (FolderName, Parent, FullName, Rate, Desig, SSN, Active, TAR, Inactive, ATADSW, UIC, ShipStation, PromotionStatus, DateReported, Periodic, DetInd, Frocking, Special, FromDate, ToDate, NOB, Regular, Concurrent, OpsCdr, PhysicalReadiness, BilletSubcat, ReportingSenior, RSGrade, RSDesig, RSTitle, RSUIC, RSSSN, Achievements, PrimaryDuty, Duties, DateCounseled, Counseler, PROF, QUAL, EO, MIL, PA, TEAM, LEAD, MIS, TAC, RecommendA, RecommendB, Rater, Comments, Qualifications, PromotionRecom, RetentionYes, RetentionNo, RSAddress, rsaddress1, rsaddress2, rscity, rsstate, rszipcd, rsphone, rsdsn, SeniorRater, StatementYes, StatementNo, RSInfo, SummarySP, SummaryProg, SummaryProm, SummaryMP, SummaryEP, AutoSummary) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? ) ", olecn)
            ' Every branch below adds exactly one value for its column, whichever boxes are
            ' checked or left empty. The count therefore stays at 72 values, one for each
            ' placeholder, as long as no branch adds two values or none.
            olecmd1.Parameters.Clear()

            ' The text is trimmed and then cut to its first 50 characters; a 60-character entry
            ' saves only its first 50.
            olecmd1.Parameters.AddWithValue("FolderName", Left(Trim(NF_Template.tbTFolderName.Text), 50))
            ' When ProceduresModule.dbHasRows is true, the new row takes the number in
            ' NF_Main.tbFolderSelection as its Parent; otherwise Parent is 0. A selection text
            ' that is not a whole number makes CType throw before anything is written.
            If ProceduresModule.dbHasRows Then
                olecmd1.Parameters.AddWithValue("Parent", CType(NF_Main.tbFolderSelection.Text, Integer))
            Else
                ' With no existing rows, the selection box is not read at all, so its text can be
                ' anything, even empty, without causing a conversion error.
                olecmd1.Parameters.AddWithValue("Parent", 0)
            End If
            ' FullName, Rate and Desig are trimmed but not shortened, unlike FolderName. How much
            ' text they can hold depends only on the Folders column definitions.
            olecmd1.Parameters.AddWithValue("FullName", Trim(NF_Template.tbTName.Text))
            olecmd1.Parameters.AddWithValue("Rate", Trim(NF_Template.tbTRate.Text))
            olecmd1.Parameters.AddWithValue("Desig", Trim(NF_Template.tbTDesig.Text))

            ' Only a result of exactly 9 characters is stored. Any other length, including an
            ' empty result, writes NULL.
            Dim HasSocSecNmb As String = FillSocSecNmb(NF_Template.tbTSocSecNm.Text, 9, False)
            If Len(HasSocSecNmb) = 9 Then
                olecmd1.Parameters.AddWithValue("SSN", HasSocSecNmb)
            Else
                olecmd1.Parameters.AddWithValue("SSN", DBNull.Value)
            End If

            ' Access Yes/No columns store True as -1 and False as 0, so every checked box writes
            ' -1 and every unchecked box writes 0.
            If NF_Template.cbTActive.Checked = True Then olecmd1.Parameters.AddWithValue("Active", -1) Else olecmd1.Parameters.AddWithValue("Active", 0)
            If NF_Template.cbTTAR.Checked = True Then olecmd1.Parameters.AddWithValue("TAR", -1) Else olecmd1.Parameters.AddWithValue("TAR", 0)
            If NF_Template.cbTInactive.Checked = True Then olecmd1.Parameters.AddWithValue("Inactive", -1) Else olecmd1.Parameters.AddWithValue("Inactive", 0)
            If NF_Template.cbTATADSW.Checked = True Then olecmd1.Parameters.AddWithValue("ATADSW", -1) Else olecmd1.Parameters.AddWithValue("ATADSW", 0)

            ' UIC, ShipStation and PromotionStatus are trimmed with no length cut. PromotionStatus
            ' comes from the combo box's Text, the string the control is currently showing.
            olecmd1.Parameters.AddWithValue("UIC", Trim(NF_Template.tbTUIC.Text))
            olecmd1.Parameters.AddWithValue("ShipStation", Trim(NF_Template.tbTShipStation.Text))
            olecmd1.Parameters.AddWithValue("PromotionStatus", Trim(NF_Template.coTPromotionStatus.Text))

            ' An empty or blank CustomFormat means the picker holds no date. Trim of it compares
            ' equal to Nothing, so NULL is written instead of the picker's Value. LoadTemplateForm
            ' sets CustomFormat whenever a stored date exists, so a loaded date is saved back.
            If Trim(NF_Template.dteTDateReported.CustomFormat) = Nothing Then
                ' DBNull.Value, not Nothing, is passed so that the provider sends a database NULL
                ' for this placeholder and the position still counts as filled.
                olecmd1.Parameters.AddWithValue("DateReported", DBNull.Value)
            Else
                ' The picker's Value is written as it stands, with whatever time of day it holds.
                olecmd1.Parameters.AddWithValue("DateReported", NF_Template.dteTDateReported.Value)
            End If
            ' Periodic, DetInd, Frocking and Special lie between DateReported and FromDate in the
            ' column list, so their four lines must stay between those two date blocks.
            If NF_Template.cbTPeriodic.Checked = True Then olecmd1.Parameters.AddWithValue("Periodic", -1) Else olecmd1.Parameters.AddWithValue("Periodic", 0)
            If NF_Template.cbTDetInd.Checked = True Then olecmd1.Parameters.AddWithValue("DetInd", -1) Else olecmd1.Parameters.AddWithValue("DetInd", 0)
            If NF_Template.cbTFrocking.Checked = True Then olecmd1.Parameters.AddWithValue("Frocking", -1) Else olecmd1.Parameters.AddWithValue("Frocking", 0)
            If NF_Template.cbTSpecial.Checked = True Then olecmd1.Parameters.AddWithValue("Special", -1) Else olecmd1.Parameters.AddWithValue("Special", 0)
            ' Each picker is judged by its own CustomFormat, so clearing one date leaves the other
            ' two as they are.
            If Trim(NF_Template.dteTFromDate.CustomFormat) = Nothing Then
                ' FromDate and ToDate are not compared with each other. A ToDate earlier than
                ' FromDate is written exactly as entered.
                olecmd1.Parameters.AddWithValue("FromDate", DBNull.Value)
            Else
                olecmd1.Parameters.AddWithValue("FromDate", NF_Template.dteTFromDate.Value)
            End If
            If Trim(NF_Template.dteTToDate.CustomFormat) = Nothing Then
                olecmd1.Parameters.AddWithValue("ToDate", DBNull.Value)
            Else
                olecmd1.Parameters.AddWithValue("ToDate", NF_Template.dteTToDate.Value)
            End If

            ' NOB, Regular, Concurrent and OpsCdr are each written from their own box, so any
            ' combination of them, including all four or none, can be stored.
            If NF_Template.cbTNOB.Checked = True Then olecmd1.Parameters.AddWithValue("NOB", -1) Else olecmd1.Parameters.AddWithValue("NOB", 0)
            If NF_Template.cbTRegular.Checked = True Then olecmd1.Parameters.AddWithValue("Regular", -1) Else olecmd1.Parameters.AddWithValue("Regular", 0)
            If NF_Template.cbTConcurrent.Checked = True Then olecmd1.Parameters.AddWithValue("Concurrent", -1) Else olecmd1.Parameters.AddWithValue("Concurrent", 0)
            If NF_Template.cbTOpsCdr.Checked = True Then olecmd1.Parameters.AddWithValue("OpsCdr", -1) Else olecmd1.Parameters.AddWithValue("OpsCdr", 0)

            ' PhysicalReadiness is trimmed only. It keeps its place between OpsCdr and
            ' BilletSubcat in the column list.
            olecmd1.Parameters.AddWithValue("PhysicalReadiness", Trim(NF_Template.tbTPhysicalReadiness.Text))
            ' BilletSubcat is stored without Trim, unlike the fields around it, so leading and
            ' trailing spaces reach the database.
            olecmd1.Parameters.AddWithValue("BilletSubcat", NF_Template.coTBilletSubcat.Text)
            ' The five reporting-senior text fields from ReportingSenior through RSUIC are trimmed
            ' but not cut to any length.
            olecmd1.Parameters.AddWithValue("ReportingSenior", Trim(NF_Template.tbTReportingSenior.Text))
            olecmd1.Parameters.AddWithValue("RSGrade", Trim(NF_Template.tbTRSGrade.Text))
            olecmd1.Parameters.AddWithValue("RSDesig", Trim(NF_Template.tbTRSDesig.Text))
            olecmd1.Parameters.AddWithValue("RSTitle", Trim(NF_Template.tbTRSTitle.Text))
            olecmd1.Parameters.AddWithValue("RSUIC", Trim(NF_Template.tbTRSUIC.Text))

            ' The reporting senior's number goes through the same FillSocSecNmb call with the same
            ' arguments and the same 9-character test as SSN. An entry that fails the test is
            ' saved as NULL, and the user sees no message.
            Dim HasSocSecNmb1 As String = FillSocSecNmb(NF_Template.tbTRSocSecNm.Text, 9, False)
            If Len(HasSocSecNmb1) = 9 Then
                olecmd1.Parameters.AddWithValue("RSSSN", HasSocSecNmb1)
            Else
                olecmd1.Parameters.AddWithValue("RSSSN", DBNull.Value)
            End If

            ' Achievements is stored untrimmed, so leading spaces and line breaks in the text are
            ' kept.
            olecmd1.Parameters.AddWithValue("Achievements", NF_Template.tbTAchievements.Text)
            ' PrimaryDuty and Duties are trimmed here. LoadTemplateForm trims Duties again when it
            ' reads it back, so a saved Duties value comes back to the form unchanged.
            olecmd1.Parameters.AddWithValue("PrimaryDuty", Trim(NF_Template.tbTPrimaryDuty.Text))
            olecmd1.Parameters.AddWithValue("Duties", Trim(NF_Template.tbTDuties.Text))
            ' The text is trimmed and then cut to 8 characters; a 12-character entry keeps only
            ' its first 8.
            olecmd1.Parameters.AddWithValue("DateCounseled", Left(Trim(NF_Template.coTDateCounseled.Text), 8))
            ' The text is trimmed and then cut to at most 20 characters.
            olecmd1.Parameters.AddWithValue("Counseler", Left(Trim(NF_Template.tbTCounseler.Text), 20))

            ' Each trait is stored as one integer. The NOB box gives 0, boxes 1 to 5 give 1 to 5,
            ' and no checked box gives NULL. If several boxes are checked, the first one in this
            ' order wins. LoadTemplateForm expects the same 0 to 5 codes.
            If NF_Template.cbTPROFNOB.Checked = True Then
                ' Example: with cbTPROF3 and cbTPROF5 both checked, the chain stops at cbTPROF3
                ' and writes 3. With only the NOB box checked it writes 0, which is stored as a
                ' real value and is different from the NULL written when no box is checked.
                olecmd1.Parameters.AddWithValue("PROF", 0)
            ElseIf NF_Template.cbTPROF1.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 1)
            ElseIf NF_Template.cbTPROF2.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 2)
            ElseIf NF_Template.cbTPROF3.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 3)
            ElseIf NF_Template.cbTPROF4.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 4)
            ElseIf NF_Template.cbTPROF5.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 5)
            Else
                ' A NULL here means no PROF box was checked. On a later load, the NULL leaves
                ' every PROF box in whatever state the form already had.
                olecmd1.Parameters.AddWithValue("PROF", DBNull.Value)
            End If

            ' QUAL through TAC below use the same codes and the same first-checked-wins order as
            ' PROF.
            If NF_Template.cbTQUALNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 0)
            ElseIf NF_Template.cbTQUAL1.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 1)
            ElseIf NF_Template.cbTQual2.Checked = True Then
                ' From this line on, the control names are spelled cbTQual2 to cbTQual5, while the
                ' first two use QUAL. Visual Basic names ignore case, so the spelling does not
                ' change which control is read.
                olecmd1.Parameters.AddWithValue("QUAL", 2)
            ElseIf NF_Template.cbTQual3.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 3)
            ElseIf NF_Template.cbTQual4.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 4)
            ElseIf NF_Template.cbTQual5.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 5)
            Else
                olecmd1.Parameters.AddWithValue("QUAL", DBNull.Value)
            End If

            ' The nine trait blocks must keep the order PROF, QUAL, EO, MIL, PA, TEAM, LEAD, MIS,
            ' TAC, which is their order in the column list. Swapping two blocks would store each
            ' trait's code in the other trait's column.
            If NF_Template.cbTEONOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 0)
            ElseIf NF_Template.cbTEO1.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 1)
            ElseIf NF_Template.cbTEO2.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 2)
            ElseIf NF_Template.cbTEO3.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 3)
            ElseIf NF_Template.cbTEO4.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 4)
            ElseIf NF_Template.cbTEO5.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 5)
            Else
                olecmd1.Parameters.AddWithValue("EO", DBNull.Value)
            End If

            If NF_Template.cbTMILNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 0)
            ElseIf NF_Template.cbTMIL1.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 1)
            ElseIf NF_Template.cbTMIL2.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 2)
            ElseIf NF_Template.cbTMIL3.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 3)
            ElseIf NF_Template.cbTMIL4.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 4)
            ElseIf NF_Template.cbTMIL5.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 5)
            Else
                olecmd1.Parameters.AddWithValue("MIL", DBNull.Value)
            End If

            If NF_Template.cbTPANOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 0)
            ElseIf NF_Template.cbTPA1.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 1)
            ElseIf NF_Template.cbTPA2.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 2)
            ElseIf NF_Template.cbTPA3.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 3)
            ElseIf NF_Template.cbTPA4.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 4)
            ElseIf NF_Template.cbTPA5.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 5)
            Else
                olecmd1.Parameters.AddWithValue("PA", DBNull.Value)
            End If

            If NF_Template.cbTTeamNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 0)
            ElseIf NF_Template.cbTTeam1.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 1)
            ElseIf NF_Template.cbTTeam2.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 2)
            ElseIf NF_Template.cbTTeam3.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 3)
            ElseIf NF_Template.cbTTeam4.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 4)
            ElseIf NF_Template.cbTTeam5.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 5)
            Else
                olecmd1.Parameters.AddWithValue("TEAM", DBNull.Value)
            End If

            If NF_Template.cbTLeadNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 0)
            ElseIf NF_Template.cbTLead1.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 1)
            ElseIf NF_Template.cbTLead2.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 2)
            ElseIf NF_Template.cbTLead3.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 3)
            ElseIf NF_Template.cbTLead4.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 4)
            ElseIf NF_Template.cbTLead5.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 5)
            Else
                olecmd1.Parameters.AddWithValue("LEAD", DBNull.Value)
            End If

            If NF_Template.cbTMISNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 0)
            ElseIf NF_Template.cbTMIS1.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 1)
            ElseIf NF_Template.cbTMIS2.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 2)
            ElseIf NF_Template.cbTMIS3.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 3)
            ElseIf NF_Template.cbTMIS4.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 4)
            ElseIf NF_Template.cbTMIS5.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 5)
            Else
                olecmd1.Parameters.AddWithValue("MIS", DBNull.Value)
            End If

            ' TAC is the last trait column. RecommendA follows it directly in the column list.
            If NF_Template.cbTTACNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 0)
            ElseIf NF_Template.cbTTAC1.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 1)
            ElseIf NF_Template.cbTTAC2.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 2)
            ElseIf NF_Template.cbTTAC3.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 3)
            ElseIf NF_Template.cbTTAC4.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 4)
            ElseIf NF_Template.cbTTAC5.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 5)
            Else
                olecmd1.Parameters.AddWithValue("TAC", DBNull.Value)
            End If

            ' Mid from position 1 with length 20 keeps the first 20 characters, the same as
            ' Left(…, 20). Shorter text is kept whole.
            olecmd1.Parameters.AddWithValue("RecommendA", Mid(Trim(NF_Template.tbTRecommendA.Text), 1, 20))
            ' RecommendB gets the same trim and 20-character cut as RecommendA. A 25-character
            ' entry keeps its first 20 characters.
            olecmd1.Parameters.AddWithValue("RecommendB", Mid(Trim(NF_Template.tbTRecommendB.Text), 1, 20))
            ' Rater is trimmed but not cut. It sits between RecommendB and Comments in the column
            ' order.
            olecmd1.Parameters.AddWithValue("Rater", Trim(NF_Template.tbTRater.Text))
            ' Comments and Qualifications are stored untrimmed, so their surrounding whitespace is
            ' kept.
            olecmd1.Parameters.AddWithValue("Comments", NF_Template.tbTComments.Text)
            olecmd1.Parameters.AddWithValue("Qualifications", NF_Template.tbTQualifications.Text)

            ' Promotion recommendation codes are NOB 0, SP 1, Prog 2, Prom 3, MP 4 and EP 5; no
            ' checked box writes NULL. LoadTemplateForm maps the same codes back to the same
            ' boxes.
            If NF_Template.cbTPromRecNOB.Checked = True Then
                ' Example: with cbTPromRecProm and cbTPromRecEP both checked, the value written is
                ' 3, because Prom is tested before EP.
                olecmd1.Parameters.AddWithValue("PromotionRecom", 0)
            ElseIf NF_Template.cbTPromRecSP.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 1)
            ElseIf NF_Template.cbTPromRecProg.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 2)
            ElseIf NF_Template.cbTPromRecProm.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 3)
            ElseIf NF_Template.cbTPromRecMP.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 4)
            ElseIf NF_Template.cbTPromRecEP.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 5)
            Else
                ' NULL means no promotion box was checked. On load, a NULL leaves all six
                ' promotion boxes as the form already had them.
                olecmd1.Parameters.AddWithValue("PromotionRecom", DBNull.Value)
            End If

            ' Yes takes precedence. When both boxes are checked, RetentionNo is written as 0, so
            ' after an insert at most one of the two columns is -1.
            If NF_Template.cbTRetentionYes.Checked = True Then
                ' Each branch adds exactly two values, RetentionYes and then RetentionNo. The
                ' positional count is therefore the same whichever box is checked.
                olecmd1.Parameters.AddWithValue("RetentionYes", -1)
                olecmd1.Parameters.AddWithValue("RetentionNo", 0)
            Else
                olecmd1.Parameters.AddWithValue("RetentionYes", 0)
                ' cbTRetentionNo is read only when cbTRetentionYes is unchecked. When Yes is
                ' checked, the No box's state is ignored.
                If NF_Template.cbTRetentionNo.Checked = True Then
                    olecmd1.Parameters.AddWithValue("RetentionNo", -1)
                Else
                    olecmd1.Parameters.AddWithValue("RetentionNo", 0)
                End If
            End If

            ' A blank or whitespace-only address field is written as NULL, not as an empty string.
            ' rsaddress1 and rsaddress2 are cut to 30 characters and rscity to 15; state, zip,
            ' phone and DSN are only trimmed.
            If NF_Template.tbTRSAddress.Text IsNot Nothing AndAlso Len(Trim(NF_Template.tbTRSAddress.Text)) > 0 Then olecmd1.Parameters.AddWithValue("RSAddress", Trim(NF_Template.tbTRSAddress.Text)) Else olecmd1.Parameters.AddWithValue("RSAddress", DBNull.Value)
            ' Example: a 35-character street line is trimmed and then cut to its first 30
            ' characters. A line of only spaces trims to length 0 and is stored as NULL.
            If NF_Template.tbTRSAddress1.Text IsNot Nothing AndAlso Len(Trim(NF_Template.tbTRSAddress1.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rsaddress1", Mid(Trim(NF_Template.tbTRSAddress1.Text), 1, 30)) Else olecmd1.Parameters.AddWithValue("rsaddress1", DBNull.Value)
            If NF_Template.tbTRSAddress2.Text IsNot Nothing AndAlso Len(Trim(NF_Template.tbTRSAddress2.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rsaddress2", Mid(Trim(NF_Template.tbTRSAddress2.Text), 1, 30)) Else olecmd1.Parameters.AddWithValue("rsaddress2", DBNull.Value)
            ' The city gets the same blank-to-NULL test, with a 15-character cut. An 18-character
            ' city keeps its first 15 characters.
            If NF_Template.tbTRSCity.Text IsNot Nothing AndAlso Len(Trim(NF_Template.tbTRSCity.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rscity", Mid(Trim(NF_Template.tbTRSCity.Text), 1, 15)) Else olecmd1.Parameters.AddWithValue("rscity", DBNull.Value)
            ' State, zip, phone and DSN follow the same blank-to-NULL rule but keep their full
            ' trimmed text, with no length cut.
            If NF_Template.coTRSState.Text IsNot Nothing AndAlso Len(Trim(NF_Template.coTRSState.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rsstate", Trim(NF_Template.coTRSState.Text)) Else olecmd1.Parameters.AddWithValue("rsstate", DBNull.Value)
            If NF_Template.mbTRSZipCd.Text IsNot Nothing AndAlso Len(Trim(NF_Template.mbTRSZipCd.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rszipcd", Trim(NF_Template.mbTRSZipCd.Text)) Else olecmd1.Parameters.AddWithValue("rszipcd", DBNull.Value)
            If NF_Template.mbTRSPhone.Text IsNot Nothing AndAlso Len(Trim(NF_Template.mbTRSPhone.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rsphone", Trim(NF_Template.mbTRSPhone.Text)) Else olecmd1.Parameters.AddWithValue("rsphone", DBNull.Value)
            If NF_Template.mbTRSDSN.Text IsNot Nothing AndAlso Len(Trim(NF_Template.mbTRSDSN.Text)) > 0 Then olecmd1.Parameters.AddWithValue("rsdsn", Trim(NF_Template.mbTRSDSN.Text)) Else olecmd1.Parameters.AddWithValue("rsdsn", DBNull.Value)

            ' SeniorRater is trimmed but not cut. Unlike the address fields, an empty box is
            ' stored as an empty string, not NULL.
            olecmd1.Parameters.AddWithValue("SeniorRater", Trim(NF_Template.tbTSeniorRater.Text))

            ' StatementYes and StatementNo are written independently, so both can be -1.
            If NF_Template.cbTStatementYes.Checked = True Then olecmd1.Parameters.AddWithValue("StatementYes", -1) Else olecmd1.Parameters.AddWithValue("StatementYes", 0)
            ' StatementNo is tested on its own and does not depend on StatementYes.
            ' LoadTemplateForm also loads the two boxes separately, so both can come back checked.
            If NF_Template.cbTStatementNo.Checked = True Then olecmd1.Parameters.AddWithValue("StatementNo", -1) Else olecmd1.Parameters.AddWithValue("StatementNo", 0)

            ' RSInfo and the five Summary texts are trimmed with no length cut. Each empty box is
            ' stored as an empty string.
            olecmd1.Parameters.AddWithValue("RSInfo", Trim(NF_Template.tbTRSInfo.Text))
            olecmd1.Parameters.AddWithValue("SummarySP", Trim(NF_Template.tbTSummarySP.Text))
            olecmd1.Parameters.AddWithValue("SummaryProg", Trim(NF_Template.tbTSummaryProg.Text))
            olecmd1.Parameters.AddWithValue("SummaryProm", Trim(NF_Template.tbTSummaryProm.Text))
            olecmd1.Parameters.AddWithValue("SummaryMP", Trim(NF_Template.tbTSummaryMP.Text))
            olecmd1.Parameters.AddWithValue("SummaryEP", Trim(NF_Template.tbTSummaryEP.Text))

            ' AutoSummary supplies the 72nd and last value, matching the final column in the list.
            If NF_Template.cbTAutoSummary.Checked = True Then olecmd1.Parameters.AddWithValue("AutoSummary", -1) Else olecmd1.Parameters.AddWithValue("AutoSummary", 0)

            ' If this throws, the next line is not reached and ScreenAction stays "Create", so the
            ' next save attempts the insert again.
            olecmd1.ExecuteNonQuery()
            ' ScreenAction changes only after ExecuteNonQuery returns without an exception.
            My.Settings.ScreenAction = "Update"
            Finally
            ' Close and Dispose run whether the insert succeeded or threw, so the database file is
            ' not left held by this routine.
            olecn.Close()
            olecn.Dispose()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the Folders row whose FolderID is the number in NF_Main.tbFolderSelection. It does
    ''' not check ScreenAction. Parent is not in the SET list, so the row keeps its Parent.
    ''' </summary>
    Public Sub UpdateTemplate()
        ' Only an empty or unset DBPath stops the update. The routine runs under any ScreenAction,
        ' including "Create", and never changes ScreenAction itself.
        If Len(My.Settings.DBPath) > 0 Then
            Dim olecnstr1 As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(olecnstr1)

            ' As in InsertTemplate, a new connection is built for this one command and released in
            ' the Finally.
            Dim olecn As New OleDbConnection(olecnstr1.ConnectionString)
            ' Open is outside the Try. If it throws, nothing is written and the exception goes
            ' straight to the caller.
            olecn.Open()
            Try
            ' Binding is positional here too. The 71 SET values are added first, in this order,
            ' and FolderID is added last for the WHERE placeholder.
            Dim olecmd1 As New OleDbCommand("UPDATE Folders SET FolderName=?, FullName=?, Rate=?, Desig=?, SSN=?, Active=?, TAR=?, Inactive=?, ATADSW=?, UIC=?, ShipStation=?, PromotionStatus=?, DateReported=?, Periodic=?, DetInd=?, Frocking=?, Special=?, FromDate=?, ToDate=?, NOB=?, Regular=?, Concurrent=?, OpsCdr=?, PhysicalReadiness=?, BilletSubcat=?, ReportingSenior=?,  RSGrade=?, RSDesig=?, RSTitle=?, RSUIC=?, RSSSN=?, Achievements=?, PrimaryDuty=?, Duties=?, DateCounseled=?, Counseler=?, PROF=?, QUAL=?, EO=?, MIL=?, PA=?, TEAM=?, LEAD=?, MIS=?, TAC=?, RecommendA=?, RecommendB=?, Rater=?, Comments=?, Qualifications=?, PromotionRecom=?, RetentionYes=?, RetentionNo=?, RSAddress=?, rsaddress1=?, rsaddress2=?, rscity=?, rsstate=?, rszipcd=?, rsphone=?, rsdsn=?, SeniorRater=?, StatementYes=?, StatementNo=?, RSInfo=?, SummarySP=?, SummaryProg=?, SummaryProm=?, SummaryMP=?, SummaryEP=?, AutoSummary=? WHERE FolderID = ? ", olecn)
            ' Positions 1 to 71 are the SET values and position 72 is FolderID. Every branch below
            ' adds exactly one value, so the count holds whichever boxes are checked.
            olecmd1.Parameters.Clear()

            ' This uses the same 50-character cut as InsertTemplate, so a name is stored the same
            ' way by either path.
            olecmd1.Parameters.AddWithValue("FolderName", Left(Trim(NF_Template.tbTFolderName.Text), 50))
            ' FullName follows FolderName directly here because Parent has no SET entry. Adding a
            ' Parent value at this point would push every later value one column along.
            olecmd1.Parameters.AddWithValue("FullName", Trim(NF_Template.tbTName.Text))
            olecmd1.Parameters.AddWithValue("Rate", Trim(NF_Template.tbTRate.Text))
            olecmd1.Parameters.AddWithValue("Desig", Trim(NF_Template.tbTDesig.Text))

            ' This follows the same 9-character rule as InsertTemplate; any other length writes
            ' NULL.
            Dim HasSocSecNmb As String = FillSocSecNmb(NF_Template.tbTSocSecNm.Text, 9, False)
            ' The SSN test is the same as in InsertTemplate. Here a failing entry overwrites any
            ' number the row already held with NULL.
            If Len(HasSocSecNmb) = 9 Then
                olecmd1.Parameters.AddWithValue("SSN", HasSocSecNmb)
            Else
                olecmd1.Parameters.AddWithValue("SSN", DBNull.Value)
            End If

            ' The -1/0 mapping for the Yes/No columns is the same as in InsertTemplate, so a flag
            ' saved by either path loads back the same way.
            If NF_Template.cbTActive.Checked = True Then olecmd1.Parameters.AddWithValue("Active", -1) Else olecmd1.Parameters.AddWithValue("Active", 0)
            If NF_Template.cbTTAR.Checked = True Then olecmd1.Parameters.AddWithValue("TAR", -1) Else olecmd1.Parameters.AddWithValue("TAR", 0)
            If NF_Template.cbTInactive.Checked = True Then olecmd1.Parameters.AddWithValue("Inactive", -1) Else olecmd1.Parameters.AddWithValue("Inactive", 0)
            If NF_Template.cbTATADSW.Checked = True Then olecmd1.Parameters.AddWithValue("ATADSW", -1) Else olecmd1.Parameters.AddWithValue("ATADSW", 0)

            olecmd1.Parameters.AddWithValue("UIC", Trim(NF_Template.tbTUIC.Text))
            olecmd1.Parameters.AddWithValue("ShipStation", Trim(NF_Template.tbTShipStation.Text))
            olecmd1.Parameters.AddWithValue("PromotionStatus", Trim(NF_Template.coTPromotionStatus.Text))

            ' A picker whose CustomFormat is blank writes NULL here. That clears a date the row
            ' held before, and does not just leave it unchanged.
            If Trim(NF_Template.dteTDateReported.CustomFormat) = Nothing Then
                olecmd1.Parameters.AddWithValue("DateReported", DBNull.Value)
            Else
                olecmd1.Parameters.AddWithValue("DateReported", NF_Template.dteTDateReported.Value)
            End If
            If NF_Template.cbTPeriodic.Checked = True Then olecmd1.Parameters.AddWithValue("Periodic", -1) Else olecmd1.Parameters.AddWithValue("Periodic", 0)
            If NF_Template.cbTDetInd.Checked = True Then olecmd1.Parameters.AddWithValue("DetInd", -1) Else olecmd1.Parameters.AddWithValue("DetInd", 0)
            If NF_Template.cbTFrocking.Checked = True Then olecmd1.Parameters.AddWithValue("Frocking", -1) Else olecmd1.Parameters.AddWithValue("Frocking", 0)
            If NF_Template.cbTSpecial.Checked = True Then olecmd1.Parameters.AddWithValue("Special", -1) Else olecmd1.Parameters.AddWithValue("Special", 0)
            If Trim(NF_Template.dteTFromDate.CustomFormat) = Nothing Then
                olecmd1.Parameters.AddWithValue("FromDate", DBNull.Value)
            Else
                olecmd1.Parameters.AddWithValue("FromDate", NF_Template.dteTFromDate.Value)
            End If
            If Trim(NF_Template.dteTToDate.CustomFormat) = Nothing Then
                olecmd1.Parameters.AddWithValue("ToDate", DBNull.Value)
            Else
                olecmd1.Parameters.AddWithValue("ToDate", NF_Template.dteTToDate.Value)
            End If

            ' NOB, Regular, Concurrent and OpsCdr are written independently, the same as in
            ' InsertTemplate.
            If NF_Template.cbTNOB.Checked = True Then olecmd1.Parameters.AddWithValue("NOB", -1) Else olecmd1.Parameters.AddWithValue("NOB", 0)
            If NF_Template.cbTRegular.Checked = True Then olecmd1.Parameters.AddWithValue("Regular", -1) Else olecmd1.Parameters.AddWithValue("Regular", 0)
            If NF_Template.cbTConcurrent.Checked = True Then olecmd1.Parameters.AddWithValue("Concurrent", -1) Else olecmd1.Parameters.AddWithValue("Concurrent", 0)
            If NF_Template.cbTOpsCdr.Checked = True Then olecmd1.Parameters.AddWithValue("OpsCdr", -1) Else olecmd1.Parameters.AddWithValue("OpsCdr", 0)

            olecmd1.Parameters.AddWithValue("PhysicalReadiness", Trim(NF_Template.tbTPhysicalReadiness.Text))
            ' BilletSubcat is saved untrimmed here as well, so both save paths store the same text
            ' for the same entry.
            olecmd1.Parameters.AddWithValue("BilletSubcat", NF_Template.coTBilletSubcat.Text)
            olecmd1.Parameters.AddWithValue("ReportingSenior", Trim(NF_Template.tbTReportingSenior.Text))
            olecmd1.Parameters.AddWithValue("RSGrade", Trim(NF_Template.tbTRSGrade.Text))
            olecmd1.Parameters.AddWithValue("RSDesig", Trim(NF_Template.tbTRSDesig.Text))
            olecmd1.Parameters.AddWithValue("RSTitle", Trim(NF_Template.tbTRSTitle.Text))
            olecmd1.Parameters.AddWithValue("RSUIC", Trim(NF_Template.tbTRSUIC.Text))

            ' The reporting senior's number uses the same FillSocSecNmb call and the same
            ' 9-character test as in InsertTemplate.
            Dim HasSocSecNmb1 As String = FillSocSecNmb(NF_Template.tbTRSocSecNm.Text, 9, False)
            If Len(HasSocSecNmb1) = 9 Then
                olecmd1.Parameters.AddWithValue("RSSSN", HasSocSecNmb1)
            Else
                olecmd1.Parameters.AddWithValue("RSSSN", DBNull.Value)
            End If

            ' Achievements is untrimmed on this path too, so leading spaces and line breaks
            ' survive an update.
            olecmd1.Parameters.AddWithValue("Achievements", NF_Template.tbTAchievements.Text)
            olecmd1.Parameters.AddWithValue("PrimaryDuty", Trim(NF_Template.tbTPrimaryDuty.Text))
            olecmd1.Parameters.AddWithValue("Duties", Trim(NF_Template.tbTDuties.Text))
            ' DateCounseled and Counseler get the same 8- and 20-character cuts as in
            ' InsertTemplate.
            olecmd1.Parameters.AddWithValue("DateCounseled", Left(Trim(NF_Template.coTDateCounseled.Text), 8))
            olecmd1.Parameters.AddWithValue("Counseler", Left(Trim(NF_Template.tbTCounseler.Text), 20))

            ' The trait codes and the first-checked-wins order match InsertTemplate, so a row
            ' saved by either path loads the same boxes.
            If NF_Template.cbTPROFNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 0)
            ElseIf NF_Template.cbTPROF1.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 1)
            ElseIf NF_Template.cbTPROF2.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 2)
            ElseIf NF_Template.cbTPROF3.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 3)
            ElseIf NF_Template.cbTPROF4.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 4)
            ElseIf NF_Template.cbTPROF5.Checked = True Then
                olecmd1.Parameters.AddWithValue("PROF", 5)
            Else
                olecmd1.Parameters.AddWithValue("PROF", DBNull.Value)
            End If

            If NF_Template.cbTQUALNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 0)
            ElseIf NF_Template.cbTQUAL1.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 1)
            ElseIf NF_Template.cbTQual2.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 2)
            ElseIf NF_Template.cbTQual3.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 3)
            ElseIf NF_Template.cbTQual4.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 4)
            ElseIf NF_Template.cbTQual5.Checked = True Then
                olecmd1.Parameters.AddWithValue("QUAL", 5)
            Else
                olecmd1.Parameters.AddWithValue("QUAL", DBNull.Value)
            End If

            If NF_Template.cbTEONOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 0)
            ElseIf NF_Template.cbTEO1.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 1)
            ElseIf NF_Template.cbTEO2.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 2)
            ElseIf NF_Template.cbTEO3.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 3)
            ElseIf NF_Template.cbTEO4.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 4)
            ElseIf NF_Template.cbTEO5.Checked = True Then
                olecmd1.Parameters.AddWithValue("EO", 5)
            Else
                olecmd1.Parameters.AddWithValue("EO", DBNull.Value)
            End If

            If NF_Template.cbTMILNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 0)
            ElseIf NF_Template.cbTMIL1.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 1)
            ElseIf NF_Template.cbTMIL2.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 2)
            ElseIf NF_Template.cbTMIL3.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 3)
            ElseIf NF_Template.cbTMIL4.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 4)
            ElseIf NF_Template.cbTMIL5.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIL", 5)
            Else
                olecmd1.Parameters.AddWithValue("MIL", DBNull.Value)
            End If

            If NF_Template.cbTPANOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 0)
            ElseIf NF_Template.cbTPA1.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 1)
            ElseIf NF_Template.cbTPA2.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 2)
            ElseIf NF_Template.cbTPA3.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 3)
            ElseIf NF_Template.cbTPA4.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 4)
            ElseIf NF_Template.cbTPA5.Checked = True Then
                olecmd1.Parameters.AddWithValue("PA", 5)
            Else
                olecmd1.Parameters.AddWithValue("PA", DBNull.Value)
            End If

            If NF_Template.cbTTeamNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 0)
            ElseIf NF_Template.cbTTeam1.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 1)
            ElseIf NF_Template.cbTTeam2.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 2)
            ElseIf NF_Template.cbTTeam3.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 3)
            ElseIf NF_Template.cbTTeam4.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 4)
            ElseIf NF_Template.cbTTeam5.Checked = True Then
                olecmd1.Parameters.AddWithValue("TEAM", 5)
            Else
                olecmd1.Parameters.AddWithValue("TEAM", DBNull.Value)
            End If

            If NF_Template.cbTLeadNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 0)
            ElseIf NF_Template.cbTLead1.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 1)
            ElseIf NF_Template.cbTLead2.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 2)
            ElseIf NF_Template.cbTLead3.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 3)
            ElseIf NF_Template.cbTLead4.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 4)
            ElseIf NF_Template.cbTLead5.Checked = True Then
                olecmd1.Parameters.AddWithValue("LEAD", 5)
            Else
                olecmd1.Parameters.AddWithValue("LEAD", DBNull.Value)
            End If

            If NF_Template.cbTMISNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 0)
            ElseIf NF_Template.cbTMIS1.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 1)
            ElseIf NF_Template.cbTMIS2.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 2)
            ElseIf NF_Template.cbTMIS3.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 3)
            ElseIf NF_Template.cbTMIS4.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 4)
            ElseIf NF_Template.cbTMIS5.Checked = True Then
                olecmd1.Parameters.AddWithValue("MIS", 5)
            Else
                olecmd1.Parameters.AddWithValue("MIS", DBNull.Value)
            End If

            If NF_Template.cbTTACNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 0)
            ElseIf NF_Template.cbTTAC1.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 1)
            ElseIf NF_Template.cbTTAC2.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 2)
            ElseIf NF_Template.cbTTAC3.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 3)
            ElseIf NF_Template.cbTTAC4.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 4)
            ElseIf NF_Template.cbTTAC5.Checked = True Then
                olecmd1.Parameters.AddWithValue("TAC", 5)
            Else
                olecmd1.Parameters.AddWithValue("TAC", DBNull.Value)
            End If

            ' RecommendA and RecommendB keep their first 20 trimmed characters, as in
            ' InsertTemplate.
            olecmd1.Parameters.AddWithValue("RecommendA", Mid(Trim(NF_Template.tbTRecommendA.Text), 1, 20))
            olecmd1.Parameters.AddWithValue("RecommendB", Mid(Trim(NF_Template.tbTRecommendB.Text), 1, 20))
            olecmd1.Parameters.AddWithValue("Rater", Trim(NF_Template.tbTRater.Text))
            olecmd1.Parameters.AddWithValue("Comments", NF_Template.tbTComments.Text)
            olecmd1.Parameters.AddWithValue("Qualifications", NF_Template.tbTQualifications.Text)

            ' The promotion codes 0 to 5 and the NULL for no box match InsertTemplate. Example:
            ' only cbTPromRecMP checked writes 4.
            If NF_Template.cbTPromRecNOB.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 0)
            ElseIf NF_Template.cbTPromRecSP.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 1)
            ElseIf NF_Template.cbTPromRecProg.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 2)
            ElseIf NF_Template.cbTPromRecProm.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 3)
            ElseIf NF_Template.cbTPromRecMP.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 4)
            ElseIf NF_Template.cbTPromRecEP.Checked = True Then
                olecmd1.Parameters.AddWithValue("PromotionRecom", 5)
            Else
                olecmd1.Parameters.AddWithValue("PromotionRecom", DBNull.Value)
            End If

            ' Here both retention boxes are written as they stand, so both columns can be -1 after
            ' an update.
            If NF_Template.cbTRetentionYes.Checked = True Then olecmd1.Parameters.AddWithValue("RetentionYes", -1) Else olecmd1.Parameters.AddWithValue("RetentionYes", 0)
            If NF_Template.cbTRetentionNo.Checked = True Then olecmd1.Parameters.AddWithValue("RetentionNo", -1) Else olecmd1.Parameters.AddWithValue("RetentionNo", 0)

            ' Blank address fields are written here as empty strings, not NULL. Trimming and the
            ' 30, 30 and 15 cuts match InsertTemplate.
            olecmd1.Parameters.AddWithValue("RSAddress", Trim(NF_Template.tbTRSAddress.Text))
            ' Because blank fields are written as empty strings on this path, a row that
            ' InsertTemplate saved with NULL address fields holds empty strings after an update.
            ' LoadTemplateForm treats both the same.
            olecmd1.Parameters.AddWithValue("rsaddress1", Mid(Trim(NF_Template.tbTRSAddress1.Text), 1, 30))
            olecmd1.Parameters.AddWithValue("rsaddress2", Mid(Trim(NF_Template.tbTRSAddress2.Text), 1, 30))
            olecmd1.Parameters.AddWithValue("rscity", Mid(Trim(NF_Template.tbTRSCity.Text), 1, 15))
            olecmd1.Parameters.AddWithValue("rsstate", Trim(NF_Template.coTRSState.Text))
            olecmd1.Parameters.AddWithValue("rszipcd", Trim(NF_Template.mbTRSZipCd.Text))
            olecmd1.Parameters.AddWithValue("rsphone", Trim(NF_Template.mbTRSPhone.Text))
            olecmd1.Parameters.AddWithValue("rsdsn", Trim(NF_Template.mbTRSDSN.Text))

            ' SeniorRater is trimmed only, as in InsertTemplate.
            olecmd1.Parameters.AddWithValue("SeniorRater", Trim(NF_Template.tbTSeniorRater.Text))

            ' StatementYes and StatementNo are written independently, so both can be -1 after an
            ' update as well.
            If NF_Template.cbTStatementYes.Checked = True Then olecmd1.Parameters.AddWithValue("StatementYes", -1) Else olecmd1.Parameters.AddWithValue("StatementYes", 0)
            If NF_Template.cbTStatementNo.Checked = True Then olecmd1.Parameters.AddWithValue("StatementNo", -1) Else olecmd1.Parameters.AddWithValue("StatementNo", 0)

            ' RSInfo and the Summary texts are trimmed, with no length cut.
            olecmd1.Parameters.AddWithValue("RSInfo", Trim(NF_Template.tbTRSInfo.Text))
            olecmd1.Parameters.AddWithValue("SummarySP", Trim(NF_Template.tbTSummarySP.Text))
            olecmd1.Parameters.AddWithValue("SummaryProg", Trim(NF_Template.tbTSummaryProg.Text))
            olecmd1.Parameters.AddWithValue("SummaryProm", Trim(NF_Template.tbTSummaryProm.Text))
            olecmd1.Parameters.AddWithValue("SummaryMP", Trim(NF_Template.tbTSummaryMP.Text))
            olecmd1.Parameters.AddWithValue("SummaryEP", Trim(NF_Template.tbTSummaryEP.Text))

            ' AutoSummary is the 71st value and the last SET column. FolderID has to follow it.
            If NF_Template.cbTAutoSummary.Checked = True Then olecmd1.Parameters.AddWithValue("AutoSummary", -1) Else olecmd1.Parameters.AddWithValue("AutoSummary", 0)

            ' This must stay the last parameter, to match the final ? in the WHERE clause. A
            ' selection text that is not a whole number makes CType throw here, before the command
            ' runs. A FolderID that matches no row changes nothing and raises no error.
            olecmd1.Parameters.AddWithValue("FolderID", CType(NF_Main.tbFolderSelection.Text, Integer))

            ' The number of rows affected that ExecuteNonQuery returns is not used, so the caller
            ' cannot tell whether a row was actually changed.
            olecmd1.ExecuteNonQuery()
            Finally
            ' The Finally releases the connection after both success and failure. The exception,
            ' if any, still reaches the caller.
            olecn.Close()
            olecn.Dispose()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills NF_Template from the Folders row with the given FolderID. Text fields, dates and trait
    ''' groups are set only when the column is not NULL; otherwise those controls keep whatever the
    ''' form already showed.
    ''' </summary>
    Public Sub LoadTemplateForm(folderID As String)
        ' When DBPath is empty, the form is not touched and ScreenAction is not changed, because
        ' the assignment after End Try is inside this If.
        If Len(My.Settings.DBPath) > 0 Then
            Dim olecnstr1 As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(olecnstr1)
            ' A new connection is built for this single query and released in the Finally.
            Dim olecn As New OleDbConnection(olecnstr1.ConnectionString)
            ' Open is outside the Try. If it fails, no control changes and ScreenAction keeps its
            ' previous value.
            olecn.Open()
            ' The reader starts as Nothing so that the Finally can tell whether ExecuteReader ever
            ' returned one. The Finally closes it only when one exists.
            Dim olecdr3 As OleDbDataReader = Nothing
            Try
            ' The query returns every column of the matching row. Each value below is fetched by
            ' column name, so the order of columns in the table does not matter to this code.
            Dim olecmd1 As New OleDbCommand("Select * from Folders where FolderID = ? ", olecn)
            olecmd1.Parameters.Clear()
            ' folderID is trimmed and converted to Integer. Text that is not a whole number throws
            ' before the query runs.
            olecmd1.Parameters.AddWithValue("FolderID", CType(Trim(folderID), Integer))

            ' If ExecuteReader throws, for example because the table or a column is missing, the
            ' Finally sees olecdr3 as Nothing and closes only the connection.
            olecdr3 = olecmd1.ExecuteReader
            ' When no row matches, no control is changed.
            If olecdr3.HasRows Then
                ' Read is called once. If several rows shared this FolderID, only the first would
                ' be shown.
                olecdr3.Read()
                ' Column names here differ in case from the names in the SQL statements. The
                ' reader's name lookup falls back to a case-insensitive match, so "foldername"
                ' finds FolderName.
                If Not IsDBNull(olecdr3.Item("foldername")) Then
                    NF_Template.tbTFolderName.Text = CType(olecdr3.Item("foldername"), String)
                End If
                If Not IsDBNull(olecdr3.Item("FullName")) Then
                    NF_Template.tbTName.Text = CType(olecdr3.Item("FullName"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rate")) Then
                    NF_Template.tbTRate.Text = CType(olecdr3.Item("rate"), String)
                End If
                If Not IsDBNull(olecdr3.Item("desig")) Then
                    ' The test uses "desig" and the read uses "Desig". Both resolve to the same
                    ' column.
                    NF_Template.tbTDesig.Text = CType(olecdr3.Item("Desig"), String)
                End If
                If Not IsDBNull(olecdr3.Item("SSN")) Then
                    ' The stored number is put into the text box as it is, with no call to
                    ' FillSocSecNmb on the way back.
                    NF_Template.tbTSocSecNm.Text = CType(olecdr3.Item("SSN"), String)
                End If
                ' Yes/No columns are converted to Boolean with no DBNull check, so a NULL in any
                ' of them throws InvalidCastException. InsertTemplate and UpdateTemplate always
                ' write -1 or 0 to these columns.
                If CType(olecdr3.Item("active"), Boolean) Then
                    ' Each Yes/No box is set in both branches, so unlike the text fields these
                    ' boxes always show the loaded row and never the earlier state of the form.
                    NF_Template.cbTActive.Checked = True
                Else
                    NF_Template.cbTActive.Checked = False
                End If

                If CType(olecdr3.Item("tar"), Boolean) Then
                    NF_Template.cbTTAR.Checked = True
                Else
                    NF_Template.cbTTAR.Checked = False
                End If
                If CType(olecdr3.Item("inactive"), Boolean) Then
                    NF_Template.cbTInactive.Checked = True
                Else
                    NF_Template.cbTInactive.Checked = False
                End If
                If CType(olecdr3.Item("atadsw"), Boolean) Then
                    NF_Template.cbTATADSW.Checked = True
                Else
                    NF_Template.cbTATADSW.Checked = False
                End If
                If Not IsDBNull(olecdr3.Item("uic")) Then
                    NF_Template.tbTUIC.Text = CType(olecdr3.Item("UIC"), String)
                End If
                If Not IsDBNull(olecdr3.Item("shipstation")) Then
                    NF_Template.tbTShipStation.Text = CType(olecdr3.Item("shipstation"), String)
                End If
                If Not IsDBNull(olecdr3.Item("promotionstatus")) Then
                    ' PromotionStatus is placed into the combo box's Text, so a stored string that
                    ' is not among the list items can still show there.
                    NF_Template.coTPromotionStatus.Text = CType(olecdr3.Item("promotionstatus"), String)
                End If
                ' When the column is NULL, neither CustomFormat nor Value is touched. A date the
                ' form showed before therefore stays visible and marked as set, and the next save
                ' writes that earlier date.
                If Not IsDBNull(olecdr3.Item("datereported")) Then
                    ' A non-empty CustomFormat marks the picker as holding a date, and the save
                    ' routines test for that before writing Value. With "yyMMMdd", 5 March 2024
                    ' shows as 24Mar05 under an English culture.
                    NF_Template.dteTDateReported.CustomFormat = "yyMMMdd"
                    ' The DateTimePicker throws when Value is set outside its MinDate to MaxDate
                    ' range. A stored date outside that range stops the load here, after the
                    ' earlier controls have already been filled.
                    NF_Template.dteTDateReported.Value = CType(olecdr3.Item("datereported"), Date)
                End If
                If CType(olecdr3.Item("periodic"), Boolean) Then
                    NF_Template.cbTPeriodic.Checked = True
                Else
                    NF_Template.cbTPeriodic.Checked = False
                End If
                If CType(olecdr3.Item("detind"), Boolean) Then
                    NF_Template.cbTDetInd.Checked = True
                Else
                    NF_Template.cbTDetInd.Checked = False
                End If
                If CType(olecdr3.Item("frocking"), Boolean) Then
                    NF_Template.cbTFrocking.Checked = True
                Else
                    NF_Template.cbTFrocking.Checked = False
                End If
                If CType(olecdr3.Item("special"), Boolean) Then
                    NF_Template.cbTSpecial.Checked = True
                Else
                    NF_Template.cbTSpecial.Checked = False
                End If
                If Not IsDBNull(olecdr3.Item("fromdate")) Then
                    NF_Template.dteTFromDate.CustomFormat = "yyMMMdd"
                    ' FromDate and ToDate follow the same pattern as DateReported. A NULL leaves
                    ' that picker's earlier CustomFormat and Value in place.
                    NF_Template.dteTFromDate.Value = CType(olecdr3.Item("fromdate"), Date)
                End If
                If Not IsDBNull(olecdr3.Item("todate")) Then
                    NF_Template.dteTToDate.CustomFormat = "yyMMMdd"
                    NF_Template.dteTToDate.Value = CType(olecdr3.Item("todate"), Date)
                End If
                ' The NOB flag box is set both ways from the column, like the other Yes/No boxes.
                If CType(olecdr3.Item("nob"), Boolean) Then
                    NF_Template.cbTNOB.Checked = True
                Else
                    NF_Template.cbTNOB.Checked = False
                End If
                If CType(olecdr3.Item("regular"), Boolean) Then
                    NF_Template.cbTRegular.Checked = True
                Else
                    NF_Template.cbTRegular.Checked = False
                End If
                If CType(olecdr3.Item("concurrent"), Boolean) Then
                    NF_Template.cbTConcurrent.Checked = True
                Else
                    NF_Template.cbTConcurrent.Checked = False
                End If
                If CType(olecdr3.Item("opscdr"), Boolean) Then
                    NF_Template.cbTOpsCdr.Checked = True
                Else
                    NF_Template.cbTOpsCdr.Checked = False
                End If
                If Not IsDBNull(olecdr3.Item("physicalreadiness")) Then
                    ' PhysicalReadiness is loaded as stored. The save paths trimmed it, so it
                    ' comes back without surrounding spaces.
                    NF_Template.tbTPhysicalReadiness.Text = CType(olecdr3.Item("physicalreadiness"), String)
                End If
                If Not IsDBNull(olecdr3.Item("billetsubcat")) Then
                    ' BilletSubcat was saved untrimmed, so any spaces it held reach the combo box
                    ' unchanged.
                    NF_Template.coTBilletSubcat.Text = CType(olecdr3.Item("billetsubcat"), String)
                End If
                If Not IsDBNull(olecdr3.Item("reportingsenior")) Then
                    NF_Template.tbTReportingSenior.Text = CType(olecdr3.Item("reportingsenior"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsgrade")) Then
                    NF_Template.tbTRSGrade.Text = CType(olecdr3.Item("rsgrade"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsdesig")) Then
                    NF_Template.tbTRSDesig.Text = CType(olecdr3.Item("rsdesig"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rstitle")) Then
                    NF_Template.tbTRSTitle.Text = CType(olecdr3.Item("rstitle"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsuic")) Then
                    NF_Template.tbTRSUIC.Text = CType(olecdr3.Item("rsuic"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsssn")) Then
                    ' The reporting senior's number is loaded as stored, in the same way as SSN.
                    NF_Template.tbTRSocSecNm.Text = CType(olecdr3.Item("rsssn"), String)
                End If
                If Not IsDBNull(olecdr3.Item("achievements")) Then
                    NF_Template.tbTAchievements.Text = CType(olecdr3.Item("achievements"), String)
                End If
                If Not IsDBNull(olecdr3.Item("primaryduty")) Then
                    NF_Template.tbTPrimaryDuty.Text = CType(olecdr3.Item("primaryduty"), String)
                End If
                If Not IsDBNull(olecdr3.Item("duties")) Then
                    ' Duties is the only text field trimmed when it is read back.
                    NF_Template.tbTDuties.Text = Trim(CType(olecdr3.Item("duties"), String))
                End If
                If Not IsDBNull(olecdr3.Item("datecounseled")) Then
                    ' DateCounseled is stored as text of at most 8 characters and shown as text in
                    ' the combo box. It is never parsed as a date.
                    NF_Template.coTDateCounseled.Text = CType(olecdr3.Item("datecounseled"), String)
                End If
                If Not IsDBNull(olecdr3.Item("counseler")) Then
                    ' Counseler comes back as stored, at most 20 characters after the save-time
                    ' cut.
                    NF_Template.tbTCounseler.Text = CType(olecdr3.Item("counseler"), String)
                End If

                ' Only the box for the stored code is checked, and the other boxes in the group
                ' are not cleared here. A value outside 0 to 5 checks nothing. The trait groups
                ' below work the same way.
                If Not IsDBNull(olecdr3.Item("prof")) Then
                    ' The stored number is converted to Integer before the Select, so the cases
                    ' compare numbers. A code of 3 checks only cbTPROF3.
                    Select Case CType(olecdr3.Item("prof"), Integer)
                        Case 0
                            NF_Template.cbTPROFNOB.Checked = True
                        Case 1
                            NF_Template.cbTPROF1.Checked = True
                        Case 2
                            NF_Template.cbTPROF2.Checked = True
                        Case 3
                            NF_Template.cbTPROF3.Checked = True
                        Case 4
                            NF_Template.cbTPROF4.Checked = True
                        Case 5
                            NF_Template.cbTPROF5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("qual")) Then
                    Select Case CType(olecdr3.Item("qual"), Integer)
                        Case 0
                            NF_Template.cbTQUALNOB.Checked = True
                        Case 1
                            NF_Template.cbTQUAL1.Checked = True
                        Case 2
                            NF_Template.cbTQual2.Checked = True
                        Case 3
                            NF_Template.cbTQual3.Checked = True
                        Case 4
                            NF_Template.cbTQual4.Checked = True
                        Case 5
                            NF_Template.cbTQual5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("eo")) Then
                    Select Case CType(olecdr3.Item("eo"), Integer)
                        Case 0
                            NF_Template.cbTEONOB.Checked = True
                        Case 1
                            NF_Template.cbTEO1.Checked = True
                        Case 2
                            NF_Template.cbTEO2.Checked = True
                        Case 3
                            NF_Template.cbTEO3.Checked = True
                        Case 4
                            NF_Template.cbTEO4.Checked = True
                        Case 5
                            NF_Template.cbTEO5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("mil")) Then
                    Select Case CType(olecdr3.Item("mil"), Integer)
                        Case 0
                            NF_Template.cbTMILNOB.Checked = True
                        Case 1
                            NF_Template.cbTMIL1.Checked = True
                        Case 2
                            NF_Template.cbTMIL2.Checked = True
                        Case 3
                            NF_Template.cbTMIL3.Checked = True
                        Case 4
                            NF_Template.cbTMIL4.Checked = True
                        Case 5
                            NF_Template.cbTMIL5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("pa")) Then
                    Select Case CType(olecdr3.Item("pa"), Integer)
                        Case 0
                            NF_Template.cbTPANOB.Checked = True
                        Case 1
                            NF_Template.cbTPA1.Checked = True
                        Case 2
                            NF_Template.cbTPA2.Checked = True
                        Case 3
                            NF_Template.cbTPA3.Checked = True
                        Case 4
                            NF_Template.cbTPA4.Checked = True
                        Case 5
                            NF_Template.cbTPA5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("team")) Then
                    Select Case CType(olecdr3.Item("team"), Integer)
                        Case 0
                            NF_Template.cbTTeamNOB.Checked = True
                        Case 1
                            NF_Template.cbTTeam1.Checked = True
                        Case 2
                            NF_Template.cbTTeam2.Checked = True
                        Case 3
                            NF_Template.cbTTeam3.Checked = True
                        Case 4
                            NF_Template.cbTTeam4.Checked = True
                        Case 5
                            NF_Template.cbTTeam5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("lead")) Then
                    Select Case CType(olecdr3.Item("lead"), Integer)
                        Case 0
                            NF_Template.cbTLeadNOB.Checked = True
                        Case 1
                            NF_Template.cbTLead1.Checked = True
                        Case 2
                            NF_Template.cbTLead2.Checked = True
                        Case 3
                            NF_Template.cbTLead3.Checked = True
                        Case 4
                            NF_Template.cbTLead4.Checked = True
                        Case 5
                            NF_Template.cbTLead5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("mis")) Then
                    Select Case CType(olecdr3.Item("mis"), Integer)
                        Case 0
                            NF_Template.cbTMISNOB.Checked = True
                        Case 1
                            NF_Template.cbTMIS1.Checked = True
                        Case 2
                            NF_Template.cbTMIS2.Checked = True
                        Case 3
                            NF_Template.cbTMIS3.Checked = True
                        Case 4
                            NF_Template.cbTMIS4.Checked = True
                        Case 5
                            NF_Template.cbTMIS5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("tac")) Then
                    Select Case CType(olecdr3.Item("tac"), Integer)
                        Case 0
                            NF_Template.cbTTACNOB.Checked = True
                        Case 1
                            NF_Template.cbTTAC1.Checked = True
                        Case 2
                            NF_Template.cbTTAC2.Checked = True
                        Case 3
                            NF_Template.cbTTAC3.Checked = True
                        Case 4
                            NF_Template.cbTTAC4.Checked = True
                        Case 5
                            NF_Template.cbTTAC5.Checked = True
                    End Select
                End If

                If Not IsDBNull(olecdr3.Item("recommenda")) Then
                    ' RecommendA and RecommendB come back as stored, each at most 20 characters
                    ' after the save-time cut.
                    NF_Template.tbTRecommendA.Text = CType(olecdr3.Item("recommenda"), String)
                End If
                If Not IsDBNull(olecdr3.Item("recommendb")) Then
                    NF_Template.tbTRecommendB.Text = CType(olecdr3.Item("recommendb"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rater")) Then
                    NF_Template.tbTRater.Text = CType(olecdr3.Item("rater"), String)
                End If
                If Not IsDBNull(olecdr3.Item("comments")) Then
                    ' Comments and Qualifications were saved untrimmed, so their whitespace and
                    ' line breaks reappear exactly as entered.
                    NF_Template.tbTComments.Text = CType(olecdr3.Item("comments"), String)
                End If
                If Not IsDBNull(olecdr3.Item("qualifications")) Then
                    NF_Template.tbTQualifications.Text = CType(olecdr3.Item("qualifications"), String)
                End If

                ' The five Summary texts load only when not NULL. The save paths write them as
                ' strings, so a row saved by this module replaces them every time.
                If Not IsDBNull(olecdr3.Item("summarysp")) Then
                    NF_Template.tbTSummarySP.Text = CType(olecdr3.Item("summarysp"), String)
                End If
                If Not IsDBNull(olecdr3.Item("summaryprog")) Then
                    NF_Template.tbTSummaryProg.Text = CType(olecdr3.Item("summaryprog"), String)
                End If
                If Not IsDBNull(olecdr3.Item("summaryprom")) Then
                    NF_Template.tbTSummaryProm.Text = CType(olecdr3.Item("summaryprom"), String)
                End If
                If Not IsDBNull(olecdr3.Item("summarymp")) Then
                    NF_Template.tbTSummaryMP.Text = CType(olecdr3.Item("summarymp"), String)
                End If
                If Not IsDBNull(olecdr3.Item("summaryep")) Then
                    NF_Template.tbTSummaryEP.Text = CType(olecdr3.Item("summaryep"), String)
                End If

                ' Unlike the trait groups, each case sets every promotion box explicitly. A stored
                ' 0 to 5 therefore leaves exactly one box checked, whatever the form showed
                ' before.
                If Not IsDBNull(olecdr3.Item("PromotionRecom")) Then
                    ' A code outside 0 to 5 matches no Case, so all six promotion boxes keep their
                    ' previous state.
                    Select Case CType(olecdr3.Item("PromotionRecom"), Integer)
                        Case 0
                            NF_Template.cbTPromRecNOB.Checked = True
                            NF_Template.cbTPromRecSP.Checked = False
                            NF_Template.cbTPromRecProg.Checked = False
                            NF_Template.cbTPromRecProm.Checked = False
                            NF_Template.cbTPromRecMP.Checked = False
                            NF_Template.cbTPromRecEP.Checked = False
                        Case 1
                            NF_Template.cbTPromRecNOB.Checked = False
                            NF_Template.cbTPromRecSP.Checked = True
                            NF_Template.cbTPromRecProg.Checked = False
                            NF_Template.cbTPromRecProm.Checked = False
                            NF_Template.cbTPromRecMP.Checked = False
                            NF_Template.cbTPromRecEP.Checked = False
                        Case 2
                            NF_Template.cbTPromRecNOB.Checked = False
                            NF_Template.cbTPromRecSP.Checked = False
                            NF_Template.cbTPromRecProg.Checked = True
                            NF_Template.cbTPromRecProm.Checked = False
                            NF_Template.cbTPromRecMP.Checked = False
                            NF_Template.cbTPromRecEP.Checked = False
                        Case 3
                            NF_Template.cbTPromRecNOB.Checked = False
                            NF_Template.cbTPromRecSP.Checked = False
                            NF_Template.cbTPromRecProg.Checked = False
                            NF_Template.cbTPromRecProm.Checked = True
                            NF_Template.cbTPromRecMP.Checked = False
                            NF_Template.cbTPromRecEP.Checked = False
                        Case 4
                            NF_Template.cbTPromRecNOB.Checked = False
                            NF_Template.cbTPromRecSP.Checked = False
                            NF_Template.cbTPromRecProg.Checked = False
                            NF_Template.cbTPromRecProm.Checked = False
                            NF_Template.cbTPromRecMP.Checked = True
                            NF_Template.cbTPromRecEP.Checked = False
                        Case 5
                            NF_Template.cbTPromRecNOB.Checked = False
                            NF_Template.cbTPromRecSP.Checked = False
                            NF_Template.cbTPromRecProg.Checked = False
                            NF_Template.cbTPromRecProm.Checked = False
                            NF_Template.cbTPromRecMP.Checked = False
                            NF_Template.cbTPromRecEP.Checked = True
                    End Select
                End If

                ' RetentionNo is read only when RetentionYes is false, so the form never loads
                ' with both boxes checked, even if both columns hold -1.
                If CType(olecdr3.Item("retentionyes"), Boolean) Then
                    NF_Template.cbTRetentionYes.Checked = True
                    NF_Template.cbTRetentionNo.Checked = False
                Else
                    NF_Template.cbTRetentionYes.Checked = False
                    ' RetentionNo must also be non-NULL. Like the other Yes/No columns it is
                    ' converted with no DBNull check, but it is reached only when RetentionYes is
                    ' false.
                    If CType(olecdr3.Item("retentionno"), Boolean) Then
                        NF_Template.cbTRetentionNo.Checked = True
                    Else
                        NF_Template.cbTRetentionNo.Checked = False
                    End If
                End If

                ' Blank stored values count as absent, so the empty strings written by
                ' UpdateTemplate and the NULLs written by InsertTemplate both leave the control as
                ' it was.
                If Not IsDBNull(olecdr3.Item("rsaddress1")) AndAlso Len(Trim(CType(olecdr3.Item("rsaddress1"), String))) > 0 Then
                    ' The stored text is shown as it is. Trim is used only for the blank test, so
                    ' inner and trailing spaces in a non-blank value are kept.
                    NF_Template.tbTRSAddress1.Text = CType(olecdr3.Item("rsaddress1"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsaddress2")) AndAlso Len(Trim(CType(olecdr3.Item("rsaddress2"), String))) > 0 Then
                    NF_Template.tbTRSAddress2.Text = CType(olecdr3.Item("rsaddress2"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rscity")) AndAlso Len(Trim(CType(olecdr3.Item("rscity"), String))) > 0 Then
                    NF_Template.tbTRSCity.Text = CType(olecdr3.Item("rscity"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsstate")) AndAlso Len(Trim(CType(olecdr3.Item("rsstate"), String))) > 0 Then
                    NF_Template.coTRSState.Text = CType(olecdr3.Item("rsstate"), String)
                End If
                If Not IsDBNull(olecdr3.Item("RSZipCd")) AndAlso Len(Trim(CType(olecdr3.Item("RSZipCd"), String))) > 0 Then
                    NF_Template.mbTRSZipCd.Text = CType(olecdr3.Item("RSZipCd"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsphone")) AndAlso Len(Trim(CType(olecdr3.Item("rsphone"), String))) > 0 Then
                    NF_Template.mbTRSPhone.Text = CType(olecdr3.Item("rsphone"), String)
                End If
                If Not IsDBNull(olecdr3.Item("rsdsn")) AndAlso Len(Trim(CType(olecdr3.Item("rsdsn"), String))) > 0 Then
                    NF_Template.mbTRSDSN.Text = CType(olecdr3.Item("rsdsn"), String)
                End If
                ' RSAddress is loaded after the numbered address lines. Each control is set from
                ' its own column, so this order has no effect on the result.
                If Not IsDBNull(olecdr3.Item("rsaddress")) AndAlso Len(Trim(CType(olecdr3.Item("rsaddress"), String))) > 0 Then
                    NF_Template.tbTRSAddress.Text = CType(olecdr3.Item("rsaddress"), String)
                End If
                ' SeniorRater loads when not NULL. An empty string written by either save path
                ' replaces whatever the box held.
                If Not IsDBNull(olecdr3.Item("seniorrater")) Then
                    NF_Template.tbTSeniorRater.Text = CType(olecdr3.Item("seniorrater"), String)
                End If

                ' The statement boxes are loaded independently, unlike the retention pair. A row
                ' with both columns -1 shows both boxes checked.
                If CType(olecdr3.Item("statementyes"), Boolean) Then
                    NF_Template.cbTStatementYes.Checked = True
                Else
                    NF_Template.cbTStatementYes.Checked = False
                End If
                If CType(olecdr3.Item("statementno"), Boolean) Then
                    NF_Template.cbTStatementNo.Checked = True
                Else
                    NF_Template.cbTStatementNo.Checked = False
                End If

                If Not IsDBNull(olecdr3.Item("rsinfo")) Then
                    NF_Template.tbTRSInfo.Text = CType(olecdr3.Item("rsinfo"), String)
                End If
                ' AutoSummary is the last column read. A NULL in it throws during the cast, after
                ' every other control has already been filled.
                If CType(olecdr3.Item("AutoSummary"), Boolean) Then
                    NF_Template.cbTAutoSummary.Checked = True
                Else
                    NF_Template.cbTAutoSummary.Checked = False
                End If
            End If

            Finally
            ' The reader is closed before the connection because the open reader holds the
            ' connection.
            If olecdr3 IsNot Nothing Then olecdr3.Close()
            ' The connection is closed after the reader, whether the load finished or threw
            ' partway through.
            olecn.Close()
            ' If anything in the Try threw, the exception leaves the method after this Finally.
            ' The ScreenAction assignment below is then skipped, and the setting keeps its
            ' previous value. After a successful load, the "Update" value makes InsertTemplate do
            ' nothing until "Create" is set again.
            olecn.Dispose()
            End Try
            ' This is set even when no row was found, as long as DBPath is set.
            My.Settings.ScreenAction = "Update"
        End If
    End Sub

End Module
